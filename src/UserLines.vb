Option Strict Off
Option Explicit On
Imports System.Drawing.Drawing2D

''' <summary>
''' 利用者が描いた線。線は1～100番に入り、0番は使わない。linesNum は数であり最後の番号でもある。
''' </summary>
Public Class UserLines
	''' <summary>
	''' Slots run from 0 to 100, and slot 0 stays empty. addLine fills slot linesNum+1, so at most
	''' 100 lines fit.
	''' </summary>
	Private myUserLine(100) As AUserLine
	Private intLinesNum As Integer
	Private myZahyo As TenkyuZahyo
	
	Sub New(ByVal zahyo As TenkyuZahyo)
		intLinesNum = 0
		myZahyo = zahyo
	End Sub
	
	Public ReadOnly Property linesNum() As Integer
		Get
			linesNum = intLinesNum
		End Get
	End Property
	
	''' <summary>
	''' n は1から。0番と linesNum より後は Nothing。
	''' </summary>
	Default Public ReadOnly Property userLine(ByVal n As Integer) As AUserLine
		Get
			' n is not checked. A value outside 0 to 100 throws IndexOutOfRangeException.
			userLine = myUserLine(n)
		End Get
	End Property
	
	Public Sub clearAll()
		Dim n As Integer
		For n = 0 To 100
			myUserLine(n) = Nothing
		Next
		intLinesNum = 0
	End Sub
	
	Public Sub undo()
		' Clears the last slot before counting down. With 3 lines, slot 3 is emptied and linesNum
		' becomes 2. With none, slot 0 is cleared and the count stays 0.
		myUserLine(intLinesNum) = Nothing
		If intLinesNum > 0 Then
			intLinesNum = intLinesNum - 1
		End If
	End Sub
	
	Public Sub addLine(ByVal userLine As AUserLine)
		myUserLine(intLinesNum + 1) = userLine
		intLinesNum = intLinesNum + 1
	End Sub
	
	''' <summary>
	''' page の線だけを、色・太さ・線の種類（実線・点線・破線とその矢印付き）で描く。
	''' 座標は拡大前の値で、ここで zoom 倍する。
	''' </summary>
	Public Sub draw(ByVal page As Integer, ByVal g As System.Drawing.Graphics, ByVal zoom As Double)
		Dim i As Integer
		Dim myPen As Pen
		
		For i = 1 To intLinesNum
			If page = myUserLine(i).page Then
				' The width is scaled by zoom together with the end points, so lines keep their
				' proportions.
				myPen = New Pen(myUserLine(i).color, CSng(myUserLine(i).width * zoom))
				Select Case myUserLine(i).style
					Case LineStyle.dot, LineStyle.dotArrow
						myPen.DashStyle = DashStyle.Dot
					Case LineStyle.dash, LineStyle.dashArrow
						myPen.DashStyle = DashStyle.Dash
					Case Else
						myPen.DashStyle = DashStyle.Solid
				End Select
				' Any style whose value is solidArrow or above gets an arrow head at p2. The arrow
				' styles take their dash pattern from the Select above.
				If myUserLine(i).style >= LineStyle.solidArrow Then
					myPen.CustomEndCap = New AdjustableArrowCap(4, 4)
				End If
				g.DrawLine(myPen, CSng(myUserLine(i).p1.X * zoom), CSng(myUserLine(i).p1.Y * zoom), _
				           CSng(myUserLine(i).p2.X * zoom), CSng(myUserLine(i).p2.Y * zoom))
				' A new Pen is made for each line and disposed at once.
				myPen.Dispose()
			End If
		Next
	End Sub
End Class
