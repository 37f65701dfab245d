Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeLineTabMenusAndSheets()
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.tenshogi.My.Resources.Resources.天球１
        Me.PictureBox3.Location = New System.Drawing.Point(54, 277)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(240, 228)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 23
        Me.PictureBox3.TabStop = False
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.ComboBoxStyleMemori)
        Me.GroupBox20.Controls.Add(Me.NumericUpDownWidthMemori)
        Me.GroupBox20.Controls.Add(Me.NumericUpDownWidthChihei)
        Me.GroupBox20.Controls.Add(Me.Label3)
        Me.GroupBox20.Controls.Add(Me.Label48)
        Me.GroupBox20.Controls.Add(Me.ComboBoxStyleChihei)
        Me.GroupBox20.Controls.Add(Me.NumericUpDownWidthLineKadai)
        Me.GroupBox20.Controls.Add(Me.Label2)
        Me.GroupBox20.Controls.Add(Me.ComboBoxStyleKadai)
        Me.GroupBox20.Location = New System.Drawing.Point(2, 185)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(335, 86)
        Me.GroupBox20.TabIndex = 22
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "▲架台◎目盛環の線（太さ・線種）"
        '
        'ComboBoxStyleMemori
        '
        Me.ComboBoxStyleMemori.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStyleMemori.FormattingEnabled = True
        Me.ComboBoxStyleMemori.Location = New System.Drawing.Point(218, 58)
        Me.ComboBoxStyleMemori.Name = "ComboBoxStyleMemori"
        Me.ComboBoxStyleMemori.Size = New System.Drawing.Size(108, 20)
        Me.ComboBoxStyleMemori.TabIndex = 8
        '
        'NumericUpDownWidthMemori
        '
        Me.NumericUpDownWidthMemori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthMemori.Location = New System.Drawing.Point(170, 58)
        Me.NumericUpDownWidthMemori.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthMemori.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthMemori.Name = "NumericUpDownWidthMemori"
        Me.NumericUpDownWidthMemori.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthMemori.TabIndex = 7
        Me.NumericUpDownWidthMemori.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthMemori.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDownWidthChihei
        '
        Me.NumericUpDownWidthChihei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthChihei.Location = New System.Drawing.Point(170, 36)
        Me.NumericUpDownWidthChihei.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthChihei.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthChihei.Name = "NumericUpDownWidthChihei"
        Me.NumericUpDownWidthChihei.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthChihei.TabIndex = 4
        Me.NumericUpDownWidthChihei.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthChihei.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "・地平線"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(6, 61)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(143, 12)
        Me.Label48.TabIndex = 6
        Me.Label48.Text = "・目盛り線（日付・時刻）"
        '
        'ComboBoxStyleChihei
        '
        Me.ComboBoxStyleChihei.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStyleChihei.FormattingEnabled = True
        Me.ComboBoxStyleChihei.Location = New System.Drawing.Point(218, 36)
        Me.ComboBoxStyleChihei.Name = "ComboBoxStyleChihei"
        Me.ComboBoxStyleChihei.Size = New System.Drawing.Size(108, 20)
        Me.ComboBoxStyleChihei.TabIndex = 5
        '
        'NumericUpDownWidthLineKadai
        '
        Me.NumericUpDownWidthLineKadai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthLineKadai.Location = New System.Drawing.Point(170, 14)
        Me.NumericUpDownWidthLineKadai.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthLineKadai.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthLineKadai.Name = "NumericUpDownWidthLineKadai"
        Me.NumericUpDownWidthLineKadai.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthLineKadai.TabIndex = 1
        Me.NumericUpDownWidthLineKadai.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthLineKadai.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "・架台（展開図の線）"
        '
        'ComboBoxStyleKadai
        '
        Me.ComboBoxStyleKadai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStyleKadai.FormattingEnabled = True
        Me.ComboBoxStyleKadai.Location = New System.Drawing.Point(218, 14)
        Me.ComboBoxStyleKadai.Name = "ComboBoxStyleKadai"
        Me.ComboBoxStyleKadai.Size = New System.Drawing.Size(108, 20)
        Me.ComboBoxStyleKadai.TabIndex = 2
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.NumericUpDownWidthLineKose)
        Me.GroupBox9.Controls.Add(Me.Label51)
        Me.GroupBox9.Controls.Add(Me.ComboBoxStyleKose)
        Me.GroupBox9.Controls.Add(Me.ComboBoxStyleTenkyu)
        Me.GroupBox9.Controls.Add(Me.NumericUpDownWidthLineTenkyu)
        Me.GroupBox9.Controls.Add(Me.ComboBoxStyleSekkeiSekii)
        Me.GroupBox9.Controls.Add(Me.NumericUpDownWidthSekkeiSekii)
        Me.GroupBox9.Controls.Add(Me.Label44)
        Me.GroupBox9.Controls.Add(Me.Label24)
        Me.GroupBox9.Controls.Add(Me.ComboBoxStyleSekido)
        Me.GroupBox9.Controls.Add(Me.NumericUpDownWidthSekido)
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.Controls.Add(Me.ComboBoxStyleKodo)
        Me.GroupBox9.Controls.Add(Me.NumericUpDownWidthKodo)
        Me.GroupBox9.Controls.Add(Me.Label8)
        Me.GroupBox9.Controls.Add(Me.NumericUpDownWidthKisetsu)
        Me.GroupBox9.Controls.Add(Me.NumericUpDownWidthSeiza)
        Me.GroupBox9.Controls.Add(Me.ComboBoxStyleKisetsu)
        Me.GroupBox9.Controls.Add(Me.Label18)
        Me.GroupBox9.Controls.Add(Me.Label16)
        Me.GroupBox9.Controls.Add(Me.ComboBoxStyleSeiza)
        Me.GroupBox9.Location = New System.Drawing.Point(2, 5)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(335, 174)
        Me.GroupBox9.TabIndex = 21
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "●天球上の線（太さ・線種）"
        '
        'NumericUpDownWidthLineKose
        '
        Me.NumericUpDownWidthLineKose.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthLineKose.Location = New System.Drawing.Point(170, 36)
        Me.NumericUpDownWidthLineKose.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthLineKose.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthLineKose.Name = "NumericUpDownWidthLineKose"
        Me.NumericUpDownWidthLineKose.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthLineKose.TabIndex = 4
        Me.NumericUpDownWidthLineKose.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthLineKose.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(6, 39)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(83, 12)
        Me.Label51.TabIndex = 3
        Me.Label51.Text = "・恒星の輪郭線"
        '
        'ComboBoxStyleKose
        '
        Me.ComboBoxStyleKose.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStyleKose.FormattingEnabled = True
        Me.ComboBoxStyleKose.Location = New System.Drawing.Point(218, 36)
        Me.ComboBoxStyleKose.Name = "ComboBoxStyleKose"
        Me.ComboBoxStyleKose.Size = New System.Drawing.Size(108, 20)
        Me.ComboBoxStyleKose.TabIndex = 5
        '
        'ComboBoxStyleTenkyu
        '
        Me.ComboBoxStyleTenkyu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStyleTenkyu.FormattingEnabled = True
        Me.ComboBoxStyleTenkyu.Location = New System.Drawing.Point(218, 14)
        Me.ComboBoxStyleTenkyu.Name = "ComboBoxStyleTenkyu"
        Me.ComboBoxStyleTenkyu.Size = New System.Drawing.Size(108, 20)
        Me.ComboBoxStyleTenkyu.TabIndex = 2
        '
        'NumericUpDownWidthLineTenkyu
        '
        Me.NumericUpDownWidthLineTenkyu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthLineTenkyu.Location = New System.Drawing.Point(170, 14)
        Me.NumericUpDownWidthLineTenkyu.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthLineTenkyu.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthLineTenkyu.Name = "NumericUpDownWidthLineTenkyu"
        Me.NumericUpDownWidthLineTenkyu.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthLineTenkyu.TabIndex = 1
        Me.NumericUpDownWidthLineTenkyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthLineTenkyu.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ComboBoxStyleSekkeiSekii
        '
        Me.ComboBoxStyleSekkeiSekii.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStyleSekkeiSekii.FormattingEnabled = True
        Me.ComboBoxStyleSekkeiSekii.Location = New System.Drawing.Point(218, 146)
        Me.ComboBoxStyleSekkeiSekii.Name = "ComboBoxStyleSekkeiSekii"
        Me.ComboBoxStyleSekkeiSekii.Size = New System.Drawing.Size(108, 20)
        Me.ComboBoxStyleSekkeiSekii.TabIndex = 20
        '
        'NumericUpDownWidthSekkeiSekii
        '
        Me.NumericUpDownWidthSekkeiSekii.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthSekkeiSekii.Location = New System.Drawing.Point(170, 146)
        Me.NumericUpDownWidthSekkeiSekii.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthSekkeiSekii.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthSekkeiSekii.Name = "NumericUpDownWidthSekkeiSekii"
        Me.NumericUpDownWidthSekkeiSekii.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthSekkeiSekii.TabIndex = 19
        Me.NumericUpDownWidthSekkeiSekii.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthSekkeiSekii.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(6, 149)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(83, 12)
        Me.Label44.TabIndex = 18
        Me.Label44.Text = "・赤経・赤緯線"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 105)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(59, 12)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "・天の赤道"
        '
        'ComboBoxStyleSekido
        '
        Me.ComboBoxStyleSekido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStyleSekido.FormattingEnabled = True
        Me.ComboBoxStyleSekido.Location = New System.Drawing.Point(218, 102)
        Me.ComboBoxStyleSekido.Name = "ComboBoxStyleSekido"
        Me.ComboBoxStyleSekido.Size = New System.Drawing.Size(108, 20)
        Me.ComboBoxStyleSekido.TabIndex = 14
        '
        'NumericUpDownWidthSekido
        '
        Me.NumericUpDownWidthSekido.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthSekido.Location = New System.Drawing.Point(170, 102)
        Me.NumericUpDownWidthSekido.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthSekido.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthSekido.Name = "NumericUpDownWidthSekido"
        Me.NumericUpDownWidthSekido.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthSekido.TabIndex = 13
        Me.NumericUpDownWidthSekido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthSekido.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 127)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 12)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "・黄道"
        '
        'ComboBoxStyleKodo
        '
        Me.ComboBoxStyleKodo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStyleKodo.FormattingEnabled = True
        Me.ComboBoxStyleKodo.Location = New System.Drawing.Point(218, 124)
        Me.ComboBoxStyleKodo.Name = "ComboBoxStyleKodo"
        Me.ComboBoxStyleKodo.Size = New System.Drawing.Size(108, 20)
        Me.ComboBoxStyleKodo.TabIndex = 17
        '
        'NumericUpDownWidthKodo
        '
        Me.NumericUpDownWidthKodo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthKodo.Location = New System.Drawing.Point(170, 124)
        Me.NumericUpDownWidthKodo.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthKodo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthKodo.Name = "NumericUpDownWidthKodo"
        Me.NumericUpDownWidthKodo.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthKodo.TabIndex = 16
        Me.NumericUpDownWidthKodo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthKodo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 83)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 12)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "・季節線"
        '
        'NumericUpDownWidthKisetsu
        '
        Me.NumericUpDownWidthKisetsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthKisetsu.Location = New System.Drawing.Point(170, 80)
        Me.NumericUpDownWidthKisetsu.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthKisetsu.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthKisetsu.Name = "NumericUpDownWidthKisetsu"
        Me.NumericUpDownWidthKisetsu.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthKisetsu.TabIndex = 10
        Me.NumericUpDownWidthKisetsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthKisetsu.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDownWidthSeiza
        '
        Me.NumericUpDownWidthSeiza.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthSeiza.Location = New System.Drawing.Point(170, 58)
        Me.NumericUpDownWidthSeiza.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthSeiza.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthSeiza.Name = "NumericUpDownWidthSeiza"
        Me.NumericUpDownWidthSeiza.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthSeiza.TabIndex = 7
        Me.NumericUpDownWidthSeiza.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthSeiza.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ComboBoxStyleKisetsu
        '
        Me.ComboBoxStyleKisetsu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStyleKisetsu.FormattingEnabled = True
        Me.ComboBoxStyleKisetsu.Location = New System.Drawing.Point(218, 80)
        Me.ComboBoxStyleKisetsu.Name = "ComboBoxStyleKisetsu"
        Me.ComboBoxStyleKisetsu.Size = New System.Drawing.Size(108, 20)
        Me.ComboBoxStyleKisetsu.TabIndex = 11
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(119, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "・天球（展開図の線）"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 61)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 12)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "・星座線"
        '
        'ComboBoxStyleSeiza
        '
        Me.ComboBoxStyleSeiza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStyleSeiza.FormattingEnabled = True
        Me.ComboBoxStyleSeiza.Location = New System.Drawing.Point(218, 58)
        Me.ComboBoxStyleSeiza.Name = "ComboBoxStyleSeiza"
        Me.ComboBoxStyleSeiza.Size = New System.Drawing.Size(108, 20)
        Me.ComboBoxStyleSeiza.TabIndex = 8
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ComboBoxMonth)
        Me.GroupBox1.Controls.Add(Me.ComboBoxYear)
        Me.GroupBox1.Controls.Add(Me.ComboBoxShi)
        Me.GroupBox1.Controls.Add(Me.ComboBoxKen)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 51)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(348, 47)
        Me.GroupBox1.TabIndex = 40
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "観測地・年月"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 22)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(41, 12)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "観測地"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(272, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 12)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "年"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(327, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "月"
        '
        'ComboBoxMonth
        '
        Me.ComboBoxMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMonth.FormattingEnabled = True
        Me.ComboBoxMonth.Location = New System.Drawing.Point(290, 18)
        Me.ComboBoxMonth.MaxDropDownItems = 12
        Me.ComboBoxMonth.Name = "ComboBoxMonth"
        Me.ComboBoxMonth.Size = New System.Drawing.Size(36, 20)
        Me.ComboBoxMonth.TabIndex = 5
        '
        'ComboBoxYear
        '
        Me.ComboBoxYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxYear.FormattingEnabled = True
        Me.ComboBoxYear.Location = New System.Drawing.Point(219, 18)
        Me.ComboBoxYear.MaxDropDownItems = 20
        Me.ComboBoxYear.Name = "ComboBoxYear"
        Me.ComboBoxYear.Size = New System.Drawing.Size(52, 20)
        Me.ComboBoxYear.TabIndex = 3
        '
        'ComboBoxShi
        '
        Me.ComboBoxShi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxShi.DropDownWidth = 160
        Me.ComboBoxShi.FormattingEnabled = True
        Me.ComboBoxShi.Location = New System.Drawing.Point(122, 18)
        Me.ComboBoxShi.MaxDropDownItems = 20
        Me.ComboBoxShi.Name = "ComboBoxShi"
        Me.ComboBoxShi.Size = New System.Drawing.Size(92, 20)
        Me.ComboBoxShi.TabIndex = 2
        '
        'ComboBoxKen
        '
        Me.ComboBoxKen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxKen.FormattingEnabled = True
        Me.ComboBoxKen.Location = New System.Drawing.Point(50, 18)
        Me.ComboBoxKen.MaxDropDownItems = 20
        Me.ComboBoxKen.Name = "ComboBoxKen"
        Me.ComboBoxKen.Size = New System.Drawing.Size(70, 20)
        Me.ComboBoxKen.TabIndex = 1
        '
        'ComboBoxZoom
        '
        Me.ComboBoxZoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxZoom.FormattingEnabled = True
        Me.ComboBoxZoom.Location = New System.Drawing.Point(864, 27)
        Me.ComboBoxZoom.Name = "ComboBoxZoom"
        Me.ComboBoxZoom.Size = New System.Drawing.Size(64, 20)
        Me.ComboBoxZoom.TabIndex = 53
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(808, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "表示倍率"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuFile, Me.ToolStripMenuEdit, Me.ToolStripMenuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1066, 24)
        Me.MenuStrip1.TabIndex = 38
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuFile
        '
        Me.ToolStripMenuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuNew, Me.ToolStripMenuOpen, Me.ToolStripMenuItemSave, Me.toolStripSeparator17, Me.ToolStripMenuPrint, Me.ToolStripMenuView, Me.ToolStripMenuItemPageSet, Me.ToolStripSeparator28, Me.ToolStripMenuPrintHowto, Me.ToolStripMenuViewHowto, Me.ToolStripMenuPageSetHowto, Me.toolStripSeparator18, Me.ToolStripMenuExit})
        Me.ToolStripMenuFile.Name = "ToolStripMenuFile"
        Me.ToolStripMenuFile.Size = New System.Drawing.Size(66, 20)
        Me.ToolStripMenuFile.Text = "ファイル(&F)"
        '
        'ToolStripMenuNew
        '
        Me.ToolStripMenuNew.Image = Global.tenshogi.My.Resources.Resources.mark
        Me.ToolStripMenuNew.Name = "ToolStripMenuNew"
        Me.ToolStripMenuNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.ToolStripMenuNew.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuNew.Text = "新規(&N)"
        '
        'ToolStripMenuOpen
        '
        Me.ToolStripMenuOpen.Image = Global.tenshogi.My.Resources.Resources.btn_hdml
        Me.ToolStripMenuOpen.Name = "ToolStripMenuOpen"
        Me.ToolStripMenuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ToolStripMenuOpen.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuOpen.Text = "開く(&O)..."
        '
        'ToolStripMenuItemSave
        '
        Me.ToolStripMenuItemSave.Image = Global.tenshogi.My.Resources.Resources.edittext
        Me.ToolStripMenuItemSave.Name = "ToolStripMenuItemSave"
        Me.ToolStripMenuItemSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemSave.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItemSave.Text = "保存(&S)..."
        '
        'toolStripSeparator17
        '
        Me.toolStripSeparator17.Name = "toolStripSeparator17"
        Me.toolStripSeparator17.Size = New System.Drawing.Size(241, 6)
        '
        'ToolStripMenuOpenText
        '
        Me.ToolStripMenuOpenText.Name = "ToolStripMenuOpenText"
        Me.ToolStripMenuOpenText.Size = New System.Drawing.Size(214, 22)
        Me.ToolStripMenuOpenText.Text = "HDMLテキストを開く..."
        '
        'ToolStripMenuSaveText
        '
        Me.ToolStripMenuSaveText.Name = "ToolStripMenuSaveText"
        Me.ToolStripMenuSaveText.Size = New System.Drawing.Size(214, 22)
        Me.ToolStripMenuSaveText.Text = "HDMLテキストを保存..."
        '
        'ToolStripMenuEditHdml
        '
        Me.ToolStripMenuEditHdml.Name = "ToolStripMenuEditHdml"
        Me.ToolStripMenuEditHdml.Size = New System.Drawing.Size(214, 22)
        Me.ToolStripMenuEditHdml.Text = "HDML編集(&H)"
        '
        'ToolStripMenuItemSetHdmlAndDraw
        '
        Me.ToolStripMenuItemSetHdmlAndDraw.Image = Global.tenshogi.My.Resources.Resources.btn_draw2
        Me.ToolStripMenuItemSetHdmlAndDraw.Name = "ToolStripMenuItemSetHdmlAndDraw"
        Me.ToolStripMenuItemSetHdmlAndDraw.Size = New System.Drawing.Size(214, 22)
        Me.ToolStripMenuItemSetHdmlAndDraw.Text = "この設定で作図"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(211, 6)
        '
        'ToolStripMenuItemPageSet
        '
        Me.ToolStripMenuItemPageSet.Image = Global.tenshogi.My.Resources.Resources.btn_setting
        Me.ToolStripMenuItemPageSet.Name = "ToolStripMenuItemPageSet"
        Me.ToolStripMenuItemPageSet.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItemPageSet.Text = "ページ設定(&U)..."
        '
        'ToolStripMenuView
        '
        Me.ToolStripMenuView.Image = Global.tenshogi.My.Resources.Resources.btn_view
        Me.ToolStripMenuView.Name = "ToolStripMenuView"
        Me.ToolStripMenuView.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuView.Text = "印刷プレビュー(&V)"
        '
        'ToolStripMenuPrint
        '
        Me.ToolStripMenuPrint.Image = Global.tenshogi.My.Resources.Resources.btn_page
        Me.ToolStripMenuPrint.Name = "ToolStripMenuPrint"
        Me.ToolStripMenuPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ToolStripMenuPrint.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuPrint.Text = "印刷(&P)..."
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(241, 6)
        '
        'ToolStripMenuPageSetHowto
        '
        Me.ToolStripMenuPageSetHowto.Name = "ToolStripMenuPageSetHowto"
        Me.ToolStripMenuPageSetHowto.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuPageSetHowto.Text = "組み立て方のページ設定..."
        '
        'ToolStripMenuViewHowto
        '
        Me.ToolStripMenuViewHowto.Name = "ToolStripMenuViewHowto"
        Me.ToolStripMenuViewHowto.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuViewHowto.Text = "組み立て方の印刷プレビュー"
        '
        'ToolStripMenuPrintHowto
        '
        Me.ToolStripMenuPrintHowto.Name = "ToolStripMenuPrintHowto"
        Me.ToolStripMenuPrintHowto.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuPrintHowto.Text = "組み立て方の印刷..."
        '
        'toolStripSeparator18
        '
        Me.toolStripSeparator18.Name = "toolStripSeparator18"
        Me.toolStripSeparator18.Size = New System.Drawing.Size(241, 6)
        '
        'ToolStripMenuExit
        '
        Me.ToolStripMenuExit.Name = "ToolStripMenuExit"
        Me.ToolStripMenuExit.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuExit.Text = "終了(&X)"
        '
        'ToolStripMenuEdit
        '
        Me.ToolStripMenuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuDraw, Me.ToolStripSeparator33, Me.ToolStripMenuLine, Me.ToolStripMenuText, Me.ToolStripMenuTextR90, Me.ToolStripSeparator32, Me.ToolStripMenuImage0, Me.ToolStripMenuImage1, Me.ToolStripMenuImage2, Me.toolStripSeparator19, Me.ToolStripMenuUndo, Me.ToolStripMenuClear, Me.ToolStripSeparator24, Me.ToolStripMenuEditHdml, Me.ToolStripMenuOpenText, Me.ToolStripMenuSaveText, Me.ToolStripMenuItemSetHdmlAndDraw})
        Me.ToolStripMenuEdit.Name = "ToolStripMenuEdit"
        Me.ToolStripMenuEdit.Size = New System.Drawing.Size(57, 20)
        Me.ToolStripMenuEdit.Text = "編集(&E)"
        '
        'ToolStripMenuUndo
        '
        Me.ToolStripMenuUndo.Image = Global.tenshogi.My.Resources.Resources.btn_undo
        Me.ToolStripMenuUndo.Name = "ToolStripMenuUndo"
        Me.ToolStripMenuUndo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.ToolStripMenuUndo.Size = New System.Drawing.Size(214, 22)
        Me.ToolStripMenuUndo.Text = "元に戻す(&U)"
        '
        'ToolStripMenuClear
        '
        Me.ToolStripMenuClear.Image = Global.tenshogi.My.Resources.Resources.btn_clear
        Me.ToolStripMenuClear.Name = "ToolStripMenuClear"
        Me.ToolStripMenuClear.Size = New System.Drawing.Size(214, 22)
        Me.ToolStripMenuClear.Text = "全消去(&C)"
        '
        'toolStripSeparator19
        '
        Me.toolStripSeparator19.Name = "toolStripSeparator19"
        Me.toolStripSeparator19.Size = New System.Drawing.Size(211, 6)
        '
        'ToolStripMenuText
        '
        Me.ToolStripMenuText.Image = Global.tenshogi.My.Resources.Resources.btn_text
        Me.ToolStripMenuText.Name = "ToolStripMenuText"
        Me.ToolStripMenuText.Size = New System.Drawing.Size(214, 22)
        Me.ToolStripMenuText.Text = "文字(&T)"
        '
        'ToolStripMenuTextR90
        '
        Me.ToolStripMenuTextR90.Name = "ToolStripMenuTextR90"
        Me.ToolStripMenuTextR90.Size = New System.Drawing.Size(214, 22)
        Me.ToolStripMenuTextR90.Text = "文字(90度回転)(&R)"
        '
        'ToolStripMenuLine
        '
        Me.ToolStripMenuLine.Image = Global.tenshogi.My.Resources.Resources.btn_line
        Me.ToolStripMenuLine.Name = "ToolStripMenuLine"
        Me.ToolStripMenuLine.Size = New System.Drawing.Size(214, 22)
        Me.ToolStripMenuLine.Text = "線(&L)"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(211, 6)
        '
        'ToolStripMenuImage0
        '
        Me.ToolStripMenuImage0.Image = Global.tenshogi.My.Resources.Resources.tenshogi_icoC16
        Me.ToolStripMenuImage0.Name = "ToolStripMenuImage0"
        Me.ToolStripMenuImage0.Size = New System.Drawing.Size(214, 22)
        Me.ToolStripMenuImage0.Text = "画像1"
        '
        'ToolStripMenuImage1
        '
        Me.ToolStripMenuImage1.Image = Global.tenshogi.My.Resources.Resources.小菱形立方八面体16
        Me.ToolStripMenuImage1.Name = "ToolStripMenuImage1"
        Me.ToolStripMenuImage1.Size = New System.Drawing.Size(214, 22)
        Me.ToolStripMenuImage1.Text = "画像2"
        '
        'ToolStripMenuImage2
        '
        Me.ToolStripMenuImage2.Image = Global.tenshogi.My.Resources.Resources.天象儀16
        Me.ToolStripMenuImage2.Name = "ToolStripMenuImage2"
        Me.ToolStripMenuImage2.Size = New System.Drawing.Size(214, 22)
        Me.ToolStripMenuImage2.Text = "画像3"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(211, 6)
        '
        'ToolStripMenuDraw
        '
        Me.ToolStripMenuDraw.Image = Global.tenshogi.My.Resources.Resources.btn_draw
        Me.ToolStripMenuDraw.Name = "ToolStripMenuDraw"
        Me.ToolStripMenuDraw.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.ToolStripMenuDraw.Size = New System.Drawing.Size(214, 22)
        Me.ToolStripMenuDraw.Text = "作図(&D)"
        '
        'ToolStripMenuHelp
        '
        Me.ToolStripMenuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuHowToMake, Me.ToolStripMenuDoc, Me.ToolStripMenuHome, Me.toolStripSeparator21, Me.ToolStripMenuAbout})
        Me.ToolStripMenuHelp.Name = "ToolStripMenuHelp"
        Me.ToolStripMenuHelp.Size = New System.Drawing.Size(65, 20)
        Me.ToolStripMenuHelp.Text = "ヘルプ(&H)"
        '
        'ToolStripMenuHome
        '
        Me.ToolStripMenuHome.Image = Global.tenshogi.My.Resources.Resources.btn_ie_hm
        Me.ToolStripMenuHome.Name = "ToolStripMenuHome"
        Me.ToolStripMenuHome.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuHome.Text = "サポートページ(&S)"
        '
        'ToolStripMenuDoc
        '
        Me.ToolStripMenuDoc.Image = Global.tenshogi.My.Resources.Resources.btn_doc
        Me.ToolStripMenuDoc.Name = "ToolStripMenuDoc"
        Me.ToolStripMenuDoc.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuDoc.Text = "ドキュメント(&D)"
        '
        'ToolStripMenuHowToMake
        '
        Me.ToolStripMenuHowToMake.Image = Global.tenshogi.My.Resources.Resources.btn_howto
        Me.ToolStripMenuHowToMake.Name = "ToolStripMenuHowToMake"
        Me.ToolStripMenuHowToMake.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuHowToMake.Text = "組み立て方(&M)"
        '
        'toolStripSeparator21
        '
        Me.toolStripSeparator21.Name = "toolStripSeparator21"
        Me.toolStripSeparator21.Size = New System.Drawing.Size(177, 6)
        '
        'ToolStripMenuAbout
        '
        Me.ToolStripMenuAbout.Image = Global.tenshogi.My.Resources.Resources.icon161
        Me.ToolStripMenuAbout.Name = "ToolStripMenuAbout"
        Me.ToolStripMenuAbout.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuAbout.Text = "バージョン情報(&A)..."
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonNew, Me.ToolStripButtonOpen, Me.ToolStripButtonSave, Me.ToolStripButtonPrint, Me.ToolStripButtonView, Me.toolStripSeparator22, Me.ToolStripButtonDraw, Me.ToolStripButtonLine, Me.ToolStripButtonText, Me.ToolStripButtonTextR90, Me.ToolStripSeparator31, Me.ToolStripButtonImage0, Me.ToolStripButtonImage1, Me.ToolStripButtonImage2, Me.toolStripSeparator23, Me.ToolStripButtonUnDo, Me.ToolStripButtonClear, Me.toolStripSeparator6, Me.ToolStripButtonHelp})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(1066, 25)
        Me.ToolStrip1.TabIndex = 39
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButtonNew
        '
        Me.ToolStripButtonNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonNew.Image = Global.tenshogi.My.Resources.Resources.mark
        Me.ToolStripButtonNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonNew.Name = "ToolStripButtonNew"
        Me.ToolStripButtonNew.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonNew.Text = "新規"
        Me.ToolStripButtonNew.ToolTipText = "新規作成"
        '
        'ToolStripButtonOpen
        '
        Me.ToolStripButtonOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonOpen.Image = Global.tenshogi.My.Resources.Resources.btn_hdml
        Me.ToolStripButtonOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonOpen.Name = "ToolStripButtonOpen"
        Me.ToolStripButtonOpen.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonOpen.Text = "開く"
        Me.ToolStripButtonOpen.ToolTipText = "開く（HDMLファイルから設定を読み込む）"
        '
        'ToolStripButtonSave
        '
        Me.ToolStripButtonSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSave.Image = Global.tenshogi.My.Resources.Resources.edittext
        Me.ToolStripButtonSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSave.Name = "ToolStripButtonSave"
        Me.ToolStripButtonSave.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonSave.Text = "保存"
        Me.ToolStripButtonSave.ToolTipText = "保存（現在の設定をHDMLファイルに保存する）"
        '
        'ToolStripButtonPrint
        '
        Me.ToolStripButtonPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonPrint.Image = Global.tenshogi.My.Resources.Resources.btn_page
        Me.ToolStripButtonPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPrint.Name = "ToolStripButtonPrint"
        Me.ToolStripButtonPrint.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonPrint.Text = "印刷"
        Me.ToolStripButtonPrint.ToolTipText = "印刷（天球・架台を印刷する）"
        '
        'ToolStripButtonView
        '
        Me.ToolStripButtonView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonView.Image = Global.tenshogi.My.Resources.Resources.btn_view
        Me.ToolStripButtonView.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonView.Name = "ToolStripButtonView"
        Me.ToolStripButtonView.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonView.Text = "印刷プレビュー"
        Me.ToolStripButtonView.ToolTipText = "印刷プレビュー（印刷のできあがりを確認する）"
        '
        'toolStripSeparator22
        '
        Me.toolStripSeparator22.Name = "toolStripSeparator22"
        Me.toolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonDraw
        '
        Me.ToolStripButtonDraw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonDraw.Image = Global.tenshogi.My.Resources.Resources.btn_draw
        Me.ToolStripButtonDraw.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDraw.Name = "ToolStripButtonDraw"
        Me.ToolStripButtonDraw.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonDraw.Text = "作図"
        Me.ToolStripButtonDraw.ToolTipText = "作図（現在の設定で天球・架台を作図する）"
        '
        'ToolStripButtonUnDo
        '
        Me.ToolStripButtonUnDo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonUnDo.Image = Global.tenshogi.My.Resources.Resources.btn_undo
        Me.ToolStripButtonUnDo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonUnDo.Name = "ToolStripButtonUnDo"
        Me.ToolStripButtonUnDo.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonUnDo.Text = "元に戻す"
        Me.ToolStripButtonUnDo.ToolTipText = "元に戻す（最後に書き込んだ線・文字・画像を取り消す）"
        '
        'ToolStripButtonText
        '
        Me.ToolStripButtonText.CheckOnClick = True
        Me.ToolStripButtonText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonText.Image = Global.tenshogi.My.Resources.Resources.btn_text
        Me.ToolStripButtonText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonText.Name = "ToolStripButtonText"
        Me.ToolStripButtonText.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonText.Text = "文字"
        Me.ToolStripButtonText.ToolTipText = "文字（クリックした位置に文字を書き込む）"
        '
        'ToolStripButtonTextR90
        '
        Me.ToolStripButtonTextR90.AutoSize = False
        Me.ToolStripButtonTextR90.CheckOnClick = True
        Me.ToolStripButtonTextR90.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonTextR90.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonTextR90.Name = "ToolStripButtonTextR90"
        Me.ToolStripButtonTextR90.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonTextR90.Text = "90°"
        Me.ToolStripButtonTextR90.ToolTipText = "文字(90度回転)（文字を左に90度回転して書き込む）"
        '
        'ToolStripButtonLine
        '
        Me.ToolStripButtonLine.CheckOnClick = True
        Me.ToolStripButtonLine.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonLine.Image = Global.tenshogi.My.Resources.Resources.btn_line
        Me.ToolStripButtonLine.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonLine.Name = "ToolStripButtonLine"
        Me.ToolStripButtonLine.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonLine.Text = "線"
        Me.ToolStripButtonLine.ToolTipText = "線（ドラッグして線を書き込む）"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonImage0
        '
        Me.ToolStripButtonImage0.CheckOnClick = True
        Me.ToolStripButtonImage0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonImage0.Image = Global.tenshogi.My.Resources.Resources.tenshogi_icoC16
        Me.ToolStripButtonImage0.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonImage0.Name = "ToolStripButtonImage0"
        Me.ToolStripButtonImage0.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonImage0.Text = "画像1"
        Me.ToolStripButtonImage0.ToolTipText = "画像1（クリックした位置に画像を貼り付ける）"
        '
        'ToolStripButtonImage1
        '
        Me.ToolStripButtonImage1.CheckOnClick = True
        Me.ToolStripButtonImage1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonImage1.Image = Global.tenshogi.My.Resources.Resources.小菱形立方八面体16
        Me.ToolStripButtonImage1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonImage1.Name = "ToolStripButtonImage1"
        Me.ToolStripButtonImage1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonImage1.Text = "画像2"
        Me.ToolStripButtonImage1.ToolTipText = "画像2（クリックした位置に画像を貼り付ける）"
        '
        'ToolStripButtonImage2
        '
        Me.ToolStripButtonImage2.CheckOnClick = True
        Me.ToolStripButtonImage2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonImage2.Image = Global.tenshogi.My.Resources.Resources.天象儀16
        Me.ToolStripButtonImage2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonImage2.Name = "ToolStripButtonImage2"
        Me.ToolStripButtonImage2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonImage2.Text = "画像3"
        Me.ToolStripButtonImage2.ToolTipText = "画像3（クリックした位置に画像を貼り付ける）"
        '
        'toolStripSeparator23
        '
        Me.toolStripSeparator23.Name = "toolStripSeparator23"
        Me.toolStripSeparator23.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonClear
        '
        Me.ToolStripButtonClear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonClear.Image = Global.tenshogi.My.Resources.Resources.btn_clear
        Me.ToolStripButtonClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonClear.Name = "ToolStripButtonClear"
        Me.ToolStripButtonClear.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonClear.Text = "全消去"
        Me.ToolStripButtonClear.ToolTipText = "全消去（書き込んだ線・文字・画像をすべて消す）"
        '
        'ToolStripButtonHelp
        '
        Me.ToolStripButtonHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonHelp.Image = Global.tenshogi.My.Resources.Resources.btn_doc
        Me.ToolStripButtonHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonHelp.Name = "ToolStripButtonHelp"
        Me.ToolStripButtonHelp.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonHelp.Text = "ヘルプ"
        Me.ToolStripButtonHelp.ToolTipText = "ヘルプ（使い方のドキュメントを表示する）"
        '
        'toolStripSeparator6
        '
        Me.toolStripSeparator6.Name = "toolStripSeparator6"
        Me.toolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "天球儀"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'FontDialog1
        '
        Me.FontDialog1.FontMustExist = True
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.FullOpen = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "hdml"
        Me.OpenFileDialog1.Filter = "HDMLファイル(*.hdml)|*.hdml|すべてのファイル(*.*)|*.*"
        Me.OpenFileDialog1.Title = "HDMLファイルを開く"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "hdml"
        Me.SaveFileDialog1.Filter = "HDMLファイル(*.hdml)|*.hdml|すべてのファイル(*.*)|*.*"
        Me.SaveFileDialog1.Title = "HDMLファイルに保存"
        '
        'PrintDocument2
        '
        Me.PrintDocument2.DocumentName = "組み立て方"
        '
        'PrintDialog2
        '
        Me.PrintDialog2.Document = Me.PrintDocument2
        '
        'PageSetupDialog2
        '
        Me.PageSetupDialog2.Document = Me.PrintDocument2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(433, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 55
        Me.Label7.Text = "色"
        '
        'ComboBoxFontNameOnBar
        '
        Me.ComboBoxFontNameOnBar.FormattingEnabled = True
        Me.ComboBoxFontNameOnBar.Location = New System.Drawing.Point(491, 27)
        Me.ComboBoxFontNameOnBar.Name = "ComboBoxFontNameOnBar"
        Me.ComboBoxFontNameOnBar.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxFontNameOnBar.TabIndex = 48
        '
        'ComboBoxLineStyleOnBar
        '
        Me.ComboBoxLineStyleOnBar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLineStyleOnBar.FormattingEnabled = True
        Me.ComboBoxLineStyleOnBar.Location = New System.Drawing.Point(664, 27)
        Me.ComboBoxLineStyleOnBar.Name = "ComboBoxLineStyleOnBar"
        Me.ComboBoxLineStyleOnBar.Size = New System.Drawing.Size(86, 20)
        Me.ComboBoxLineStyleOnBar.TabIndex = 50
        '
        'NumericUpDownFontSizeOnBar
        '
        Me.NumericUpDownFontSizeOnBar.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownFontSizeOnBar.Location = New System.Drawing.Point(615, 27)
        Me.NumericUpDownFontSizeOnBar.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownFontSizeOnBar.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownFontSizeOnBar.Name = "NumericUpDownFontSizeOnBar"
        Me.NumericUpDownFontSizeOnBar.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownFontSizeOnBar.TabIndex = 49
        Me.NumericUpDownFontSizeOnBar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownFontSizeOnBar.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NumericUpDownLineWidthOnBar
        '
        Me.NumericUpDownLineWidthOnBar.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownLineWidthOnBar.Location = New System.Drawing.Point(753, 27)
        Me.NumericUpDownLineWidthOnBar.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownLineWidthOnBar.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownLineWidthOnBar.Name = "NumericUpDownLineWidthOnBar"
        Me.NumericUpDownLineWidthOnBar.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownLineWidthOnBar.TabIndex = 51
        Me.NumericUpDownLineWidthOnBar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownLineWidthOnBar.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 670)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1066, 22)
        Me.StatusStrip1.TabIndex = 44
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(1051, 17)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.Text = "準備完了"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControlRight
        '
        Me.TabControlRight.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlRight.Controls.Add(Me.TabPageTenkyu)
        Me.TabControlRight.Controls.Add(Me.TabPageKadai)
        Me.TabControlRight.Controls.Add(Me.TabPageSabun)
        Me.TabControlRight.Controls.Add(Me.TabPageHdml)
        Me.TabControlRight.Location = New System.Drawing.Point(356, 52)
        Me.TabControlRight.Name = "TabControlRight"
        Me.TabControlRight.SelectedIndex = 0
        Me.TabControlRight.Size = New System.Drawing.Size(706, 616)
        Me.TabControlRight.TabIndex = 43
        '
        'TabPageTenkyu
        '
        Me.TabPageTenkyu.Controls.Add(Me.PanelTenkyu)
        Me.TabPageTenkyu.Location = New System.Drawing.Point(4, 22)
        Me.TabPageTenkyu.Name = "TabPageTenkyu"
        Me.TabPageTenkyu.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageTenkyu.Size = New System.Drawing.Size(698, 590)
        Me.TabPageTenkyu.TabIndex = 0
        Me.TabPageTenkyu.Text = "天球"
        Me.TabPageTenkyu.UseVisualStyleBackColor = True
        '
        'TabPageKadai
        '
        Me.TabPageKadai.Controls.Add(Me.PanelKadai)
        Me.TabPageKadai.Location = New System.Drawing.Point(4, 22)
        Me.TabPageKadai.Name = "TabPageKadai"
        Me.TabPageKadai.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageKadai.Size = New System.Drawing.Size(698, 590)
        Me.TabPageKadai.TabIndex = 1
        Me.TabPageKadai.Text = "架台"
        Me.TabPageKadai.UseVisualStyleBackColor = True
        '
        'PanelKadai
        '
        Me.PanelKadai.AutoScroll = True
        Me.PanelKadai.AutoScrollMargin = New System.Drawing.Size(1, 1)
        Me.PanelKadai.BackColor = System.Drawing.Color.Gainsboro
        Me.PanelKadai.Controls.Add(Me.LabelUserText2)
        Me.PanelKadai.Controls.Add(Me.TextBox2)
        Me.PanelKadai.Controls.Add(Me.PictureBoxKadai)
        Me.PanelKadai.Controls.Add(Me.PanelKadaiKage)
        Me.PanelKadai.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelKadai.Location = New System.Drawing.Point(3, 3)
        Me.PanelKadai.Name = "PanelKadai"
        Me.PanelKadai.Size = New System.Drawing.Size(692, 584)
        Me.PanelKadai.TabIndex = 37
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(0, 0)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(692, 19)
        Me.TextBox2.TabIndex = 11
        '
        'PictureBoxKadai
        '
        Me.PictureBoxKadai.BackColor = System.Drawing.Color.White
        Me.PictureBoxKadai.Location = New System.Drawing.Point(10, 10)
        Me.PictureBoxKadai.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxKadai.Name = "PictureBoxKadai"
        Me.PictureBoxKadai.Size = New System.Drawing.Size(216, 261)
        Me.PictureBoxKadai.TabIndex = 7
        Me.PictureBoxKadai.TabStop = False
        '
        'LabelUserText2
        '
        Me.LabelUserText2.AutoSize = True
        Me.LabelUserText2.Location = New System.Drawing.Point(329, 124)
        Me.LabelUserText2.Name = "LabelUserText2"
        Me.LabelUserText2.Size = New System.Drawing.Size(85, 12)
        Me.LabelUserText2.TabIndex = 13
        Me.LabelUserText2.Text = "LabelUserText2"
        '
        'PanelKadaiKage
        '
        Me.PanelKadaiKage.BackColor = System.Drawing.Color.Silver
        Me.PanelKadaiKage.Location = New System.Drawing.Point(15, 15)
        Me.PanelKadaiKage.Name = "PanelKadaiKage"
        Me.PanelKadaiKage.Size = New System.Drawing.Size(225, 272)
        Me.PanelKadaiKage.TabIndex = 8
        '
        'TabPageSabun
        '
        Me.TabPageSabun.Controls.Add(Me.PanelSabun)
        Me.TabPageSabun.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSabun.Name = "TabPageSabun"
        Me.TabPageSabun.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSabun.Size = New System.Drawing.Size(698, 590)
        Me.TabPageSabun.TabIndex = 2
        Me.TabPageSabun.Text = "差分"
        Me.TabPageSabun.UseVisualStyleBackColor = True
        '
        'PanelSabun
        '
        Me.PanelSabun.AutoScroll = True
        Me.PanelSabun.AutoScrollMargin = New System.Drawing.Size(1, 1)
        Me.PanelSabun.BackColor = System.Drawing.Color.Gainsboro
        Me.PanelSabun.Controls.Add(Me.LabelUserText3)
        Me.PanelSabun.Controls.Add(Me.TextBox3)
        Me.PanelSabun.Controls.Add(Me.PictureBoxSabun)
        Me.PanelSabun.Controls.Add(Me.PanelSabunKage)
        Me.PanelSabun.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSabun.Location = New System.Drawing.Point(3, 3)
        Me.PanelSabun.Name = "PanelSabun"
        Me.PanelSabun.Size = New System.Drawing.Size(692, 584)
        Me.PanelSabun.TabIndex = 37
        '
        'LabelUserText3
        '
        Me.LabelUserText3.AutoSize = True
        Me.LabelUserText3.Location = New System.Drawing.Point(329, 124)
        Me.LabelUserText3.Name = "LabelUserText3"
        Me.LabelUserText3.Size = New System.Drawing.Size(85, 12)
        Me.LabelUserText3.TabIndex = 13
        Me.LabelUserText3.Text = "LabelUserText3"
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(0, 0)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(692, 19)
        Me.TextBox3.TabIndex = 11
        '
        'PictureBoxSabun
        '
        Me.PictureBoxSabun.BackColor = System.Drawing.Color.White
        Me.PictureBoxSabun.Location = New System.Drawing.Point(10, 10)
        Me.PictureBoxSabun.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxSabun.Name = "PictureBoxSabun"
        Me.PictureBoxSabun.Size = New System.Drawing.Size(216, 261)
        Me.PictureBoxSabun.TabIndex = 7
        Me.PictureBoxSabun.TabStop = False
        '
        'PanelSabunKage
        '
        Me.PanelSabunKage.BackColor = System.Drawing.Color.Silver
        Me.PanelSabunKage.Location = New System.Drawing.Point(15, 15)
        Me.PanelSabunKage.Name = "PanelSabunKage"
        Me.PanelSabunKage.Size = New System.Drawing.Size(225, 272)
        Me.PanelSabunKage.TabIndex = 8
        '
        'TabPageYobi2
        '
        Me.TabPageYobi2.Controls.Add(Me.PanelYobi2)
        Me.TabPageYobi2.Location = New System.Drawing.Point(4, 22)
        Me.TabPageYobi2.Name = "TabPageYobi2"
        Me.TabPageYobi2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageYobi2.Size = New System.Drawing.Size(698, 590)
        Me.TabPageYobi2.TabIndex = 3
        Me.TabPageYobi2.Text = "予備"
        Me.TabPageYobi2.UseVisualStyleBackColor = True
        '
        'PanelYobi2
        '
        Me.PanelYobi2.AutoScroll = True
        Me.PanelYobi2.AutoScrollMargin = New System.Drawing.Size(1, 1)
        Me.PanelYobi2.BackColor = System.Drawing.Color.Gainsboro
        Me.PanelYobi2.Controls.Add(Me.TextBox4)
        Me.PanelYobi2.Controls.Add(Me.PictureBoxYobi2)
        Me.PanelYobi2.Controls.Add(Me.PanelYobi2Kage)
        Me.PanelYobi2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelYobi2.Location = New System.Drawing.Point(3, 3)
        Me.PanelYobi2.Name = "PanelYobi2"
        Me.PanelYobi2.Size = New System.Drawing.Size(692, 584)
        Me.PanelYobi2.TabIndex = 37
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(0, 0)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(692, 19)
        Me.TextBox4.TabIndex = 11
        '
        'PictureBoxYobi2
        '
        Me.PictureBoxYobi2.BackColor = System.Drawing.Color.White
        Me.PictureBoxYobi2.Location = New System.Drawing.Point(10, 10)
        Me.PictureBoxYobi2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxYobi2.Name = "PictureBoxYobi2"
        Me.PictureBoxYobi2.Size = New System.Drawing.Size(216, 261)
        Me.PictureBoxYobi2.TabIndex = 7
        Me.PictureBoxYobi2.TabStop = False
        '
        'PanelYobi2Kage
        '
        Me.PanelYobi2Kage.BackColor = System.Drawing.Color.Silver
        Me.PanelYobi2Kage.Location = New System.Drawing.Point(15, 15)
        Me.PanelYobi2Kage.Name = "PanelYobi2Kage"
        Me.PanelYobi2Kage.Size = New System.Drawing.Size(225, 272)
        Me.PanelYobi2Kage.TabIndex = 8
        '
        'TabPageHdml
        '
        Me.TabPageHdml.Controls.Add(Me.TextBoxEditHdml)
        Me.TabPageHdml.Controls.Add(Me.TextBoxHdmlFilename)
        Me.TabPageHdml.Controls.Add(Me.Label46)
        Me.TabPageHdml.Controls.Add(Me.ToolStripHdml)
        Me.TabPageHdml.Location = New System.Drawing.Point(4, 22)
        Me.TabPageHdml.Name = "TabPageHdml"
        Me.TabPageHdml.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageHdml.Size = New System.Drawing.Size(698, 590)
        Me.TabPageHdml.TabIndex = 4
        Me.TabPageHdml.Text = "HDML"
        Me.TabPageHdml.UseVisualStyleBackColor = True
        '
        'TextBoxEditHdml
        '
        Me.TextBoxEditHdml.AcceptsTab = True
        Me.TextBoxEditHdml.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxEditHdml.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxEditHdml.Location = New System.Drawing.Point(3, 65)
        Me.TextBoxEditHdml.Multiline = True
        Me.TextBoxEditHdml.Name = "TextBoxEditHdml"
        Me.TextBoxEditHdml.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxEditHdml.Size = New System.Drawing.Size(692, 522)
        Me.TextBoxEditHdml.TabIndex = 0
        Me.TextBoxEditHdml.WordWrap = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label46.Location = New System.Drawing.Point(3, 28)
        Me.Label46.Name = "Label46"
        Me.Label46.Padding = New System.Windows.Forms.Padding(0, 4, 0, 2)
        Me.Label46.Size = New System.Drawing.Size(692, 18)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "編集中のHDMLファイル"
        '
        'TextBoxHdmlFilename
        '
        Me.TextBoxHdmlFilename.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxHdmlFilename.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxHdmlFilename.Location = New System.Drawing.Point(3, 46)
        Me.TextBoxHdmlFilename.Name = "TextBoxHdmlFilename"
        Me.TextBoxHdmlFilename.ReadOnly = True
        Me.TextBoxHdmlFilename.Size = New System.Drawing.Size(692, 19)
        Me.TextBoxHdmlFilename.TabIndex = 1
        Me.TextBoxHdmlFilename.TabStop = False
        '
        'ToolStripHdml
        '
    End Sub
End Class
