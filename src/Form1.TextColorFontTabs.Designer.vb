Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeTextColorFontTabs()
        '
        'UsrConColorTenkyu
        '
        Me.UsrConColorTenkyu.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorTenkyu.Location = New System.Drawing.Point(3, 11)
        Me.UsrConColorTenkyu.Name = "UsrConColorTenkyu"
        Me.UsrConColorTenkyu.selectedColor = System.Drawing.Color.Navy
        Me.UsrConColorTenkyu.selectedIndex = 1
        Me.UsrConColorTenkyu.Size = New System.Drawing.Size(322, 20)
        Me.UsrConColorTenkyu.TabIndex = 1
        Me.UsrConColorTenkyu.titleText = "・天球（星野）"
        '
        'UsrConColorKadai
        '
        Me.UsrConColorKadai.color1 = System.Drawing.Color.Cyan
        Me.UsrConColorKadai.color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UsrConColorKadai.color3 = System.Drawing.Color.White
        Me.UsrConColorKadai.color4 = System.Drawing.Color.Black
        Me.UsrConColorKadai.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorKadai.Location = New System.Drawing.Point(3, 28)
        Me.UsrConColorKadai.Name = "UsrConColorKadai"
        Me.UsrConColorKadai.selectedColor = System.Drawing.Color.Cyan
        Me.UsrConColorKadai.selectedIndex = 1
        Me.UsrConColorKadai.Size = New System.Drawing.Size(322, 18)
        Me.UsrConColorKadai.TabIndex = 2
        Me.UsrConColorKadai.titleText = "・架台"
        '
        'TabPageTextLineColor
        '
        Me.TabPageTextLineColor.Controls.Add(Me.GroupBox22)
        Me.TabPageTextLineColor.Controls.Add(Me.GroupBox17)
        Me.TabPageTextLineColor.Controls.Add(Me.GroupBox16)
        Me.TabPageTextLineColor.Controls.Add(Me.GroupBox14)
        Me.TabPageTextLineColor.Location = New System.Drawing.Point(4, 40)
        Me.TabPageTextLineColor.Name = "TabPageTextLineColor"
        Me.TabPageTextLineColor.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageTextLineColor.Size = New System.Drawing.Size(340, 526)
        Me.TabPageTextLineColor.TabIndex = 3
        Me.TabPageTextLineColor.Text = "文字・線の色"
        Me.TabPageTextLineColor.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.UsrConColorLineMemori)
        Me.GroupBox22.Controls.Add(Me.UsrConColorLineChihei)
        Me.GroupBox22.Controls.Add(Me.UsrConColorLineKadai)
        Me.GroupBox22.Location = New System.Drawing.Point(2, 451)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(331, 73)
        Me.GroupBox22.TabIndex = 7
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "▲架台◎目盛環線"
        '
        'UsrConColorLineMemori
        '
        Me.UsrConColorLineMemori.color1 = System.Drawing.Color.Blue
        Me.UsrConColorLineMemori.color2 = System.Drawing.Color.Fuchsia
        Me.UsrConColorLineMemori.color3 = System.Drawing.Color.White
        Me.UsrConColorLineMemori.color4 = System.Drawing.Color.Black
        Me.UsrConColorLineMemori.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorLineMemori.Location = New System.Drawing.Point(3, 47)
        Me.UsrConColorLineMemori.Name = "UsrConColorLineMemori"
        Me.UsrConColorLineMemori.selectedColor = System.Drawing.Color.Blue
        Me.UsrConColorLineMemori.selectedIndex = 1
        Me.UsrConColorLineMemori.Size = New System.Drawing.Size(323, 17)
        Me.UsrConColorLineMemori.TabIndex = 2
        Me.UsrConColorLineMemori.titleText = "・目盛り線（日付・時刻）"
        '
        'UsrConColorLineChihei
        '
        Me.UsrConColorLineChihei.color1 = System.Drawing.Color.DimGray
        Me.UsrConColorLineChihei.color2 = System.Drawing.Color.DarkGray
        Me.UsrConColorLineChihei.color3 = System.Drawing.Color.White
        Me.UsrConColorLineChihei.color4 = System.Drawing.Color.Black
        Me.UsrConColorLineChihei.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorLineChihei.Location = New System.Drawing.Point(3, 29)
        Me.UsrConColorLineChihei.Name = "UsrConColorLineChihei"
        Me.UsrConColorLineChihei.selectedColor = System.Drawing.Color.DimGray
        Me.UsrConColorLineChihei.selectedIndex = 1
        Me.UsrConColorLineChihei.Size = New System.Drawing.Size(323, 17)
        Me.UsrConColorLineChihei.TabIndex = 1
        Me.UsrConColorLineChihei.titleText = "・地平線"
        '
        'UsrConColorLineKadai
        '
        Me.UsrConColorLineKadai.color1 = System.Drawing.Color.DimGray
        Me.UsrConColorLineKadai.color2 = System.Drawing.Color.DarkGray
        Me.UsrConColorLineKadai.color3 = System.Drawing.Color.White
        Me.UsrConColorLineKadai.color4 = System.Drawing.Color.Black
        Me.UsrConColorLineKadai.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorLineKadai.Location = New System.Drawing.Point(3, 11)
        Me.UsrConColorLineKadai.Name = "UsrConColorLineKadai"
        Me.UsrConColorLineKadai.selectedColor = System.Drawing.Color.DimGray
        Me.UsrConColorLineKadai.selectedIndex = 1
        Me.UsrConColorLineKadai.Size = New System.Drawing.Size(323, 17)
        Me.UsrConColorLineKadai.TabIndex = 0
        Me.UsrConColorLineKadai.titleText = "・展開図の線"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.UsrConColorLineTenkyu)
        Me.GroupBox17.Controls.Add(Me.UsrConColorLineSekkeiSekii)
        Me.GroupBox17.Controls.Add(Me.UsrConColorLineSekido)
        Me.GroupBox17.Controls.Add(Me.UsrConColorLineKodo)
        Me.GroupBox17.Controls.Add(Me.UsrConColorLineKisetsu)
        Me.GroupBox17.Controls.Add(Me.UsrConColorLineSeiza)
        Me.GroupBox17.Location = New System.Drawing.Point(2, 321)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(331, 127)
        Me.GroupBox17.TabIndex = 5
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "●天球上の線"
        '
        'UsrConColorLineTenkyu
        '
        Me.UsrConColorLineTenkyu.color1 = System.Drawing.Color.DimGray
        Me.UsrConColorLineTenkyu.color2 = System.Drawing.Color.DarkGray
        Me.UsrConColorLineTenkyu.color3 = System.Drawing.Color.White
        Me.UsrConColorLineTenkyu.color4 = System.Drawing.Color.Black
        Me.UsrConColorLineTenkyu.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorLineTenkyu.Location = New System.Drawing.Point(3, 101)
        Me.UsrConColorLineTenkyu.Name = "UsrConColorLineTenkyu"
        Me.UsrConColorLineTenkyu.selectedColor = System.Drawing.Color.DimGray
        Me.UsrConColorLineTenkyu.selectedIndex = 1
        Me.UsrConColorLineTenkyu.Size = New System.Drawing.Size(323, 17)
        Me.UsrConColorLineTenkyu.TabIndex = 5
        Me.UsrConColorLineTenkyu.titleText = "・展開図の線"
        '
        'UsrConColorLineSekkeiSekii
        '
        Me.UsrConColorLineSekkeiSekii.color1 = System.Drawing.Color.Cyan
        Me.UsrConColorLineSekkeiSekii.color2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UsrConColorLineSekkeiSekii.color3 = System.Drawing.Color.White
        Me.UsrConColorLineSekkeiSekii.color4 = System.Drawing.Color.Black
        Me.UsrConColorLineSekkeiSekii.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorLineSekkeiSekii.Location = New System.Drawing.Point(3, 83)
        Me.UsrConColorLineSekkeiSekii.Name = "UsrConColorLineSekkeiSekii"
        Me.UsrConColorLineSekkeiSekii.selectedColor = System.Drawing.Color.Cyan
        Me.UsrConColorLineSekkeiSekii.selectedIndex = 1
        Me.UsrConColorLineSekkeiSekii.Size = New System.Drawing.Size(323, 17)
        Me.UsrConColorLineSekkeiSekii.TabIndex = 4
        Me.UsrConColorLineSekkeiSekii.titleText = "・赤経・赤緯線"
        '
        'UsrConColorLineSekido
        '
        Me.UsrConColorLineSekido.color1 = System.Drawing.Color.Red
        Me.UsrConColorLineSekido.color2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UsrConColorLineSekido.color3 = System.Drawing.Color.White
        Me.UsrConColorLineSekido.color4 = System.Drawing.Color.Black
        Me.UsrConColorLineSekido.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorLineSekido.Location = New System.Drawing.Point(3, 65)
        Me.UsrConColorLineSekido.Name = "UsrConColorLineSekido"
        Me.UsrConColorLineSekido.selectedColor = System.Drawing.Color.Red
        Me.UsrConColorLineSekido.selectedIndex = 1
        Me.UsrConColorLineSekido.Size = New System.Drawing.Size(323, 17)
        Me.UsrConColorLineSekido.TabIndex = 3
        Me.UsrConColorLineSekido.titleText = "・天の赤道"
        '
        'UsrConColorLineKodo
        '
        Me.UsrConColorLineKodo.color1 = System.Drawing.Color.Yellow
        Me.UsrConColorLineKodo.color2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UsrConColorLineKodo.color3 = System.Drawing.Color.White
        Me.UsrConColorLineKodo.color4 = System.Drawing.Color.Black
        Me.UsrConColorLineKodo.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorLineKodo.Location = New System.Drawing.Point(3, 47)
        Me.UsrConColorLineKodo.Name = "UsrConColorLineKodo"
        Me.UsrConColorLineKodo.selectedColor = System.Drawing.Color.Yellow
        Me.UsrConColorLineKodo.selectedIndex = 1
        Me.UsrConColorLineKodo.Size = New System.Drawing.Size(323, 17)
        Me.UsrConColorLineKodo.TabIndex = 2
        Me.UsrConColorLineKodo.titleText = "・黄道"
        '
        'UsrConColorLineKisetsu
        '
        Me.UsrConColorLineKisetsu.color1 = System.Drawing.Color.Red
        Me.UsrConColorLineKisetsu.color2 = System.Drawing.Color.Cyan
        Me.UsrConColorLineKisetsu.color3 = System.Drawing.Color.White
        Me.UsrConColorLineKisetsu.color4 = System.Drawing.Color.Black
        Me.UsrConColorLineKisetsu.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorLineKisetsu.Location = New System.Drawing.Point(3, 29)
        Me.UsrConColorLineKisetsu.Name = "UsrConColorLineKisetsu"
        Me.UsrConColorLineKisetsu.selectedColor = System.Drawing.Color.Red
        Me.UsrConColorLineKisetsu.selectedIndex = 1
        Me.UsrConColorLineKisetsu.Size = New System.Drawing.Size(323, 17)
        Me.UsrConColorLineKisetsu.TabIndex = 1
        Me.UsrConColorLineKisetsu.titleText = "・季節線"
        '
        'UsrConColorLineSeiza
        '
        Me.UsrConColorLineSeiza.color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.UsrConColorLineSeiza.color2 = System.Drawing.Color.Cyan
        Me.UsrConColorLineSeiza.color3 = System.Drawing.Color.White
        Me.UsrConColorLineSeiza.color4 = System.Drawing.Color.Black
        Me.UsrConColorLineSeiza.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorLineSeiza.Location = New System.Drawing.Point(3, 11)
        Me.UsrConColorLineSeiza.Name = "UsrConColorLineSeiza"
        Me.UsrConColorLineSeiza.selectedColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.UsrConColorLineSeiza.selectedIndex = 1
        Me.UsrConColorLineSeiza.Size = New System.Drawing.Size(323, 17)
        Me.UsrConColorLineSeiza.TabIndex = 0
        Me.UsrConColorLineSeiza.titleText = "・星座線"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.UsrConColorGatsuNichi)
        Me.GroupBox16.Controls.Add(Me.UsrConColorS)
        Me.GroupBox16.Controls.Add(Me.UsrConColorM)
        Me.GroupBox16.Controls.Add(Me.UsrConColorJiFun)
        Me.GroupBox16.Controls.Add(Me.UsrConColorL)
        Me.GroupBox16.Controls.Add(Me.UsrConColorHoui)
        Me.GroupBox16.Location = New System.Drawing.Point(2, 192)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(332, 126)
        Me.GroupBox16.TabIndex = 1
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "▲架台◎目盛環の文字"
        '
        'UsrConColorGatsuNichi
        '
        Me.UsrConColorGatsuNichi.color1 = System.Drawing.Color.Blue
        Me.UsrConColorGatsuNichi.color2 = System.Drawing.Color.Fuchsia
        Me.UsrConColorGatsuNichi.color3 = System.Drawing.Color.White
        Me.UsrConColorGatsuNichi.color4 = System.Drawing.Color.Black
        Me.UsrConColorGatsuNichi.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorGatsuNichi.Location = New System.Drawing.Point(3, 30)
        Me.UsrConColorGatsuNichi.Name = "UsrConColorGatsuNichi"
        Me.UsrConColorGatsuNichi.selectedColor = System.Drawing.Color.Blue
        Me.UsrConColorGatsuNichi.selectedIndex = 1
        Me.UsrConColorGatsuNichi.Size = New System.Drawing.Size(323, 17)
        Me.UsrConColorGatsuNichi.TabIndex = 1
        Me.UsrConColorGatsuNichi.titleText = "・月日"
        '
        'UsrConColorS
        '
        Me.UsrConColorS.color1 = System.Drawing.Color.Blue
        Me.UsrConColorS.color2 = System.Drawing.Color.Fuchsia
        Me.UsrConColorS.color3 = System.Drawing.Color.White
        Me.UsrConColorS.color4 = System.Drawing.Color.Black
        Me.UsrConColorS.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorS.Location = New System.Drawing.Point(3, 84)
        Me.UsrConColorS.Name = "UsrConColorS"
        Me.UsrConColorS.selectedColor = System.Drawing.Color.Blue
        Me.UsrConColorS.selectedIndex = 1
        Me.UsrConColorS.Size = New System.Drawing.Size(323, 17)
        Me.UsrConColorS.TabIndex = 4
        Me.UsrConColorS.titleText = "・天象儀名・製造者名"
        '
        'UsrConColorM
        '
        Me.UsrConColorM.color1 = System.Drawing.Color.LightCyan
        Me.UsrConColorM.color2 = System.Drawing.Color.Fuchsia
        Me.UsrConColorM.color3 = System.Drawing.Color.White
        Me.UsrConColorM.color4 = System.Drawing.Color.Black
        Me.UsrConColorM.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorM.Location = New System.Drawing.Point(3, 66)
        Me.UsrConColorM.Name = "UsrConColorM"
        Me.UsrConColorM.selectedColor = System.Drawing.Color.LightCyan
        Me.UsrConColorM.selectedIndex = 1
        Me.UsrConColorM.Size = New System.Drawing.Size(323, 17)
        Me.UsrConColorM.TabIndex = 2
        Me.UsrConColorM.titleText = "・凡例（恒星・惑星・メシエ天体）"
        '
        'UsrConColorJiFun
        '
        Me.UsrConColorJiFun.color1 = System.Drawing.Color.Blue
        Me.UsrConColorJiFun.color2 = System.Drawing.Color.Fuchsia
        Me.UsrConColorJiFun.color3 = System.Drawing.Color.White
        Me.UsrConColorJiFun.color4 = System.Drawing.Color.Black
        Me.UsrConColorJiFun.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorJiFun.Location = New System.Drawing.Point(3, 12)
        Me.UsrConColorJiFun.Name = "UsrConColorJiFun"
        Me.UsrConColorJiFun.selectedColor = System.Drawing.Color.Blue
        Me.UsrConColorJiFun.selectedIndex = 1
        Me.UsrConColorJiFun.Size = New System.Drawing.Size(323, 17)
        Me.UsrConColorJiFun.TabIndex = 0
        Me.UsrConColorJiFun.titleText = "・時刻"
        '
        'UsrConColorL
        '
        Me.UsrConColorL.color1 = System.Drawing.Color.Blue
        Me.UsrConColorL.color2 = System.Drawing.Color.Fuchsia
        Me.UsrConColorL.color3 = System.Drawing.Color.White
        Me.UsrConColorL.color4 = System.Drawing.Color.Black
        Me.UsrConColorL.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorL.Location = New System.Drawing.Point(3, 102)
        Me.UsrConColorL.Name = "UsrConColorL"
        Me.UsrConColorL.selectedColor = System.Drawing.Color.Blue
        Me.UsrConColorL.selectedIndex = 1
        Me.UsrConColorL.Size = New System.Drawing.Size(323, 17)
        Me.UsrConColorL.TabIndex = 1
        Me.UsrConColorL.titleText = "・観測地・年月・緯度経度"
        '
        'UsrConColorHoui
        '
        Me.UsrConColorHoui.color1 = System.Drawing.Color.Red
        Me.UsrConColorHoui.color2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UsrConColorHoui.color3 = System.Drawing.Color.White
        Me.UsrConColorHoui.color4 = System.Drawing.Color.Black
        Me.UsrConColorHoui.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorHoui.Location = New System.Drawing.Point(3, 48)
        Me.UsrConColorHoui.Name = "UsrConColorHoui"
        Me.UsrConColorHoui.selectedColor = System.Drawing.Color.Red
        Me.UsrConColorHoui.selectedIndex = 1
        Me.UsrConColorHoui.Size = New System.Drawing.Size(323, 17)
        Me.UsrConColorHoui.TabIndex = 0
        Me.UsrConColorHoui.titleText = "・方位"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.UsrConColorNameSun)
        Me.GroupBox14.Controls.Add(Me.UsrConColorFontMessierName)
        Me.GroupBox14.Controls.Add(Me.UsrConColorFontMessierNum)
        Me.GroupBox14.Controls.Add(Me.UsrConColorFontKoseNum)
        Me.GroupBox14.Controls.Add(Me.UsrConColorNameWakuse)
        Me.GroupBox14.Controls.Add(Me.UsrConColorNameMoon)
        Me.GroupBox14.Controls.Add(Me.UsrConColorNameKisetsu)
        Me.GroupBox14.Controls.Add(Me.UsrConColorNameKose)
        Me.GroupBox14.Controls.Add(Me.UsrConColorNameSeiza)
        Me.GroupBox14.Location = New System.Drawing.Point(2, 5)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(332, 184)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "●天球上の文字"
        '
        'UsrConColorNameSun
        '
        Me.UsrConColorNameSun.color1 = System.Drawing.Color.Red
        Me.UsrConColorNameSun.color2 = System.Drawing.Color.Lime
        Me.UsrConColorNameSun.color3 = System.Drawing.Color.White
        Me.UsrConColorNameSun.color4 = System.Drawing.Color.Black
        Me.UsrConColorNameSun.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorNameSun.Location = New System.Drawing.Point(3, 67)
        Me.UsrConColorNameSun.Name = "UsrConColorNameSun"
        Me.UsrConColorNameSun.selectedColor = System.Drawing.Color.Red
        Me.UsrConColorNameSun.selectedIndex = 1
        Me.UsrConColorNameSun.Size = New System.Drawing.Size(328, 17)
        Me.UsrConColorNameSun.TabIndex = 8
        Me.UsrConColorNameSun.titleText = "・太陽の日時"
        '
        'UsrConColorFontMessierName
        '
        Me.UsrConColorFontMessierName.color1 = System.Drawing.Color.DodgerBlue
        Me.UsrConColorFontMessierName.color2 = System.Drawing.Color.Lime
        Me.UsrConColorFontMessierName.color3 = System.Drawing.Color.White
        Me.UsrConColorFontMessierName.color4 = System.Drawing.Color.Black
        Me.UsrConColorFontMessierName.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorFontMessierName.Location = New System.Drawing.Point(3, 159)
        Me.UsrConColorFontMessierName.Name = "UsrConColorFontMessierName"
        Me.UsrConColorFontMessierName.selectedColor = System.Drawing.Color.DodgerBlue
        Me.UsrConColorFontMessierName.selectedIndex = 1
        Me.UsrConColorFontMessierName.Size = New System.Drawing.Size(328, 17)
        Me.UsrConColorFontMessierName.TabIndex = 7
        Me.UsrConColorFontMessierName.titleText = "・星雲星団名（メシエ天体）"
        '
        'UsrConColorFontMessierNum
        '
        Me.UsrConColorFontMessierNum.color1 = System.Drawing.Color.DodgerBlue
        Me.UsrConColorFontMessierNum.color2 = System.Drawing.Color.Lime
        Me.UsrConColorFontMessierNum.color3 = System.Drawing.Color.White
        Me.UsrConColorFontMessierNum.color4 = System.Drawing.Color.Black
        Me.UsrConColorFontMessierNum.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorFontMessierNum.Location = New System.Drawing.Point(3, 141)
        Me.UsrConColorFontMessierNum.Name = "UsrConColorFontMessierNum"
        Me.UsrConColorFontMessierNum.selectedColor = System.Drawing.Color.DodgerBlue
        Me.UsrConColorFontMessierNum.selectedIndex = 1
        Me.UsrConColorFontMessierNum.Size = New System.Drawing.Size(328, 17)
        Me.UsrConColorFontMessierNum.TabIndex = 6
        Me.UsrConColorFontMessierNum.titleText = "・メシエ番号"
        '
        'UsrConColorFontKoseNum
        '
        Me.UsrConColorFontKoseNum.color1 = System.Drawing.Color.Yellow
        Me.UsrConColorFontKoseNum.color2 = System.Drawing.Color.Lime
        Me.UsrConColorFontKoseNum.color3 = System.Drawing.Color.White
        Me.UsrConColorFontKoseNum.color4 = System.Drawing.Color.Black
        Me.UsrConColorFontKoseNum.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorFontKoseNum.Location = New System.Drawing.Point(3, 123)
        Me.UsrConColorFontKoseNum.Name = "UsrConColorFontKoseNum"
        Me.UsrConColorFontKoseNum.selectedColor = System.Drawing.Color.Yellow
        Me.UsrConColorFontKoseNum.selectedIndex = 1
        Me.UsrConColorFontKoseNum.Size = New System.Drawing.Size(328, 17)
        Me.UsrConColorFontKoseNum.TabIndex = 5
        Me.UsrConColorFontKoseNum.titleText = "・恒星番号（HR番号）"
        '
        'UsrConColorNameWakuse
        '
        Me.UsrConColorNameWakuse.color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UsrConColorNameWakuse.color2 = System.Drawing.Color.Lime
        Me.UsrConColorNameWakuse.color3 = System.Drawing.Color.White
        Me.UsrConColorNameWakuse.color4 = System.Drawing.Color.Black
        Me.UsrConColorNameWakuse.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorNameWakuse.Location = New System.Drawing.Point(3, 105)
        Me.UsrConColorNameWakuse.Name = "UsrConColorNameWakuse"
        Me.UsrConColorNameWakuse.selectedColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UsrConColorNameWakuse.selectedIndex = 1
        Me.UsrConColorNameWakuse.Size = New System.Drawing.Size(328, 17)
        Me.UsrConColorNameWakuse.TabIndex = 4
        Me.UsrConColorNameWakuse.titleText = "・惑星名・惑星の月日"
        '
        'UsrConColorNameMoon
        '
        Me.UsrConColorNameMoon.color1 = System.Drawing.Color.Yellow
        Me.UsrConColorNameMoon.color2 = System.Drawing.Color.Lime
        Me.UsrConColorNameMoon.color3 = System.Drawing.Color.White
        Me.UsrConColorNameMoon.color4 = System.Drawing.Color.Black
        Me.UsrConColorNameMoon.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorNameMoon.Location = New System.Drawing.Point(3, 87)
        Me.UsrConColorNameMoon.Name = "UsrConColorNameMoon"
        Me.UsrConColorNameMoon.selectedColor = System.Drawing.Color.Yellow
        Me.UsrConColorNameMoon.selectedIndex = 1
        Me.UsrConColorNameMoon.Size = New System.Drawing.Size(328, 17)
        Me.UsrConColorNameMoon.TabIndex = 3
        Me.UsrConColorNameMoon.titleText = "・月齢・月の日時"
        '
        'UsrConColorNameKisetsu
        '
        Me.UsrConColorNameKisetsu.color1 = System.Drawing.Color.Red
        Me.UsrConColorNameKisetsu.color2 = System.Drawing.Color.Lime
        Me.UsrConColorNameKisetsu.color3 = System.Drawing.Color.White
        Me.UsrConColorNameKisetsu.color4 = System.Drawing.Color.Black
        Me.UsrConColorNameKisetsu.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorNameKisetsu.Location = New System.Drawing.Point(3, 48)
        Me.UsrConColorNameKisetsu.Name = "UsrConColorNameKisetsu"
        Me.UsrConColorNameKisetsu.selectedColor = System.Drawing.Color.Red
        Me.UsrConColorNameKisetsu.selectedIndex = 1
        Me.UsrConColorNameKisetsu.Size = New System.Drawing.Size(328, 17)
        Me.UsrConColorNameKisetsu.TabIndex = 2
        Me.UsrConColorNameKisetsu.titleText = "・季節線の名前"
        '
        'UsrConColorNameKose
        '
        Me.UsrConColorNameKose.color1 = System.Drawing.Color.Cyan
        Me.UsrConColorNameKose.color2 = System.Drawing.Color.Fuchsia
        Me.UsrConColorNameKose.color3 = System.Drawing.Color.White
        Me.UsrConColorNameKose.color4 = System.Drawing.Color.Black
        Me.UsrConColorNameKose.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorNameKose.Location = New System.Drawing.Point(3, 30)
        Me.UsrConColorNameKose.Name = "UsrConColorNameKose"
        Me.UsrConColorNameKose.selectedColor = System.Drawing.Color.Cyan
        Me.UsrConColorNameKose.selectedIndex = 1
        Me.UsrConColorNameKose.Size = New System.Drawing.Size(328, 17)
        Me.UsrConColorNameKose.TabIndex = 1
        Me.UsrConColorNameKose.titleText = "・恒星名"
        '
        'UsrConColorNameSeiza
        '
        Me.UsrConColorNameSeiza.color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.UsrConColorNameSeiza.color2 = System.Drawing.Color.Cyan
        Me.UsrConColorNameSeiza.color3 = System.Drawing.Color.White
        Me.UsrConColorNameSeiza.color4 = System.Drawing.Color.Black
        Me.UsrConColorNameSeiza.color5 = System.Drawing.Color.Gainsboro
        Me.UsrConColorNameSeiza.Location = New System.Drawing.Point(3, 11)
        Me.UsrConColorNameSeiza.Name = "UsrConColorNameSeiza"
        Me.UsrConColorNameSeiza.selectedColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.UsrConColorNameSeiza.selectedIndex = 1
        Me.UsrConColorNameSeiza.Size = New System.Drawing.Size(328, 23)
        Me.UsrConColorNameSeiza.TabIndex = 0
        Me.UsrConColorNameSeiza.titleText = "・星座名"
        '
        'TabPageText
        '
        Me.TabPageText.BackColor = System.Drawing.Color.Transparent
        Me.TabPageText.Controls.Add(Me.GroupBox18)
        Me.TabPageText.Controls.Add(Me.GroupBox7)
        Me.TabPageText.Controls.Add(Me.GroupBox6)
        Me.TabPageText.Location = New System.Drawing.Point(4, 40)
        Me.TabPageText.Name = "TabPageText"
        Me.TabPageText.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageText.Size = New System.Drawing.Size(340, 526)
        Me.TabPageText.TabIndex = 2
        Me.TabPageText.Text = "文字サイズ・フォント"
        Me.TabPageText.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.NumericUpDownSizeFun)
        Me.GroupBox18.Controls.Add(Me.ComboBoxFontFun)
        Me.GroupBox18.Controls.Add(Me.Label25)
        Me.GroupBox18.Controls.Add(Me.NumericUpDownSizeNichi)
        Me.GroupBox18.Controls.Add(Me.NumericUpDownSizeGatsu)
        Me.GroupBox18.Controls.Add(Me.NumericUpDownSizeJi)
        Me.GroupBox18.Controls.Add(Me.ComboBoxFontNichi)
        Me.GroupBox18.Controls.Add(Me.ComboBoxFontGatsu)
        Me.GroupBox18.Controls.Add(Me.ComboBoxFontJi)
        Me.GroupBox18.Controls.Add(Me.Label28)
        Me.GroupBox18.Controls.Add(Me.Label29)
        Me.GroupBox18.Controls.Add(Me.Label30)
        Me.GroupBox18.Location = New System.Drawing.Point(2, 400)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(332, 106)
        Me.GroupBox18.TabIndex = 21
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "◎目盛環"
        '
        'NumericUpDownSizeFun
        '
        Me.NumericUpDownSizeFun.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeFun.Location = New System.Drawing.Point(165, 35)
        Me.NumericUpDownSizeFun.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownSizeFun.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSizeFun.Name = "NumericUpDownSizeFun"
        Me.NumericUpDownSizeFun.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeFun.TabIndex = 25
        Me.NumericUpDownSizeFun.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeFun.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'ComboBoxFontFun
        '
        Me.ComboBoxFontFun.FormattingEnabled = True
        Me.ComboBoxFontFun.Location = New System.Drawing.Point(206, 35)
        Me.ComboBoxFontFun.Name = "ComboBoxFontFun"
        Me.ComboBoxFontFun.Size = New System.Drawing.Size(122, 20)
        Me.ComboBoxFontFun.TabIndex = 24
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 38)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(23, 12)
        Me.Label25.TabIndex = 23
        Me.Label25.Text = "・分"
        '
        'NumericUpDownSizeNichi
        '
        Me.NumericUpDownSizeNichi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeNichi.Location = New System.Drawing.Point(165, 79)
        Me.NumericUpDownSizeNichi.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownSizeNichi.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSizeNichi.Name = "NumericUpDownSizeNichi"
        Me.NumericUpDownSizeNichi.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeNichi.TabIndex = 22
        Me.NumericUpDownSizeNichi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeNichi.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'NumericUpDownSizeGatsu
        '
        Me.NumericUpDownSizeGatsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeGatsu.Location = New System.Drawing.Point(165, 57)
        Me.NumericUpDownSizeGatsu.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownSizeGatsu.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSizeGatsu.Name = "NumericUpDownSizeGatsu"
        Me.NumericUpDownSizeGatsu.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeGatsu.TabIndex = 21
        Me.NumericUpDownSizeGatsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeGatsu.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'NumericUpDownSizeJi
        '
        Me.NumericUpDownSizeJi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeJi.Location = New System.Drawing.Point(165, 13)
        Me.NumericUpDownSizeJi.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownSizeJi.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSizeJi.Name = "NumericUpDownSizeJi"
        Me.NumericUpDownSizeJi.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeJi.TabIndex = 20
        Me.NumericUpDownSizeJi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeJi.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'ComboBoxFontNichi
        '
        Me.ComboBoxFontNichi.FormattingEnabled = True
        Me.ComboBoxFontNichi.Location = New System.Drawing.Point(206, 79)
        Me.ComboBoxFontNichi.Name = "ComboBoxFontNichi"
        Me.ComboBoxFontNichi.Size = New System.Drawing.Size(122, 20)
        Me.ComboBoxFontNichi.TabIndex = 17
        '
        'ComboBoxFontGatsu
        '
        Me.ComboBoxFontGatsu.FormattingEnabled = True
        Me.ComboBoxFontGatsu.Location = New System.Drawing.Point(206, 57)
        Me.ComboBoxFontGatsu.Name = "ComboBoxFontGatsu"
        Me.ComboBoxFontGatsu.Size = New System.Drawing.Size(122, 20)
        Me.ComboBoxFontGatsu.TabIndex = 16
        '
        'ComboBoxFontJi
        '
        Me.ComboBoxFontJi.FormattingEnabled = True
        Me.ComboBoxFontJi.Location = New System.Drawing.Point(206, 13)
        Me.ComboBoxFontJi.Name = "ComboBoxFontJi"
        Me.ComboBoxFontJi.Size = New System.Drawing.Size(122, 20)
        Me.ComboBoxFontJi.TabIndex = 15
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 58)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(23, 12)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "・月"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(3, 16)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(23, 12)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "・時"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(3, 80)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(23, 12)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "・日"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.NumericUpDownSizeMaker)
        Me.GroupBox7.Controls.Add(Me.ComboBoxFontMaker)
        Me.GroupBox7.Controls.Add(Me.Label66)
        Me.GroupBox7.Controls.Add(Me.ComboBoxFontLegend)
        Me.GroupBox7.Controls.Add(Me.NumericUpDownSizeLegend)
        Me.GroupBox7.Controls.Add(Me.Label65)
        Me.GroupBox7.Controls.Add(Me.NumericUpDownSizeYearMonth)
        Me.GroupBox7.Controls.Add(Me.ComboBoxFontYearMonth)
        Me.GroupBox7.Controls.Add(Me.Label64)
        Me.GroupBox7.Controls.Add(Me.NumericUpDownSizeLocation)
        Me.GroupBox7.Controls.Add(Me.ComboBoxFontLocation)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.ComboBoxFontLatLong)
        Me.GroupBox7.Controls.Add(Me.NumericUpDownSizeLatLong)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Controls.Add(Me.NumericUpDownSizeMyName)
        Me.GroupBox7.Controls.Add(Me.NumericUpDownSizeHoui)
        Me.GroupBox7.Controls.Add(Me.ComboBoxFontMyName)
        Me.GroupBox7.Controls.Add(Me.ComboBoxFontHoui)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Location = New System.Drawing.Point(2, 224)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(332, 172)
        Me.GroupBox7.TabIndex = 19
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "▲架台"
        '
        'NumericUpDownSizeMaker
        '
        Me.NumericUpDownSizeMaker.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeMaker.Location = New System.Drawing.Point(164, 145)
        Me.NumericUpDownSizeMaker.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeMaker.Name = "NumericUpDownSizeMaker"
        Me.NumericUpDownSizeMaker.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeMaker.TabIndex = 38
        Me.NumericUpDownSizeMaker.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeMaker.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'ComboBoxFontMaker
        '
        Me.ComboBoxFontMaker.FormattingEnabled = True
        Me.ComboBoxFontMaker.Location = New System.Drawing.Point(205, 145)
        Me.ComboBoxFontMaker.Name = "ComboBoxFontMaker"
        Me.ComboBoxFontMaker.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontMaker.TabIndex = 37
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(3, 148)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(59, 12)
        Me.Label66.TabIndex = 36
        Me.Label66.Text = "・製造者名"
        '
        'ComboBoxFontLegend
        '
        Me.ComboBoxFontLegend.FormattingEnabled = True
        Me.ComboBoxFontLegend.Location = New System.Drawing.Point(205, 101)
        Me.ComboBoxFontLegend.Name = "ComboBoxFontLegend"
        Me.ComboBoxFontLegend.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontLegend.TabIndex = 35
        '
        'NumericUpDownSizeLegend
        '
        Me.NumericUpDownSizeLegend.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeLegend.Location = New System.Drawing.Point(164, 101)
        Me.NumericUpDownSizeLegend.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeLegend.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeLegend.Name = "NumericUpDownSizeLegend"
        Me.NumericUpDownSizeLegend.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeLegend.TabIndex = 34
        Me.NumericUpDownSizeLegend.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeLegend.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(3, 104)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(158, 12)
        Me.Label65.TabIndex = 33
        Me.Label65.Text = "・凡例（恒星・惑星・メシエ天体）"
        '
        'NumericUpDownSizeYearMonth
        '
        Me.NumericUpDownSizeYearMonth.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeYearMonth.Location = New System.Drawing.Point(164, 57)
        Me.NumericUpDownSizeYearMonth.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeYearMonth.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeYearMonth.Name = "NumericUpDownSizeYearMonth"
        Me.NumericUpDownSizeYearMonth.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeYearMonth.TabIndex = 32
        Me.NumericUpDownSizeYearMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeYearMonth.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'ComboBoxFontYearMonth
        '
        Me.ComboBoxFontYearMonth.FormattingEnabled = True
        Me.ComboBoxFontYearMonth.Location = New System.Drawing.Point(205, 57)
        Me.ComboBoxFontYearMonth.Name = "ComboBoxFontYearMonth"
        Me.ComboBoxFontYearMonth.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontYearMonth.TabIndex = 31
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(3, 60)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(35, 12)
        Me.Label64.TabIndex = 30
        Me.Label64.Text = "・年月"
        '
        'NumericUpDownSizeLocation
        '
        Me.NumericUpDownSizeLocation.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeLocation.Location = New System.Drawing.Point(164, 35)
        Me.NumericUpDownSizeLocation.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeLocation.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeLocation.Name = "NumericUpDownSizeLocation"
        Me.NumericUpDownSizeLocation.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeLocation.TabIndex = 29
        Me.NumericUpDownSizeLocation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeLocation.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'ComboBoxFontLocation
        '
        Me.ComboBoxFontLocation.FormattingEnabled = True
        Me.ComboBoxFontLocation.Location = New System.Drawing.Point(205, 35)
        Me.ComboBoxFontLocation.Name = "ComboBoxFontLocation"
        Me.ComboBoxFontLocation.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontLocation.TabIndex = 28
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 38)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(161, 12)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "・観測地（都道府県・市町村名）"
        '
        'ComboBoxFontLatLong
        '
        Me.ComboBoxFontLatLong.FormattingEnabled = True
        Me.ComboBoxFontLatLong.Location = New System.Drawing.Point(205, 79)
        Me.ComboBoxFontLatLong.Name = "ComboBoxFontLatLong"
        Me.ComboBoxFontLatLong.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontLatLong.TabIndex = 26
        '
        'NumericUpDownSizeLatLong
        '
        Me.NumericUpDownSizeLatLong.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeLatLong.Location = New System.Drawing.Point(164, 79)
        Me.NumericUpDownSizeLatLong.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeLatLong.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeLatLong.Name = "NumericUpDownSizeLatLong"
        Me.NumericUpDownSizeLatLong.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeLatLong.TabIndex = 25
        Me.NumericUpDownSizeLatLong.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeLatLong.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 12)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "・緯度・経度線"
        '
        'NumericUpDownSizeMyName
        '
        Me.NumericUpDownSizeMyName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeMyName.Location = New System.Drawing.Point(164, 123)
        Me.NumericUpDownSizeMyName.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeMyName.Name = "NumericUpDownSizeMyName"
        Me.NumericUpDownSizeMyName.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeMyName.TabIndex = 21
        Me.NumericUpDownSizeMyName.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeMyName.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'NumericUpDownSizeHoui
        '
        Me.NumericUpDownSizeHoui.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeHoui.Location = New System.Drawing.Point(164, 13)
        Me.NumericUpDownSizeHoui.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownSizeHoui.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeHoui.Name = "NumericUpDownSizeHoui"
        Me.NumericUpDownSizeHoui.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeHoui.TabIndex = 20
        Me.NumericUpDownSizeHoui.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeHoui.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'ComboBoxFontMyName
        '
        Me.ComboBoxFontMyName.FormattingEnabled = True
        Me.ComboBoxFontMyName.Location = New System.Drawing.Point(205, 123)
        Me.ComboBoxFontMyName.Name = "ComboBoxFontMyName"
        Me.ComboBoxFontMyName.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontMyName.TabIndex = 16
        '
        'ComboBoxFontHoui
        '
        Me.ComboBoxFontHoui.FormattingEnabled = True
        Me.ComboBoxFontHoui.Location = New System.Drawing.Point(205, 13)
        Me.ComboBoxFontHoui.Name = "ComboBoxFontHoui"
        Me.ComboBoxFontHoui.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontHoui.TabIndex = 15
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 126)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 12)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "・天象儀名"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 12)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "・方位"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeSun)
        Me.GroupBox6.Controls.Add(Me.Label58)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontSun)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeWakuse)
        Me.GroupBox6.Controls.Add(Me.Label57)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontWakuse)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeMessierName)
        Me.GroupBox6.Controls.Add(Me.Label52)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontMessierName)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeKoseNum)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontKoseNum)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeMessierNum)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontMessierNum)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeMoon)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontMoon)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeKisetsu)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeKose)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeSeiza)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontSeiza)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontKose)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontKisetsu)
        Me.GroupBox6.Location = New System.Drawing.Point(2, 5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(332, 216)
        Me.GroupBox6.TabIndex = 18
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "●天球"
        '
        'NumericUpDownSizeSun
        '
        Me.NumericUpDownSizeSun.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeSun.Location = New System.Drawing.Point(164, 80)
        Me.NumericUpDownSizeSun.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeSun.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeSun.Name = "NumericUpDownSizeSun"
        Me.NumericUpDownSizeSun.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeSun.TabIndex = 40
        Me.NumericUpDownSizeSun.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeSun.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(3, 83)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(69, 12)
        Me.Label58.TabIndex = 39
        Me.Label58.Text = "・太陽の月日"
        '
        'ComboBoxFontSun
        '
        Me.ComboBoxFontSun.FormattingEnabled = True
        Me.ComboBoxFontSun.Location = New System.Drawing.Point(205, 80)
        Me.ComboBoxFontSun.Name = "ComboBoxFontSun"
        Me.ComboBoxFontSun.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontSun.TabIndex = 38
        '
        'NumericUpDownSizeWakuse
        '
        Me.NumericUpDownSizeWakuse.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeWakuse.Location = New System.Drawing.Point(164, 124)
        Me.NumericUpDownSizeWakuse.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeWakuse.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeWakuse.Name = "NumericUpDownSizeWakuse"
        Me.NumericUpDownSizeWakuse.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeWakuse.TabIndex = 37
        Me.NumericUpDownSizeWakuse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeWakuse.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(3, 127)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(123, 12)
        Me.Label57.TabIndex = 36
        Me.Label57.Text = "・惑星名・惑星の月日等"
        '
        'ComboBoxFontWakuse
        '
        Me.ComboBoxFontWakuse.FormattingEnabled = True
        Me.ComboBoxFontWakuse.Location = New System.Drawing.Point(205, 124)
        Me.ComboBoxFontWakuse.Name = "ComboBoxFontWakuse"
        Me.ComboBoxFontWakuse.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontWakuse.TabIndex = 35
        '
        'NumericUpDownSizeMessierName
        '
        Me.NumericUpDownSizeMessierName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeMessierName.Location = New System.Drawing.Point(164, 168)
        Me.NumericUpDownSizeMessierName.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeMessierName.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeMessierName.Name = "NumericUpDownSizeMessierName"
        Me.NumericUpDownSizeMessierName.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeMessierName.TabIndex = 34
        Me.NumericUpDownSizeMessierName.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeMessierName.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(3, 171)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(140, 12)
        Me.Label52.TabIndex = 33
        Me.Label52.Text = "・星雲・星団名（メシエ天体）"
        '
        'ComboBoxFontMessierName
        '
        Me.ComboBoxFontMessierName.FormattingEnabled = True
        Me.ComboBoxFontMessierName.Location = New System.Drawing.Point(205, 168)
        Me.ComboBoxFontMessierName.Name = "ComboBoxFontMessierName"
        Me.ComboBoxFontMessierName.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontMessierName.TabIndex = 32
        '
        'NumericUpDownSizeKoseNum
        '
        Me.NumericUpDownSizeKoseNum.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeKoseNum.Location = New System.Drawing.Point(164, 190)
        Me.NumericUpDownSizeKoseNum.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeKoseNum.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeKoseNum.Name = "NumericUpDownSizeKoseNum"
        Me.NumericUpDownSizeKoseNum.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeKoseNum.TabIndex = 31
        Me.NumericUpDownSizeKoseNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeKoseNum.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 193)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(111, 12)
        Me.Label27.TabIndex = 30
        Me.Label27.Text = "・恒星番号（HR番号）"
        '
        'ComboBoxFontKoseNum
        '
        Me.ComboBoxFontKoseNum.FormattingEnabled = True
        Me.ComboBoxFontKoseNum.Location = New System.Drawing.Point(205, 190)
        Me.ComboBoxFontKoseNum.Name = "ComboBoxFontKoseNum"
        Me.ComboBoxFontKoseNum.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontKoseNum.TabIndex = 29
        '
        'NumericUpDownSizeMessierNum
        '
        Me.NumericUpDownSizeMessierNum.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeMessierNum.Location = New System.Drawing.Point(164, 146)
        Me.NumericUpDownSizeMessierNum.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeMessierNum.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeMessierNum.Name = "NumericUpDownSizeMessierNum"
        Me.NumericUpDownSizeMessierNum.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeMessierNum.TabIndex = 28
        Me.NumericUpDownSizeMessierNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeMessierNum.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 149)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 12)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "・メシエ番号"
        '
        'ComboBoxFontMessierNum
        '
        Me.ComboBoxFontMessierNum.FormattingEnabled = True
        Me.ComboBoxFontMessierNum.Location = New System.Drawing.Point(205, 146)
        Me.ComboBoxFontMessierNum.Name = "ComboBoxFontMessierNum"
        Me.ComboBoxFontMessierNum.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontMessierNum.TabIndex = 26
        '
        'NumericUpDownSizeMoon
        '
        Me.NumericUpDownSizeMoon.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeMoon.Location = New System.Drawing.Point(164, 102)
        Me.NumericUpDownSizeMoon.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeMoon.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeMoon.Name = "NumericUpDownSizeMoon"
        Me.NumericUpDownSizeMoon.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeMoon.TabIndex = 25
        Me.NumericUpDownSizeMoon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeMoon.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 105)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(87, 12)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "・月齢・月の月日"
        '
        'ComboBoxFontMoon
        '
        Me.ComboBoxFontMoon.FormattingEnabled = True
        Me.ComboBoxFontMoon.Location = New System.Drawing.Point(205, 102)
        Me.ComboBoxFontMoon.Name = "ComboBoxFontMoon"
        Me.ComboBoxFontMoon.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontMoon.TabIndex = 21
        '
        'NumericUpDownSizeKisetsu
        '
        Me.NumericUpDownSizeKisetsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeKisetsu.Location = New System.Drawing.Point(164, 58)
        Me.NumericUpDownSizeKisetsu.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeKisetsu.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeKisetsu.Name = "NumericUpDownSizeKisetsu"
        Me.NumericUpDownSizeKisetsu.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeKisetsu.TabIndex = 20
        Me.NumericUpDownSizeKisetsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeKisetsu.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'NumericUpDownSizeKose
        '
        Me.NumericUpDownSizeKose.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeKose.Location = New System.Drawing.Point(164, 36)
        Me.NumericUpDownSizeKose.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeKose.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeKose.Name = "NumericUpDownSizeKose"
        Me.NumericUpDownSizeKose.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeKose.TabIndex = 19
        Me.NumericUpDownSizeKose.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeKose.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'NumericUpDownSizeSeiza
        '
        Me.NumericUpDownSizeSeiza.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeSeiza.Location = New System.Drawing.Point(164, 14)
        Me.NumericUpDownSizeSeiza.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeSeiza.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeSeiza.Name = "NumericUpDownSizeSeiza"
        Me.NumericUpDownSizeSeiza.Size = New System.Drawing.Size(39, 20)
        Me.NumericUpDownSizeSeiza.TabIndex = 18
        Me.NumericUpDownSizeSeiza.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeSeiza.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 12)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "・星座名"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 61)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 12)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "・季節線の名前"
        '
        'ComboBoxFontSeiza
        '
        Me.ComboBoxFontSeiza.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBoxFontSeiza.FormattingEnabled = True
        Me.ComboBoxFontSeiza.Location = New System.Drawing.Point(205, 14)
        Me.ComboBoxFontSeiza.Name = "ComboBoxFontSeiza"
        Me.ComboBoxFontSeiza.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontSeiza.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 12)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "・恒星名"
        '
        'ComboBoxFontKose
        '
        Me.ComboBoxFontKose.FormattingEnabled = True
        Me.ComboBoxFontKose.Location = New System.Drawing.Point(205, 36)
        Me.ComboBoxFontKose.Name = "ComboBoxFontKose"
        Me.ComboBoxFontKose.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontKose.TabIndex = 11
        '
        'ComboBoxFontKisetsu
        '
        Me.ComboBoxFontKisetsu.FormattingEnabled = True
        Me.ComboBoxFontKisetsu.Location = New System.Drawing.Point(205, 58)
        Me.ComboBoxFontKisetsu.Name = "ComboBoxFontKisetsu"
        Me.ComboBoxFontKisetsu.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontKisetsu.TabIndex = 13
        '
        'TabPageLine
        '
        Me.TabPageLine.Controls.Add(Me.Label63)
        Me.TabPageLine.Controls.Add(Me.PictureBox3)
        Me.TabPageLine.Controls.Add(Me.GroupBox20)
        Me.TabPageLine.Controls.Add(Me.GroupBox9)
        Me.TabPageLine.Location = New System.Drawing.Point(4, 40)
        Me.TabPageLine.Name = "TabPageLine"
        Me.TabPageLine.Size = New System.Drawing.Size(340, 526)
        Me.TabPageLine.TabIndex = 6
        Me.TabPageLine.Text = "線の太さ・線種"
        Me.TabPageLine.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(131, 510)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(87, 12)
        Me.Label63.TabIndex = 24
        Me.Label63.Text = "（天球の展開図）"
    End Sub
End Class
