''' <summary>
''' 太陽系の天体（太陽・月・惑星）。位置は級数の項 stcSsiSsk の和で求める。
''' </summary>
Public Class ATaiyokeTentai
    Inherits ATentai

    ''' <summary>
    ''' 級数の一項：a·cos(b·T + c)（t = 1 のときはさらにT倍）。Tはユリウス世紀。
    ''' </summary>
    Structure stcSsiSsk
        ''' <summary>
        ''' In element 0 only n is used, as the count of terms; elements 1 to n hold the terms
        ''' themselves.
        ''' </summary>
        Dim n As Integer
        Dim a As Double
        Dim t As Integer
        Dim b As Double
        Dim c As Double
    End Structure

    ''' <summary>
    ''' 級数の表を読む。Sun.New と同じ読み方：CR で行に分け、要素 0 は見出し、以降の各行は
    ''' n,a,t,b,c の５つ。戻り値の要素 0 の n に項の数が入る。
    ''' </summary>
    Protected Shared Function readSsiSsk(ByVal text As String) As stcSsiSsk()
        Dim i, n1 As Integer
        Dim strBuf() As String
        Dim strPara() As String
        Dim p() As stcSsiSsk

        ' Splitting on CR alone leaves any LF at the start of the next line; Val skips it, so CRLF
        ' text reads the same as CR text.
        strBuf = text.Split(CChar(vbCr))
        n1 = strBuf.GetUpperBound(0)
        ReDim p(n1)
        For i = 1 To n1
            ' Each line after the header must hold at least five comma-separated fields, or
            ' indexing strPara fails.
            strPara = strBuf(i).Split(CChar(","))
            p(i).n = CInt(Val(strPara(0)))
            p(i).a = Val(strPara(1))
            p(i).t = CInt(Val(strPara(2)))
            p(i).b = Val(strPara(3))
            p(i).c = Val(strPara(4))
        Next 'i
        p(0).n = n1
        Return p
    End Function

    ''' <summary>
    ''' Sun の getSekii・getSekkei と同じ和：a·cos((b·T + c)°)、t = 1 の項はさらにT倍。
    ''' </summary>
    Protected Shared Function sumSsiSsk(ByVal p() As stcSsiSsk, ByVal gmtime As Double) As Double
        Dim i As Integer
        Dim sum As Double = 0.0
        ' Terms are summed from the last to the first, with angles in degrees. Example: a = 2, t =
        ' 1, b = 0, c = 0 and T = 0.5 give 2 × 0.5 × cos 0 = 1.
        For i = p(0).n To 1 Step -1
            If p(i).t = 1 Then
                sum += p(i).a * gmtime * Math.Cos((p(i).b * gmtime + p(i).c) / 180 * Math.PI)
            Else
                sum += p(i).a * Math.Cos((p(i).b * gmtime + p(i).c) / 180 * Math.PI)
            End If
        Next 'i
        Return sum
    End Function
End Class
