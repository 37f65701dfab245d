Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Runtime.InteropServices

Partial Public Class Form1
       Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
       <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializePlanetColorTabs()
           Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
           Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
           Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
           Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
           Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
           Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
           Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
           Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
           Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
           Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
           Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
           Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
           Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
           Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
           Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
           Me.TableLayoutPanel1.Size = New System.Drawing.Size(300, 266)
           Me.TableLayoutPanel1.TabIndex = 13
           '
           'CheckBoxJpt1
           '
           Me.CheckBoxJpt1.AutoSize = True
           Me.CheckBoxJpt1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxJpt1.Location = New System.Drawing.Point(177, 22)
           Me.CheckBoxJpt1.Name = "CheckBoxJpt1"
           Me.CheckBoxJpt1.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxJpt1.TabIndex = 27
           Me.CheckBoxJpt1.UseVisualStyleBackColor = True
           '
           'CheckBoxStn13
           '
           Me.CheckBoxStn13.AutoSize = True
           Me.CheckBoxStn13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxStn13.Location = New System.Drawing.Point(213, 248)
           Me.CheckBoxStn13.Name = "CheckBoxStn13"
           Me.CheckBoxStn13.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxStn13.TabIndex = 67
           Me.CheckBoxStn13.UseVisualStyleBackColor = True
           '
           'CheckBoxJpt13
           '
           Me.CheckBoxJpt13.AutoSize = True
           Me.CheckBoxJpt13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxJpt13.Location = New System.Drawing.Point(177, 248)
           Me.CheckBoxJpt13.Name = "CheckBoxJpt13"
           Me.CheckBoxJpt13.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxJpt13.TabIndex = 66
           Me.CheckBoxJpt13.UseVisualStyleBackColor = True
           '
           'CheckBoxMrs1
           '
           Me.CheckBoxMrs1.AutoSize = True
           Me.CheckBoxMrs1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrs1.Location = New System.Drawing.Point(140, 22)
           Me.CheckBoxMrs1.Name = "CheckBoxMrs1"
           Me.CheckBoxMrs1.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxMrs1.TabIndex = 1
           Me.CheckBoxMrs1.UseVisualStyleBackColor = True
           '
           'LabelVns
           '
           Me.LabelVns.AutoSize = True
           Me.LabelVns.Location = New System.Drawing.Point(105, 0)
           Me.LabelVns.Name = "LabelVns"
           Me.LabelVns.Size = New System.Drawing.Size(29, 12)
           Me.LabelVns.TabIndex = 13
           Me.LabelVns.Text = "金星" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
           Me.LabelVns.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           '
           'CheckBoxMrs13
           '
           Me.CheckBoxMrs13.AutoSize = True
           Me.CheckBoxMrs13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrs13.Location = New System.Drawing.Point(140, 248)
           Me.CheckBoxMrs13.Name = "CheckBoxMrs13"
           Me.CheckBoxMrs13.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxMrs13.TabIndex = 64
           Me.CheckBoxMrs13.UseVisualStyleBackColor = True
           '
           'CheckBoxVns13
           '
           Me.CheckBoxVns13.AutoSize = True
           Me.CheckBoxVns13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxVns13.Location = New System.Drawing.Point(105, 248)
           Me.CheckBoxVns13.Name = "CheckBoxVns13"
           Me.CheckBoxVns13.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxVns13.TabIndex = 65
           Me.CheckBoxVns13.UseVisualStyleBackColor = True
           '
           'CheckBoxVns1
           '
           Me.CheckBoxVns1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
           Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.CheckBoxVns1.AutoSize = True
           Me.CheckBoxVns1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxVns1.Location = New System.Drawing.Point(105, 22)
           Me.CheckBoxVns1.Name = "CheckBoxVns1"
           Me.CheckBoxVns1.Size = New System.Drawing.Size(29, 11)
           Me.CheckBoxVns1.TabIndex = 14
           Me.CheckBoxVns1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           Me.CheckBoxVns1.UseVisualStyleBackColor = True
           '
           'CheckBoxStn1
           '
           Me.CheckBoxStn1.AutoSize = True
           Me.CheckBoxStn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxStn1.Location = New System.Drawing.Point(213, 22)
           Me.CheckBoxStn1.Name = "CheckBoxStn1"
           Me.CheckBoxStn1.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxStn1.TabIndex = 40
           Me.CheckBoxStn1.UseVisualStyleBackColor = True
           '
           'CheckBoxStn12
           '
           Me.CheckBoxStn12.AutoSize = True
           Me.CheckBoxStn12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxStn12.Location = New System.Drawing.Point(213, 229)
           Me.CheckBoxStn12.Name = "CheckBoxStn12"
           Me.CheckBoxStn12.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxStn12.TabIndex = 51
           Me.CheckBoxStn12.UseVisualStyleBackColor = True
           '
           'CheckBoxJpt12
           '
           Me.CheckBoxJpt12.AutoSize = True
           Me.CheckBoxJpt12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxJpt12.Location = New System.Drawing.Point(177, 229)
           Me.CheckBoxJpt12.Name = "CheckBoxJpt12"
           Me.CheckBoxJpt12.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxJpt12.TabIndex = 38
           Me.CheckBoxJpt12.UseVisualStyleBackColor = True
           '
           'LabelMrs
           '
           Me.LabelMrs.AutoSize = True
           Me.LabelMrs.Location = New System.Drawing.Point(140, 0)
           Me.LabelMrs.Name = "LabelMrs"
           Me.LabelMrs.Size = New System.Drawing.Size(29, 12)
           Me.LabelMrs.TabIndex = 0
           Me.LabelMrs.Text = "火星"
           '
           'CheckBoxMrs12
           '
           Me.CheckBoxMrs12.AutoSize = True
           Me.CheckBoxMrs12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrs12.Location = New System.Drawing.Point(140, 229)
           Me.CheckBoxMrs12.Name = "CheckBoxMrs12"
           Me.CheckBoxMrs12.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxMrs12.TabIndex = 12
           Me.CheckBoxMrs12.UseVisualStyleBackColor = True
           '
           'CheckBoxVns12
           '
           Me.CheckBoxVns12.AutoSize = True
           Me.CheckBoxVns12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxVns12.Location = New System.Drawing.Point(105, 229)
           Me.CheckBoxVns12.Name = "CheckBoxVns12"
           Me.CheckBoxVns12.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxVns12.TabIndex = 25
           Me.CheckBoxVns12.UseVisualStyleBackColor = True
           '
           'CheckBoxStn11
           '
           Me.CheckBoxStn11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
           Or System.Windows.Forms.AnchorStyles.Left) _
           Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.CheckBoxStn11.AutoSize = True
           Me.CheckBoxStn11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxStn11.Location = New System.Drawing.Point(213, 210)
           Me.CheckBoxStn11.Name = "CheckBoxStn11"
           Me.CheckBoxStn11.Size = New System.Drawing.Size(29, 13)
           Me.CheckBoxStn11.TabIndex = 50
           Me.CheckBoxStn11.UseVisualStyleBackColor = True
           '
           'LabelJpt
           '
           Me.LabelJpt.AutoSize = True
           Me.LabelJpt.Location = New System.Drawing.Point(177, 0)
           Me.LabelJpt.Name = "LabelJpt"
           Me.LabelJpt.Size = New System.Drawing.Size(29, 12)
           Me.LabelJpt.TabIndex = 26
           Me.LabelJpt.Text = "木星"
           '
           'CheckBoxJpt11
           '
           Me.CheckBoxJpt11.AutoSize = True
           Me.CheckBoxJpt11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxJpt11.Location = New System.Drawing.Point(177, 210)
           Me.CheckBoxJpt11.Name = "CheckBoxJpt11"
           Me.CheckBoxJpt11.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxJpt11.TabIndex = 37
           Me.CheckBoxJpt11.UseVisualStyleBackColor = True
           '
           'LabelStn
           '
           Me.LabelStn.AutoSize = True
           Me.LabelStn.Location = New System.Drawing.Point(213, 0)
           Me.LabelStn.Name = "LabelStn"
           Me.LabelStn.Size = New System.Drawing.Size(29, 12)
           Me.LabelStn.TabIndex = 39
           Me.LabelStn.Text = "土星"
           '
           'CheckBoxVns11
           '
           Me.CheckBoxVns11.AutoSize = True
           Me.CheckBoxVns11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxVns11.Location = New System.Drawing.Point(105, 210)
           Me.CheckBoxVns11.Name = "CheckBoxVns11"
           Me.CheckBoxVns11.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxVns11.TabIndex = 24
           Me.CheckBoxVns11.UseVisualStyleBackColor = True
           '
           'CheckBoxMrs11
           '
           Me.CheckBoxMrs11.AutoSize = True
           Me.CheckBoxMrs11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrs11.Location = New System.Drawing.Point(140, 210)
           Me.CheckBoxMrs11.Name = "CheckBoxMrs11"
           Me.CheckBoxMrs11.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxMrs11.TabIndex = 11
           Me.CheckBoxMrs11.UseVisualStyleBackColor = True
           '
           'CheckBoxJpt10
           '
           Me.CheckBoxJpt10.AutoSize = True
           Me.CheckBoxJpt10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxJpt10.Location = New System.Drawing.Point(177, 191)
           Me.CheckBoxJpt10.Name = "CheckBoxJpt10"
           Me.CheckBoxJpt10.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxJpt10.TabIndex = 36
           Me.CheckBoxJpt10.UseVisualStyleBackColor = True
           '
           'CheckBoxStn9
           '
           Me.CheckBoxStn9.AutoSize = True
           Me.CheckBoxStn9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxStn9.Location = New System.Drawing.Point(213, 172)
           Me.CheckBoxStn9.Name = "CheckBoxStn9"
           Me.CheckBoxStn9.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxStn9.TabIndex = 48
           Me.CheckBoxStn9.UseVisualStyleBackColor = True
           '
           'CheckBoxVns10
           '
           Me.CheckBoxVns10.AutoSize = True
           Me.CheckBoxVns10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxVns10.Location = New System.Drawing.Point(105, 191)
           Me.CheckBoxVns10.Name = "CheckBoxVns10"
           Me.CheckBoxVns10.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxVns10.TabIndex = 23
           Me.CheckBoxVns10.UseVisualStyleBackColor = True
           '
           'CheckBoxVns2
           '
           Me.CheckBoxVns2.AutoSize = True
           Me.CheckBoxVns2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxVns2.Location = New System.Drawing.Point(105, 39)
           Me.CheckBoxVns2.Name = "CheckBoxVns2"
           Me.CheckBoxVns2.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxVns2.TabIndex = 15
           Me.CheckBoxVns2.UseVisualStyleBackColor = True
           '
           'CheckBoxMrs10
           '
           Me.CheckBoxMrs10.AutoSize = True
           Me.CheckBoxMrs10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrs10.Location = New System.Drawing.Point(140, 191)
           Me.CheckBoxMrs10.Name = "CheckBoxMrs10"
           Me.CheckBoxMrs10.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxMrs10.TabIndex = 10
           Me.CheckBoxMrs10.UseVisualStyleBackColor = True
           '
           'CheckBoxStn8
           '
           Me.CheckBoxStn8.AutoSize = True
           Me.CheckBoxStn8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxStn8.Location = New System.Drawing.Point(213, 153)
           Me.CheckBoxStn8.Name = "CheckBoxStn8"
           Me.CheckBoxStn8.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxStn8.TabIndex = 47
           Me.CheckBoxStn8.UseVisualStyleBackColor = True
           '
           'CheckBoxJpt9
           '
           Me.CheckBoxJpt9.AutoSize = True
           Me.CheckBoxJpt9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxJpt9.Location = New System.Drawing.Point(177, 172)
           Me.CheckBoxJpt9.Name = "CheckBoxJpt9"
           Me.CheckBoxJpt9.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxJpt9.TabIndex = 35
           Me.CheckBoxJpt9.UseVisualStyleBackColor = True
           '
           'CheckBoxMrs2
           '
           Me.CheckBoxMrs2.AutoSize = True
           Me.CheckBoxMrs2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrs2.Location = New System.Drawing.Point(140, 39)
           Me.CheckBoxMrs2.Name = "CheckBoxMrs2"
           Me.CheckBoxMrs2.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxMrs2.TabIndex = 2
           Me.CheckBoxMrs2.UseVisualStyleBackColor = True
           '
           'CheckBoxStn7
           '
           Me.CheckBoxStn7.AutoSize = True
           Me.CheckBoxStn7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxStn7.Location = New System.Drawing.Point(213, 134)
           Me.CheckBoxStn7.Name = "CheckBoxStn7"
           Me.CheckBoxStn7.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxStn7.TabIndex = 46
           Me.CheckBoxStn7.UseVisualStyleBackColor = True
           '
           'CheckBoxVns9
           '
           Me.CheckBoxVns9.AutoSize = True
           Me.CheckBoxVns9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxVns9.Location = New System.Drawing.Point(105, 172)
           Me.CheckBoxVns9.Name = "CheckBoxVns9"
           Me.CheckBoxVns9.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxVns9.TabIndex = 22
           Me.CheckBoxVns9.UseVisualStyleBackColor = True
           '
           'CheckBoxJpt2
           '
           Me.CheckBoxJpt2.AutoSize = True
           Me.CheckBoxJpt2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxJpt2.Location = New System.Drawing.Point(177, 39)
           Me.CheckBoxJpt2.Name = "CheckBoxJpt2"
           Me.CheckBoxJpt2.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxJpt2.TabIndex = 28
           Me.CheckBoxJpt2.UseVisualStyleBackColor = True
           '
           'CheckBoxJpt8
           '
           Me.CheckBoxJpt8.AutoSize = True
           Me.CheckBoxJpt8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxJpt8.Location = New System.Drawing.Point(177, 153)
           Me.CheckBoxJpt8.Name = "CheckBoxJpt8"
           Me.CheckBoxJpt8.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxJpt8.TabIndex = 34
           Me.CheckBoxJpt8.UseVisualStyleBackColor = True
           '
           'CheckBoxMrs9
           '
           Me.CheckBoxMrs9.AutoSize = True
           Me.CheckBoxMrs9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrs9.Location = New System.Drawing.Point(140, 172)
           Me.CheckBoxMrs9.Name = "CheckBoxMrs9"
           Me.CheckBoxMrs9.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxMrs9.TabIndex = 9
           Me.CheckBoxMrs9.UseVisualStyleBackColor = True
           '
           'CheckBoxStn2
           '
           Me.CheckBoxStn2.AutoSize = True
           Me.CheckBoxStn2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxStn2.Location = New System.Drawing.Point(213, 39)
           Me.CheckBoxStn2.Name = "CheckBoxStn2"
           Me.CheckBoxStn2.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxStn2.TabIndex = 41
           Me.CheckBoxStn2.UseVisualStyleBackColor = True
           '
           'CheckBoxStn6
           '
           Me.CheckBoxStn6.AutoSize = True
           Me.CheckBoxStn6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxStn6.Location = New System.Drawing.Point(213, 115)
           Me.CheckBoxStn6.Name = "CheckBoxStn6"
           Me.CheckBoxStn6.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxStn6.TabIndex = 45
           Me.CheckBoxStn6.UseVisualStyleBackColor = True
           '
           'CheckBoxVns3
           '
           Me.CheckBoxVns3.AutoSize = True
           Me.CheckBoxVns3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxVns3.Location = New System.Drawing.Point(105, 58)
           Me.CheckBoxVns3.Name = "CheckBoxVns3"
           Me.CheckBoxVns3.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxVns3.TabIndex = 16
           Me.CheckBoxVns3.UseVisualStyleBackColor = True
           '
           'CheckBoxMrs3
           '
           Me.CheckBoxMrs3.AutoSize = True
           Me.CheckBoxMrs3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrs3.Location = New System.Drawing.Point(140, 58)
           Me.CheckBoxMrs3.Name = "CheckBoxMrs3"
           Me.CheckBoxMrs3.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxMrs3.TabIndex = 3
           Me.CheckBoxMrs3.UseVisualStyleBackColor = True
           '
           'CheckBoxVns8
           '
           Me.CheckBoxVns8.AutoSize = True
           Me.CheckBoxVns8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxVns8.Location = New System.Drawing.Point(105, 153)
           Me.CheckBoxVns8.Name = "CheckBoxVns8"
           Me.CheckBoxVns8.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxVns8.TabIndex = 21
           Me.CheckBoxVns8.UseVisualStyleBackColor = True
           '
           'CheckBoxJpt7
           '
           Me.CheckBoxJpt7.AutoSize = True
           Me.CheckBoxJpt7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxJpt7.Location = New System.Drawing.Point(177, 134)
           Me.CheckBoxJpt7.Name = "CheckBoxJpt7"
           Me.CheckBoxJpt7.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxJpt7.TabIndex = 33
           Me.CheckBoxJpt7.UseVisualStyleBackColor = True
           '
           'CheckBoxJpt3
           '
           Me.CheckBoxJpt3.AutoSize = True
           Me.CheckBoxJpt3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxJpt3.Location = New System.Drawing.Point(177, 58)
           Me.CheckBoxJpt3.Name = "CheckBoxJpt3"
           Me.CheckBoxJpt3.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxJpt3.TabIndex = 29
           Me.CheckBoxJpt3.UseVisualStyleBackColor = True
           '
           'CheckBoxStn5
           '
           Me.CheckBoxStn5.AutoSize = True
           Me.CheckBoxStn5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxStn5.Location = New System.Drawing.Point(213, 96)
           Me.CheckBoxStn5.Name = "CheckBoxStn5"
           Me.CheckBoxStn5.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxStn5.TabIndex = 44
           Me.CheckBoxStn5.UseVisualStyleBackColor = True
           '
           'CheckBoxMrs8
           '
           Me.CheckBoxMrs8.AutoSize = True
           Me.CheckBoxMrs8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrs8.Location = New System.Drawing.Point(140, 153)
           Me.CheckBoxMrs8.Name = "CheckBoxMrs8"
           Me.CheckBoxMrs8.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxMrs8.TabIndex = 8
           Me.CheckBoxMrs8.UseVisualStyleBackColor = True
           '
           'CheckBoxStn3
           '
           Me.CheckBoxStn3.AutoSize = True
           Me.CheckBoxStn3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxStn3.Location = New System.Drawing.Point(213, 58)
           Me.CheckBoxStn3.Name = "CheckBoxStn3"
           Me.CheckBoxStn3.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxStn3.TabIndex = 42
           Me.CheckBoxStn3.UseVisualStyleBackColor = True
           '
           'CheckBoxVns4
           '
           Me.CheckBoxVns4.AutoSize = True
           Me.CheckBoxVns4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxVns4.Location = New System.Drawing.Point(105, 77)
           Me.CheckBoxVns4.Name = "CheckBoxVns4"
           Me.CheckBoxVns4.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxVns4.TabIndex = 17
           Me.CheckBoxVns4.UseVisualStyleBackColor = True
           '
           'CheckBoxMrs4
           '
           Me.CheckBoxMrs4.AutoSize = True
           Me.CheckBoxMrs4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrs4.Location = New System.Drawing.Point(140, 77)
           Me.CheckBoxMrs4.Name = "CheckBoxMrs4"
           Me.CheckBoxMrs4.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxMrs4.TabIndex = 4
           Me.CheckBoxMrs4.UseVisualStyleBackColor = True
           '
           'CheckBoxJpt6
           '
           Me.CheckBoxJpt6.AutoSize = True
           Me.CheckBoxJpt6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxJpt6.Location = New System.Drawing.Point(177, 115)
           Me.CheckBoxJpt6.Name = "CheckBoxJpt6"
           Me.CheckBoxJpt6.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxJpt6.TabIndex = 32
           Me.CheckBoxJpt6.UseVisualStyleBackColor = True
           '
           'CheckBoxVns7
           '
           Me.CheckBoxVns7.AutoSize = True
           Me.CheckBoxVns7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxVns7.Location = New System.Drawing.Point(105, 134)
           Me.CheckBoxVns7.Name = "CheckBoxVns7"
           Me.CheckBoxVns7.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxVns7.TabIndex = 20
           Me.CheckBoxVns7.UseVisualStyleBackColor = True
           '
           'CheckBoxStn4
           '
           Me.CheckBoxStn4.AutoSize = True
           Me.CheckBoxStn4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxStn4.Location = New System.Drawing.Point(213, 77)
           Me.CheckBoxStn4.Name = "CheckBoxStn4"
           Me.CheckBoxStn4.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxStn4.TabIndex = 43
           Me.CheckBoxStn4.UseVisualStyleBackColor = True
           '
           'CheckBoxJpt4
           '
           Me.CheckBoxJpt4.AutoSize = True
           Me.CheckBoxJpt4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxJpt4.Location = New System.Drawing.Point(177, 77)
           Me.CheckBoxJpt4.Name = "CheckBoxJpt4"
           Me.CheckBoxJpt4.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxJpt4.TabIndex = 30
           Me.CheckBoxJpt4.UseVisualStyleBackColor = True
           '
           'CheckBoxVns5
           '
           Me.CheckBoxVns5.AutoSize = True
           Me.CheckBoxVns5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxVns5.Location = New System.Drawing.Point(105, 96)
           Me.CheckBoxVns5.Name = "CheckBoxVns5"
           Me.CheckBoxVns5.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxVns5.TabIndex = 18
           Me.CheckBoxVns5.UseVisualStyleBackColor = True
           '
           'CheckBoxMrs5
           '
           Me.CheckBoxMrs5.AutoSize = True
           Me.CheckBoxMrs5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrs5.Location = New System.Drawing.Point(140, 96)
           Me.CheckBoxMrs5.Name = "CheckBoxMrs5"
           Me.CheckBoxMrs5.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxMrs5.TabIndex = 5
           Me.CheckBoxMrs5.UseVisualStyleBackColor = True
           '
           'CheckBoxMrs7
           '
           Me.CheckBoxMrs7.AutoSize = True
           Me.CheckBoxMrs7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrs7.Location = New System.Drawing.Point(140, 134)
           Me.CheckBoxMrs7.Name = "CheckBoxMrs7"
           Me.CheckBoxMrs7.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxMrs7.TabIndex = 7
           Me.CheckBoxMrs7.UseVisualStyleBackColor = True
           '
           'CheckBoxJpt5
           '
           Me.CheckBoxJpt5.AutoSize = True
           Me.CheckBoxJpt5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxJpt5.Location = New System.Drawing.Point(177, 96)
           Me.CheckBoxJpt5.Name = "CheckBoxJpt5"
           Me.CheckBoxJpt5.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxJpt5.TabIndex = 31
           Me.CheckBoxJpt5.UseVisualStyleBackColor = True
           '
           'CheckBoxVns6
           '
           Me.CheckBoxVns6.AutoSize = True
           Me.CheckBoxVns6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxVns6.Location = New System.Drawing.Point(105, 115)
           Me.CheckBoxVns6.Name = "CheckBoxVns6"
           Me.CheckBoxVns6.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxVns6.TabIndex = 19
           Me.CheckBoxVns6.UseVisualStyleBackColor = True
           '
           'CheckBoxMrs6
           '
           Me.CheckBoxMrs6.AutoSize = True
           Me.CheckBoxMrs6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrs6.Location = New System.Drawing.Point(140, 115)
           Me.CheckBoxMrs6.Name = "CheckBoxMrs6"
           Me.CheckBoxMrs6.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxMrs6.TabIndex = 6
           Me.CheckBoxMrs6.UseVisualStyleBackColor = True
           '
           'CheckBoxStn10
           '
           Me.CheckBoxStn10.AutoSize = True
           Me.CheckBoxStn10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxStn10.Location = New System.Drawing.Point(213, 191)
           Me.CheckBoxStn10.Name = "CheckBoxStn10"
           Me.CheckBoxStn10.Size = New System.Drawing.Size(12, 11)
           Me.CheckBoxStn10.TabIndex = 49
           Me.CheckBoxStn10.UseVisualStyleBackColor = True
           '
           'LabelMrc
           '
           Me.LabelMrc.AutoSize = True
           Me.LabelMrc.Location = New System.Drawing.Point(70, 0)
           Me.LabelMrc.Name = "LabelMrc"
           Me.LabelMrc.Size = New System.Drawing.Size(29, 12)
           Me.LabelMrc.TabIndex = 70
           Me.LabelMrc.Text = "水星"
           Me.LabelMrc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           '
           'Label32
           '
           Me.Label32.AutoSize = True
           Me.Label32.Location = New System.Drawing.Point(3, 19)
           Me.Label32.Name = "Label32"
           Me.Label32.Size = New System.Drawing.Size(45, 12)
           Me.Label32.TabIndex = 71
           Me.Label32.Text = "１月１日"
           '
           'Label31
           '
           Me.Label31.AutoSize = True
           Me.Label31.Location = New System.Drawing.Point(3, 36)
           Me.Label31.Name = "Label31"
           Me.Label31.Size = New System.Drawing.Size(45, 12)
           Me.Label31.TabIndex = 72
           Me.Label31.Text = "２月１日"
           '
           'Label33
           '
           Me.Label33.AutoSize = True
           Me.Label33.Location = New System.Drawing.Point(3, 55)
           Me.Label33.Name = "Label33"
           Me.Label33.Size = New System.Drawing.Size(45, 12)
           Me.Label33.TabIndex = 73
           Me.Label33.Text = "３月１日"
           '
           'Label34
           '
           Me.Label34.AutoSize = True
           Me.Label34.Location = New System.Drawing.Point(3, 74)
           Me.Label34.Name = "Label34"
           Me.Label34.Size = New System.Drawing.Size(45, 12)
           Me.Label34.TabIndex = 74
           Me.Label34.Text = "４月１日"
           '
           'Label35
           '
           Me.Label35.AutoSize = True
           Me.Label35.Location = New System.Drawing.Point(3, 93)
           Me.Label35.Name = "Label35"
           Me.Label35.Size = New System.Drawing.Size(45, 12)
           Me.Label35.TabIndex = 75
           Me.Label35.Text = "５月１日"
           '
           'Label36
           '
           Me.Label36.AutoSize = True
           Me.Label36.Location = New System.Drawing.Point(3, 112)
           Me.Label36.Name = "Label36"
           Me.Label36.Size = New System.Drawing.Size(45, 12)
           Me.Label36.TabIndex = 76
           Me.Label36.Text = "６月１日"
           '
           'Label37
           '
           Me.Label37.AutoSize = True
           Me.Label37.Location = New System.Drawing.Point(3, 131)
           Me.Label37.Name = "Label37"
           Me.Label37.Size = New System.Drawing.Size(45, 12)
           Me.Label37.TabIndex = 77
           Me.Label37.Text = "７月１日"
           '
           'Label38
           '
           Me.Label38.AutoSize = True
           Me.Label38.Location = New System.Drawing.Point(3, 150)
           Me.Label38.Name = "Label38"
           Me.Label38.Size = New System.Drawing.Size(45, 12)
           Me.Label38.TabIndex = 78
           Me.Label38.Text = "８月１日"
           '
           'Label39
           '
           Me.Label39.AutoSize = True
           Me.Label39.Location = New System.Drawing.Point(3, 169)
           Me.Label39.Name = "Label39"
           Me.Label39.Size = New System.Drawing.Size(45, 12)
           Me.Label39.TabIndex = 79
           Me.Label39.Text = "９月１日"
           '
           'Label40
           '
           Me.Label40.AutoSize = True
           Me.Label40.Location = New System.Drawing.Point(3, 207)
           Me.Label40.Name = "Label40"
           Me.Label40.Size = New System.Drawing.Size(53, 12)
           Me.Label40.TabIndex = 80
           Me.Label40.Text = "１１月１日"
           '
           'Label41
           '
           Me.Label41.AutoSize = True
           Me.Label41.Location = New System.Drawing.Point(3, 188)
           Me.Label41.Name = "Label41"
           Me.Label41.Size = New System.Drawing.Size(53, 12)
           Me.Label41.TabIndex = 81
           Me.Label41.Text = "１０月１日"
           '
           'Label42
           '
           Me.Label42.AutoSize = True
           Me.Label42.Location = New System.Drawing.Point(3, 245)
           Me.Label42.Name = "Label42"
           Me.Label42.Size = New System.Drawing.Size(61, 12)
           Me.Label42.TabIndex = 82
           Me.Label42.Text = "１２月３１日"
           '
           'Label56
           '
           Me.Label56.AutoSize = True
           Me.Label56.Location = New System.Drawing.Point(3, 226)
           Me.Label56.Name = "Label56"
           Me.Label56.Size = New System.Drawing.Size(53, 12)
           Me.Label56.TabIndex = 83
           Me.Label56.Text = "１２月１日"
           '
           'CheckBoxMrc2
           '
           Me.CheckBoxMrc2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
           Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.CheckBoxMrc2.AutoSize = True
           Me.CheckBoxMrc2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrc2.Location = New System.Drawing.Point(70, 39)
           Me.CheckBoxMrc2.Name = "CheckBoxMrc2"
           Me.CheckBoxMrc2.Size = New System.Drawing.Size(29, 11)
           Me.CheckBoxMrc2.TabIndex = 85
           Me.CheckBoxMrc2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           Me.CheckBoxMrc2.UseVisualStyleBackColor = True
           '
           'CheckBoxMrc3
           '
           Me.CheckBoxMrc3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
           Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.CheckBoxMrc3.AutoSize = True
           Me.CheckBoxMrc3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrc3.Location = New System.Drawing.Point(70, 58)
           Me.CheckBoxMrc3.Name = "CheckBoxMrc3"
           Me.CheckBoxMrc3.Size = New System.Drawing.Size(29, 11)
           Me.CheckBoxMrc3.TabIndex = 86
           Me.CheckBoxMrc3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           Me.CheckBoxMrc3.UseVisualStyleBackColor = True
           '
           'CheckBoxMrc4
           '
           Me.CheckBoxMrc4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
           Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.CheckBoxMrc4.AutoSize = True
           Me.CheckBoxMrc4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrc4.Location = New System.Drawing.Point(70, 77)
           Me.CheckBoxMrc4.Name = "CheckBoxMrc4"
           Me.CheckBoxMrc4.Size = New System.Drawing.Size(29, 11)
           Me.CheckBoxMrc4.TabIndex = 87
           Me.CheckBoxMrc4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           Me.CheckBoxMrc4.UseVisualStyleBackColor = True
           '
           'CheckBoxMrc5
           '
           Me.CheckBoxMrc5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
           Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.CheckBoxMrc5.AutoSize = True
           Me.CheckBoxMrc5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrc5.Location = New System.Drawing.Point(70, 96)
           Me.CheckBoxMrc5.Name = "CheckBoxMrc5"
           Me.CheckBoxMrc5.Size = New System.Drawing.Size(29, 11)
           Me.CheckBoxMrc5.TabIndex = 88
           Me.CheckBoxMrc5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           Me.CheckBoxMrc5.UseVisualStyleBackColor = True
           '
           'CheckBoxMrc6
           '
           Me.CheckBoxMrc6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
           Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.CheckBoxMrc6.AutoSize = True
           Me.CheckBoxMrc6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrc6.Location = New System.Drawing.Point(70, 115)
           Me.CheckBoxMrc6.Name = "CheckBoxMrc6"
           Me.CheckBoxMrc6.Size = New System.Drawing.Size(29, 11)
           Me.CheckBoxMrc6.TabIndex = 89
           Me.CheckBoxMrc6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           Me.CheckBoxMrc6.UseVisualStyleBackColor = True
           '
           'CheckBoxMrc7
           '
           Me.CheckBoxMrc7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
           Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.CheckBoxMrc7.AutoSize = True
           Me.CheckBoxMrc7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrc7.Location = New System.Drawing.Point(70, 134)
           Me.CheckBoxMrc7.Name = "CheckBoxMrc7"
           Me.CheckBoxMrc7.Size = New System.Drawing.Size(29, 11)
           Me.CheckBoxMrc7.TabIndex = 90
           Me.CheckBoxMrc7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           Me.CheckBoxMrc7.UseVisualStyleBackColor = True
           '
           'CheckBoxMrc8
           '
           Me.CheckBoxMrc8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
           Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.CheckBoxMrc8.AutoSize = True
           Me.CheckBoxMrc8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrc8.Location = New System.Drawing.Point(70, 153)
           Me.CheckBoxMrc8.Name = "CheckBoxMrc8"
           Me.CheckBoxMrc8.Size = New System.Drawing.Size(29, 11)
           Me.CheckBoxMrc8.TabIndex = 91
           Me.CheckBoxMrc8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           Me.CheckBoxMrc8.UseVisualStyleBackColor = True
           '
           'CheckBoxMrc9
           '
           Me.CheckBoxMrc9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
           Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.CheckBoxMrc9.AutoSize = True
           Me.CheckBoxMrc9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrc9.Location = New System.Drawing.Point(70, 172)
           Me.CheckBoxMrc9.Name = "CheckBoxMrc9"
           Me.CheckBoxMrc9.Size = New System.Drawing.Size(29, 11)
           Me.CheckBoxMrc9.TabIndex = 92
           Me.CheckBoxMrc9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           Me.CheckBoxMrc9.UseVisualStyleBackColor = True
           '
           'CheckBoxMrc10
           '
           Me.CheckBoxMrc10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
           Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.CheckBoxMrc10.AutoSize = True
           Me.CheckBoxMrc10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrc10.Location = New System.Drawing.Point(70, 191)
           Me.CheckBoxMrc10.Name = "CheckBoxMrc10"
           Me.CheckBoxMrc10.Size = New System.Drawing.Size(29, 11)
           Me.CheckBoxMrc10.TabIndex = 93
           Me.CheckBoxMrc10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           Me.CheckBoxMrc10.UseVisualStyleBackColor = True
           '
           'CheckBoxMrc11
           '
           Me.CheckBoxMrc11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
           Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.CheckBoxMrc11.AutoSize = True
           Me.CheckBoxMrc11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrc11.Location = New System.Drawing.Point(70, 210)
           Me.CheckBoxMrc11.Name = "CheckBoxMrc11"
           Me.CheckBoxMrc11.Size = New System.Drawing.Size(29, 11)
           Me.CheckBoxMrc11.TabIndex = 94
           Me.CheckBoxMrc11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           Me.CheckBoxMrc11.UseVisualStyleBackColor = True
           '
           'CheckBoxMrc12
           '
           Me.CheckBoxMrc12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
           Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.CheckBoxMrc12.AutoSize = True
           Me.CheckBoxMrc12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrc12.Location = New System.Drawing.Point(70, 229)
           Me.CheckBoxMrc12.Name = "CheckBoxMrc12"
           Me.CheckBoxMrc12.Size = New System.Drawing.Size(29, 11)
           Me.CheckBoxMrc12.TabIndex = 95
           Me.CheckBoxMrc12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           Me.CheckBoxMrc12.UseVisualStyleBackColor = True
           '
           'CheckBoxMrc13
           '
           Me.CheckBoxMrc13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
           Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.CheckBoxMrc13.AutoSize = True
           Me.CheckBoxMrc13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrc13.Location = New System.Drawing.Point(70, 248)
           Me.CheckBoxMrc13.Name = "CheckBoxMrc13"
           Me.CheckBoxMrc13.Size = New System.Drawing.Size(29, 11)
           Me.CheckBoxMrc13.TabIndex = 96
           Me.CheckBoxMrc13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           Me.CheckBoxMrc13.UseVisualStyleBackColor = True
           '
           'CheckBoxMrc1
           '
           Me.CheckBoxMrc1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
           Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.CheckBoxMrc1.AutoSize = True
           Me.CheckBoxMrc1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
           Me.CheckBoxMrc1.Location = New System.Drawing.Point(70, 22)
           Me.CheckBoxMrc1.Name = "CheckBoxMrc1"
           Me.CheckBoxMrc1.Size = New System.Drawing.Size(29, 11)
           Me.CheckBoxMrc1.TabIndex = 84
           Me.CheckBoxMrc1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           Me.CheckBoxMrc1.UseVisualStyleBackColor = True
           '
           'Label47
           '
           Me.Label47.AutoSize = True
           Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
           Me.Label47.Location = New System.Drawing.Point(8, 305)
           Me.Label47.Name = "Label47"
           Me.Label47.Size = New System.Drawing.Size(213, 11)
           Me.Label47.TabIndex = 12
           Me.Label47.Text = "※惑星同士が重なった時などに調整してください" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
           '
           'TabPageShowColor
           '
           Me.TabPageShowColor.BackColor = System.Drawing.Color.Transparent
           Me.TabPageShowColor.Controls.Add(Me.GroupBox27)
           Me.TabPageShowColor.Controls.Add(Me.GroupBox23)
           Me.TabPageShowColor.Controls.Add(Me.GroupBox15)
           Me.TabPageShowColor.Controls.Add(Me.GroupBox11)
           Me.TabPageShowColor.Controls.Add(Me.GroupBox10)
           Me.TabPageShowColor.Location = New System.Drawing.Point(4, 40)
           Me.TabPageShowColor.Name = "TabPageShowColor"
           Me.TabPageShowColor.Padding = New System.Windows.Forms.Padding(3)
           Me.TabPageShowColor.Size = New System.Drawing.Size(340, 526)
           Me.TabPageShowColor.TabIndex = 1
           Me.TabPageShowColor.Text = "天体の色"
           Me.TabPageShowColor.UseVisualStyleBackColor = True
           '
           'GroupBox27
           '
           Me.GroupBox27.Controls.Add(Me.UsrConColorSaturnLine)
           Me.GroupBox27.Controls.Add(Me.UsrConColorJupiterLine)
           Me.GroupBox27.Controls.Add(Me.UsrConColorMarsLine)
           Me.GroupBox27.Controls.Add(Me.UsrConColorMercury)
           Me.GroupBox27.Controls.Add(Me.UsrConColorVenus)
           Me.GroupBox27.Controls.Add(Me.UsrConColorSaturn)
           Me.GroupBox27.Controls.Add(Me.UsrConColorJupiter)
           Me.GroupBox27.Controls.Add(Me.UsrConColorMars)
           Me.GroupBox27.Location = New System.Drawing.Point(4, 255)
           Me.GroupBox27.Name = "GroupBox27"
           Me.GroupBox27.Size = New System.Drawing.Size(329, 164)
           Me.GroupBox27.TabIndex = 13
           Me.GroupBox27.TabStop = False
           Me.GroupBox27.Text = "惑星"
           '
           'UsrConColorSaturnLine
           '
           Me.UsrConColorSaturnLine.color1 = System.Drawing.Color.DarkGreen
           Me.UsrConColorSaturnLine.color2 = System.Drawing.Color.Yellow
           Me.UsrConColorSaturnLine.color3 = System.Drawing.Color.White
           Me.UsrConColorSaturnLine.color4 = System.Drawing.Color.Black
           Me.UsrConColorSaturnLine.color5 = System.Drawing.Color.Gainsboro
           Me.UsrConColorSaturnLine.Location = New System.Drawing.Point(1, 142)
           Me.UsrConColorSaturnLine.Name = "UsrConColorSaturnLine"
           Me.UsrConColorSaturnLine.selectedColor = System.Drawing.Color.DarkGreen
           Me.UsrConColorSaturnLine.selectedIndex = 1
           Me.UsrConColorSaturnLine.Size = New System.Drawing.Size(322, 18)
           Me.UsrConColorSaturnLine.TabIndex = 9
           Me.UsrConColorSaturnLine.titleText = "・土星の輪"
           '
           'UsrConColorJupiterLine
           '
           Me.UsrConColorJupiterLine.color1 = System.Drawing.Color.SaddleBrown
           Me.UsrConColorJupiterLine.color2 = System.Drawing.Color.Yellow
           Me.UsrConColorJupiterLine.color3 = System.Drawing.Color.White
           Me.UsrConColorJupiterLine.color4 = System.Drawing.Color.Black
           Me.UsrConColorJupiterLine.color5 = System.Drawing.Color.Gainsboro
           Me.UsrConColorJupiterLine.Location = New System.Drawing.Point(1, 104)
           Me.UsrConColorJupiterLine.Name = "UsrConColorJupiterLine"
           Me.UsrConColorJupiterLine.selectedColor = System.Drawing.Color.SaddleBrown
           Me.UsrConColorJupiterLine.selectedIndex = 1
           Me.UsrConColorJupiterLine.Size = New System.Drawing.Size(322, 18)
           Me.UsrConColorJupiterLine.TabIndex = 8
           Me.UsrConColorJupiterLine.titleText = "・木星の縞模様"
           '
           'UsrConColorMarsLine
           '
           Me.UsrConColorMarsLine.color1 = System.Drawing.Color.DarkRed
           Me.UsrConColorMarsLine.color2 = System.Drawing.Color.Yellow
           Me.UsrConColorMarsLine.color3 = System.Drawing.Color.White
           Me.UsrConColorMarsLine.color4 = System.Drawing.Color.Black
           Me.UsrConColorMarsLine.color5 = System.Drawing.Color.Gainsboro
           Me.UsrConColorMarsLine.Location = New System.Drawing.Point(1, 66)
           Me.UsrConColorMarsLine.Name = "UsrConColorMarsLine"
           Me.UsrConColorMarsLine.selectedColor = System.Drawing.Color.DarkRed
           Me.UsrConColorMarsLine.selectedIndex = 1
           Me.UsrConColorMarsLine.Size = New System.Drawing.Size(322, 18)
           Me.UsrConColorMarsLine.TabIndex = 7
           Me.UsrConColorMarsLine.titleText = "・火星の模様"
           '
           'UsrConColorMercury
           '
           Me.UsrConColorMercury.color1 = System.Drawing.Color.DeepSkyBlue
           Me.UsrConColorMercury.color2 = System.Drawing.Color.Yellow
           Me.UsrConColorMercury.color3 = System.Drawing.Color.White
           Me.UsrConColorMercury.color4 = System.Drawing.Color.Black
           Me.UsrConColorMercury.color5 = System.Drawing.Color.Gainsboro
           Me.UsrConColorMercury.Location = New System.Drawing.Point(1, 11)
           Me.UsrConColorMercury.Name = "UsrConColorMercury"
           Me.UsrConColorMercury.selectedColor = System.Drawing.Color.DeepSkyBlue
           Me.UsrConColorMercury.selectedIndex = 1
           Me.UsrConColorMercury.Size = New System.Drawing.Size(322, 20)
           Me.UsrConColorMercury.TabIndex = 6
           Me.UsrConColorMercury.titleText = "・水星"
           '
           'UsrConColorVenus
           '
           Me.UsrConColorVenus.color1 = System.Drawing.Color.Fuchsia
           Me.UsrConColorVenus.color2 = System.Drawing.Color.Yellow
           Me.UsrConColorVenus.color3 = System.Drawing.Color.White
           Me.UsrConColorVenus.color4 = System.Drawing.Color.Black
           Me.UsrConColorVenus.color5 = System.Drawing.Color.Gainsboro
           Me.UsrConColorVenus.Location = New System.Drawing.Point(1, 28)
           Me.UsrConColorVenus.Name = "UsrConColorVenus"
           Me.UsrConColorVenus.selectedColor = System.Drawing.Color.Fuchsia
           Me.UsrConColorVenus.selectedIndex = 1
           Me.UsrConColorVenus.Size = New System.Drawing.Size(322, 20)
           Me.UsrConColorVenus.TabIndex = 2
           Me.UsrConColorVenus.titleText = "・金星"
           '
           'UsrConColorSaturn
           '
           Me.UsrConColorSaturn.color1 = System.Drawing.Color.Green
           Me.UsrConColorSaturn.color2 = System.Drawing.Color.Yellow
           Me.UsrConColorSaturn.color3 = System.Drawing.Color.White
           Me.UsrConColorSaturn.color4 = System.Drawing.Color.Black
           Me.UsrConColorSaturn.color5 = System.Drawing.Color.Gainsboro
           Me.UsrConColorSaturn.Location = New System.Drawing.Point(1, 123)
           Me.UsrConColorSaturn.Name = "UsrConColorSaturn"
           Me.UsrConColorSaturn.selectedColor = System.Drawing.Color.Green
           Me.UsrConColorSaturn.selectedIndex = 1
           Me.UsrConColorSaturn.Size = New System.Drawing.Size(322, 18)
           Me.UsrConColorSaturn.TabIndex = 5
           Me.UsrConColorSaturn.titleText = "・土星"
           '
           'UsrConColorJupiter
           '
           Me.UsrConColorJupiter.color1 = System.Drawing.Color.Chocolate
           Me.UsrConColorJupiter.color2 = System.Drawing.Color.Yellow
           Me.UsrConColorJupiter.color3 = System.Drawing.Color.White
           Me.UsrConColorJupiter.color4 = System.Drawing.Color.Black
           Me.UsrConColorJupiter.color5 = System.Drawing.Color.Gainsboro
           Me.UsrConColorJupiter.Location = New System.Drawing.Point(1, 85)
           Me.UsrConColorJupiter.Name = "UsrConColorJupiter"
           Me.UsrConColorJupiter.selectedColor = System.Drawing.Color.Chocolate
           Me.UsrConColorJupiter.selectedIndex = 1
           Me.UsrConColorJupiter.Size = New System.Drawing.Size(322, 18)
           Me.UsrConColorJupiter.TabIndex = 4
           Me.UsrConColorJupiter.titleText = "・木星"
           '
           'UsrConColorMars
           '
           Me.UsrConColorMars.color1 = System.Drawing.Color.Red
           Me.UsrConColorMars.color2 = System.Drawing.Color.Yellow
           Me.UsrConColorMars.color3 = System.Drawing.Color.White
           Me.UsrConColorMars.color4 = System.Drawing.Color.Black
           Me.UsrConColorMars.color5 = System.Drawing.Color.Gainsboro
           Me.UsrConColorMars.Location = New System.Drawing.Point(1, 47)
           Me.UsrConColorMars.Name = "UsrConColorMars"
           Me.UsrConColorMars.selectedColor = System.Drawing.Color.Red
           Me.UsrConColorMars.selectedIndex = 1
           Me.UsrConColorMars.Size = New System.Drawing.Size(322, 18)
           Me.UsrConColorMars.TabIndex = 3
           Me.UsrConColorMars.titleText = "・火星"
           '
           'GroupBox23
           '
           Me.GroupBox23.Controls.Add(Me.UserConColor2SpectrumM)
           Me.GroupBox23.Controls.Add(Me.UserConColor2SpectrumK)
           Me.GroupBox23.Controls.Add(Me.UserConColor2SpectrumG)
           Me.GroupBox23.Controls.Add(Me.UserConColor2SpectrumF)
           Me.GroupBox23.Controls.Add(Me.UserConColor2SpectrumA)
           Me.GroupBox23.Controls.Add(Me.UserConColor2SpectrumB)
           Me.GroupBox23.Controls.Add(Me.UserConColor2SpectrumO)
           Me.GroupBox23.Location = New System.Drawing.Point(2, 423)
           Me.GroupBox23.Name = "GroupBox23"
           Me.GroupBox23.Size = New System.Drawing.Size(331, 88)
           Me.GroupBox23.TabIndex = 13
           Me.GroupBox23.TabStop = False
           Me.GroupBox23.Text = "恒星のスペクトル型"
           '
           'UserConColor2SpectrumM
           '
           Me.UserConColor2SpectrumM.color1 = System.Drawing.Color.Red
           Me.UserConColor2SpectrumM.color2 = System.Drawing.Color.Gainsboro
           Me.UserConColor2SpectrumM.Location = New System.Drawing.Point(2, 65)
           Me.UserConColor2SpectrumM.Margin = New System.Windows.Forms.Padding(1)
           Me.UserConColor2SpectrumM.Name = "UserConColor2SpectrumM"
           Me.UserConColor2SpectrumM.selectedColor = System.Drawing.Color.Red
           Me.UserConColor2SpectrumM.selectedIndex = 1
           Me.UserConColor2SpectrumM.Size = New System.Drawing.Size(164, 22)
           Me.UserConColor2SpectrumM.TabIndex = 13
           Me.UserConColor2SpectrumM.titleText = "・Ｍ"
           '
           'UserConColor2SpectrumK
           '
           Me.UserConColor2SpectrumK.color1 = System.Drawing.Color.Orange
           Me.UserConColor2SpectrumK.color2 = System.Drawing.Color.Gainsboro
           Me.UserConColor2SpectrumK.Location = New System.Drawing.Point(170, 48)
           Me.UserConColor2SpectrumK.Margin = New System.Windows.Forms.Padding(1)
           Me.UserConColor2SpectrumK.Name = "UserConColor2SpectrumK"
           Me.UserConColor2SpectrumK.selectedColor = System.Drawing.Color.Orange
           Me.UserConColor2SpectrumK.selectedIndex = 1
           Me.UserConColor2SpectrumK.Size = New System.Drawing.Size(163, 22)
           Me.UserConColor2SpectrumK.TabIndex = 13
           Me.UserConColor2SpectrumK.titleText = "・Ｋ"
           '
           'UserConColor2SpectrumG
           '
           Me.UserConColor2SpectrumG.color1 = System.Drawing.Color.Yellow
           Me.UserConColor2SpectrumG.color2 = System.Drawing.Color.Gainsboro
           Me.UserConColor2SpectrumG.Location = New System.Drawing.Point(2, 48)
           Me.UserConColor2SpectrumG.Margin = New System.Windows.Forms.Padding(1)
           Me.UserConColor2SpectrumG.Name = "UserConColor2SpectrumG"
           Me.UserConColor2SpectrumG.selectedColor = System.Drawing.Color.Yellow
           Me.UserConColor2SpectrumG.selectedIndex = 1
           Me.UserConColor2SpectrumG.Size = New System.Drawing.Size(167, 22)
           Me.UserConColor2SpectrumG.TabIndex = 13
           Me.UserConColor2SpectrumG.titleText = "・Ｇ"
           '
           'UserConColor2SpectrumF
           '
           Me.UserConColor2SpectrumF.color1 = System.Drawing.Color.Khaki
           Me.UserConColor2SpectrumF.color2 = System.Drawing.Color.Gainsboro
           Me.UserConColor2SpectrumF.Location = New System.Drawing.Point(170, 31)
           Me.UserConColor2SpectrumF.Margin = New System.Windows.Forms.Padding(1)
           Me.UserConColor2SpectrumF.Name = "UserConColor2SpectrumF"
           Me.UserConColor2SpectrumF.selectedColor = System.Drawing.Color.Khaki
           Me.UserConColor2SpectrumF.selectedIndex = 1
           Me.UserConColor2SpectrumF.Size = New System.Drawing.Size(163, 22)
           Me.UserConColor2SpectrumF.TabIndex = 13
           Me.UserConColor2SpectrumF.titleText = "・Ｆ"
           '
           'UserConColor2SpectrumA
           '
           Me.UserConColor2SpectrumA.color1 = System.Drawing.Color.White
           Me.UserConColor2SpectrumA.color2 = System.Drawing.Color.Gainsboro
           Me.UserConColor2SpectrumA.Location = New System.Drawing.Point(2, 31)
           Me.UserConColor2SpectrumA.Margin = New System.Windows.Forms.Padding(1)
           Me.UserConColor2SpectrumA.Name = "UserConColor2SpectrumA"
           Me.UserConColor2SpectrumA.selectedColor = System.Drawing.Color.White
           Me.UserConColor2SpectrumA.selectedIndex = 1
           Me.UserConColor2SpectrumA.Size = New System.Drawing.Size(164, 22)
           Me.UserConColor2SpectrumA.TabIndex = 13
           Me.UserConColor2SpectrumA.titleText = "・Ａ"
           '
           'UserConColor2SpectrumB
           '
           Me.UserConColor2SpectrumB.color1 = System.Drawing.Color.LightSkyBlue
           Me.UserConColor2SpectrumB.color2 = System.Drawing.Color.Gainsboro
           Me.UserConColor2SpectrumB.Location = New System.Drawing.Point(170, 14)
           Me.UserConColor2SpectrumB.Margin = New System.Windows.Forms.Padding(1)
           Me.UserConColor2SpectrumB.Name = "UserConColor2SpectrumB"
           Me.UserConColor2SpectrumB.selectedColor = System.Drawing.Color.LightSkyBlue
           Me.UserConColor2SpectrumB.selectedIndex = 1
           Me.UserConColor2SpectrumB.Size = New System.Drawing.Size(163, 19)
           Me.UserConColor2SpectrumB.TabIndex = 13
           Me.UserConColor2SpectrumB.titleText = "・Ｂ"
           '
           'UserConColor2SpectrumO
           '
           Me.UserConColor2SpectrumO.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
           Me.UserConColor2SpectrumO.color1 = System.Drawing.Color.DeepSkyBlue
           Me.UserConColor2SpectrumO.color2 = System.Drawing.Color.Gainsboro
           Me.UserConColor2SpectrumO.Location = New System.Drawing.Point(2, 14)
           Me.UserConColor2SpectrumO.Margin = New System.Windows.Forms.Padding(1)
           Me.UserConColor2SpectrumO.Name = "UserConColor2SpectrumO"
           Me.UserConColor2SpectrumO.selectedColor = System.Drawing.Color.DeepSkyBlue
           Me.UserConColor2SpectrumO.selectedIndex = 1
           Me.UserConColor2SpectrumO.Size = New System.Drawing.Size(167, 19)
           Me.UserConColor2SpectrumO.TabIndex = 13
           Me.UserConColor2SpectrumO.titleText = "・Ｏ"
           '
           'GroupBox15
           '
           Me.GroupBox15.Controls.Add(Me.UsrConColorMoonBorder)
           Me.GroupBox15.Controls.Add(Me.UsrConColorSun)
           Me.GroupBox15.Controls.Add(Me.UsrConColorMoonKage)
           Me.GroupBox15.Controls.Add(Me.UsrConColorMoon)
           Me.GroupBox15.Location = New System.Drawing.Point(2, 159)
           Me.GroupBox15.Name = "GroupBox15"
           Me.GroupBox15.Size = New System.Drawing.Size(331, 92)
           Me.GroupBox15.TabIndex = 3
           Me.GroupBox15.TabStop = False
           Me.GroupBox15.Text = "太陽・月"
           '
           'UsrConColorMoonBorder
           '
           Me.UsrConColorMoonBorder.color1 = System.Drawing.Color.Yellow
           Me.UsrConColorMoonBorder.color2 = System.Drawing.Color.LightYellow
           Me.UsrConColorMoonBorder.color3 = System.Drawing.Color.White
           Me.UsrConColorMoonBorder.color4 = System.Drawing.Color.Black
           Me.UsrConColorMoonBorder.color5 = System.Drawing.Color.Gainsboro
           Me.UsrConColorMoonBorder.Location = New System.Drawing.Point(3, 66)
           Me.UsrConColorMoonBorder.Name = "UsrConColorMoonBorder"
           Me.UsrConColorMoonBorder.selectedColor = System.Drawing.Color.Yellow
           Me.UsrConColorMoonBorder.selectedIndex = 1
           Me.UsrConColorMoonBorder.Size = New System.Drawing.Size(322, 18)
           Me.UsrConColorMoonBorder.TabIndex = 8
           Me.UsrConColorMoonBorder.titleText = "・月の輪郭"
           '
           'UsrConColorSun
           '
           Me.UsrConColorSun.color1 = System.Drawing.Color.Red
           Me.UsrConColorSun.color2 = System.Drawing.Color.OrangeRed
           Me.UsrConColorSun.color3 = System.Drawing.Color.White
           Me.UsrConColorSun.color4 = System.Drawing.Color.Black
           Me.UsrConColorSun.color5 = System.Drawing.Color.Gainsboro
           Me.UsrConColorSun.Location = New System.Drawing.Point(3, 11)
           Me.UsrConColorSun.Name = "UsrConColorSun"
           Me.UsrConColorSun.selectedColor = System.Drawing.Color.Red
           Me.UsrConColorSun.selectedIndex = 1
           Me.UsrConColorSun.Size = New System.Drawing.Size(322, 20)
           Me.UsrConColorSun.TabIndex = 7
           Me.UsrConColorSun.titleText = "・太陽"
           '
           'UsrConColorMoonKage
           '
           Me.UsrConColorMoonKage.color1 = System.Drawing.Color.Black
           Me.UsrConColorMoonKage.color2 = System.Drawing.Color.DimGray
           Me.UsrConColorMoonKage.color3 = System.Drawing.Color.White
           Me.UsrConColorMoonKage.color4 = System.Drawing.Color.Black
           Me.UsrConColorMoonKage.color5 = System.Drawing.Color.Gainsboro
           Me.UsrConColorMoonKage.Location = New System.Drawing.Point(3, 47)
           Me.UsrConColorMoonKage.Name = "UsrConColorMoonKage"
           Me.UsrConColorMoonKage.selectedColor = System.Drawing.Color.Black
           Me.UsrConColorMoonKage.selectedIndex = 1
           Me.UsrConColorMoonKage.Size = New System.Drawing.Size(322, 18)
           Me.UsrConColorMoonKage.TabIndex = 6
           Me.UsrConColorMoonKage.titleText = "・月の影部分"
           '
           'UsrConColorMoon
           '
           Me.UsrConColorMoon.color1 = System.Drawing.Color.Yellow
           Me.UsrConColorMoon.color2 = System.Drawing.Color.LightYellow
           Me.UsrConColorMoon.color3 = System.Drawing.Color.White
           Me.UsrConColorMoon.color4 = System.Drawing.Color.Black
           Me.UsrConColorMoon.color5 = System.Drawing.Color.Gainsboro
           Me.UsrConColorMoon.Location = New System.Drawing.Point(3, 28)
           Me.UsrConColorMoon.Name = "UsrConColorMoon"
           Me.UsrConColorMoon.selectedColor = System.Drawing.Color.Yellow
           Me.UsrConColorMoon.selectedIndex = 1
           Me.UsrConColorMoon.Size = New System.Drawing.Size(322, 20)
           Me.UsrConColorMoon.TabIndex = 1
           Me.UsrConColorMoon.titleText = "・月"
           '
           'GroupBox11
           '
           Me.GroupBox11.Controls.Add(Me.UsrConColorMessier)
           Me.GroupBox11.Controls.Add(Me.UsrConColorAmanogawa)
           Me.GroupBox11.Controls.Add(Me.UsrConColorKose)
           Me.GroupBox11.Controls.Add(Me.GroupBox13)
           Me.GroupBox11.Location = New System.Drawing.Point(2, 82)
           Me.GroupBox11.Name = "GroupBox11"
           Me.GroupBox11.Size = New System.Drawing.Size(331, 73)
           Me.GroupBox11.TabIndex = 2
           Me.GroupBox11.TabStop = False
           Me.GroupBox11.Text = "恒星・星雲・星団等"
           '
           'UsrConColorMessier
           '
           Me.UsrConColorMessier.color1 = System.Drawing.Color.DodgerBlue
           Me.UsrConColorMessier.color2 = System.Drawing.Color.RoyalBlue
           Me.UsrConColorMessier.color3 = System.Drawing.Color.White
           Me.UsrConColorMessier.color4 = System.Drawing.Color.Black
           Me.UsrConColorMessier.color5 = System.Drawing.Color.Gainsboro
           Me.UsrConColorMessier.Location = New System.Drawing.Point(3, 49)
           Me.UsrConColorMessier.Name = "UsrConColorMessier"
           Me.UsrConColorMessier.selectedColor = System.Drawing.Color.DodgerBlue
           Me.UsrConColorMessier.selectedIndex = 1
           Me.UsrConColorMessier.Size = New System.Drawing.Size(321, 18)
           Me.UsrConColorMessier.TabIndex = 10
           Me.UsrConColorMessier.titleText = "・メシエ天体（星雲・星団等）"
           '
           'UsrConColorAmanogawa
           '
           Me.UsrConColorAmanogawa.color1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
           Me.UsrConColorAmanogawa.color2 = System.Drawing.Color.Cyan
           Me.UsrConColorAmanogawa.color3 = System.Drawing.Color.White
           Me.UsrConColorAmanogawa.color4 = System.Drawing.Color.Black
           Me.UsrConColorAmanogawa.color5 = System.Drawing.Color.Gainsboro
           Me.UsrConColorAmanogawa.Location = New System.Drawing.Point(3, 30)
           Me.UsrConColorAmanogawa.Name = "UsrConColorAmanogawa"
           Me.UsrConColorAmanogawa.selectedColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
           Me.UsrConColorAmanogawa.selectedIndex = 1
           Me.UsrConColorAmanogawa.Size = New System.Drawing.Size(321, 18)
           Me.UsrConColorAmanogawa.TabIndex = 2
           Me.UsrConColorAmanogawa.titleText = "・天の川"
           '
           'UsrConColorKose
           '
           Me.UsrConColorKose.color1 = System.Drawing.Color.Yellow
           Me.UsrConColorKose.color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
           Me.UsrConColorKose.color3 = System.Drawing.Color.White
           Me.UsrConColorKose.color4 = System.Drawing.Color.Black
           Me.UsrConColorKose.color5 = System.Drawing.Color.Gainsboro
           Me.UsrConColorKose.Location = New System.Drawing.Point(3, 11)
           Me.UsrConColorKose.Name = "UsrConColorKose"
           Me.UsrConColorKose.selectedColor = System.Drawing.Color.Yellow
           Me.UsrConColorKose.selectedIndex = 1
           Me.UsrConColorKose.Size = New System.Drawing.Size(321, 18)
           Me.UsrConColorKose.TabIndex = 1
           Me.UsrConColorKose.titleText = "・恒星"
           '
           'GroupBox13
           '
           Me.GroupBox13.Location = New System.Drawing.Point(8, 138)
           Me.GroupBox13.Name = "GroupBox13"
           Me.GroupBox13.Size = New System.Drawing.Size(186, 60)
           Me.GroupBox13.TabIndex = 9
           Me.GroupBox13.TabStop = False
           Me.GroupBox13.Text = "GroupBox13"
           '
           'GroupBox10
           '
           Me.GroupBox10.Controls.Add(Me.UsrConColorMemoriKan)
           Me.GroupBox10.Controls.Add(Me.UsrConColorTenkyu)
           Me.GroupBox10.Controls.Add(Me.UsrConColorKadai)
           Me.GroupBox10.Location = New System.Drawing.Point(2, 5)
           Me.GroupBox10.Name = "GroupBox10"
           Me.GroupBox10.Size = New System.Drawing.Size(332, 74)
           Me.GroupBox10.TabIndex = 1
           Me.GroupBox10.TabStop = False
           Me.GroupBox10.Text = "●天球▲架台の全体"
           '
           'UsrConColorMemoriKan
           '
           Me.UsrConColorMemoriKan.color1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
           Me.UsrConColorMemoriKan.color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
           Me.UsrConColorMemoriKan.color3 = System.Drawing.Color.White
           Me.UsrConColorMemoriKan.color4 = System.Drawing.Color.Black
           Me.UsrConColorMemoriKan.color5 = System.Drawing.Color.Gainsboro
           Me.UsrConColorMemoriKan.Location = New System.Drawing.Point(3, 47)
           Me.UsrConColorMemoriKan.Name = "UsrConColorMemoriKan"
           Me.UsrConColorMemoriKan.selectedColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
           Me.UsrConColorMemoriKan.selectedIndex = 1
           Me.UsrConColorMemoriKan.Size = New System.Drawing.Size(322, 18)
           Me.UsrConColorMemoriKan.TabIndex = 3
           Me.UsrConColorMemoriKan.titleText = "・目盛環（日付・時刻）"
           '
           'UsrConColorTenkyu
           '
           Me.UsrConColorTenkyu.color1 = System.Drawing.Color.Navy
           Me.UsrConColorTenkyu.color2 = System.Drawing.Color.Blue
           Me.UsrConColorTenkyu.color3 = System.Drawing.Color.White
           Me.UsrConColorTenkyu.color4 = System.Drawing.Color.Black

       End Sub
#End Region

   End Class
