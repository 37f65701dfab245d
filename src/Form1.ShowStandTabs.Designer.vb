Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeShowStandTabs()
        Me.NumericUpDownWidthMoon.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownWidthMoon.Name = "NumericUpDownWidthMoon"
        Me.NumericUpDownWidthMoon.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthMoon.TabIndex = 4
        Me.NumericUpDownWidthMoon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthMoon.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'NumericUpDownWidthKose
        '
        Me.NumericUpDownWidthKose.DecimalPlaces = 1
        Me.NumericUpDownWidthKose.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthKose.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownWidthKose.Location = New System.Drawing.Point(40, 14)
        Me.NumericUpDownWidthKose.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthKose.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthKose.Name = "NumericUpDownWidthKose"
        Me.NumericUpDownWidthKose.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthKose.TabIndex = 3
        Me.NumericUpDownWidthKose.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthKose.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(83, 17)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 12)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "・惑星"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(161, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(53, 12)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "・太陽・月"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "･0等星"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CheckBoxKodo)
        Me.GroupBox8.Controls.Add(Me.CheckBoxSekido)
        Me.GroupBox8.Controls.Add(Me.CheckBoxSekkei)
        Me.GroupBox8.Controls.Add(Me.CheckBoxSekii)
        Me.GroupBox8.Location = New System.Drawing.Point(3, 400)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(334, 34)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "天球上の線の表示"
        '
        'CheckBoxKodo
        '
        Me.CheckBoxKodo.AutoSize = True
        Me.CheckBoxKodo.Checked = True
        Me.CheckBoxKodo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxKodo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxKodo.Location = New System.Drawing.Point(77, 13)
        Me.CheckBoxKodo.Name = "CheckBoxKodo"
        Me.CheckBoxKodo.Size = New System.Drawing.Size(45, 16)
        Me.CheckBoxKodo.TabIndex = 3
        Me.CheckBoxKodo.Text = "黄道"
        '
        'CheckBoxSekido
        '
        Me.CheckBoxSekido.AutoSize = True
        Me.CheckBoxSekido.Checked = True
        Me.CheckBoxSekido.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSekido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxSekido.Location = New System.Drawing.Point(6, 13)
        Me.CheckBoxSekido.Name = "CheckBoxSekido"
        Me.CheckBoxSekido.Size = New System.Drawing.Size(67, 16)
        Me.CheckBoxSekido.TabIndex = 2
        Me.CheckBoxSekido.Text = "天の赤道"
        '
        'CheckBoxSekkei
        '
        Me.CheckBoxSekkei.AutoSize = True
        Me.CheckBoxSekkei.Checked = True
        Me.CheckBoxSekkei.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSekkei.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxSekkei.Location = New System.Drawing.Point(127, 13)
        Me.CheckBoxSekkei.Name = "CheckBoxSekkei"
        Me.CheckBoxSekkei.Size = New System.Drawing.Size(45, 16)
        Me.CheckBoxSekkei.TabIndex = 1
        Me.CheckBoxSekkei.Text = "赤経"
        '
        'CheckBoxSekii
        '
        Me.CheckBoxSekii.AutoSize = True
        Me.CheckBoxSekii.Checked = True
        Me.CheckBoxSekii.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSekii.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxSekii.Location = New System.Drawing.Point(178, 13)
        Me.CheckBoxSekii.Name = "CheckBoxSekii"
        Me.CheckBoxSekii.Size = New System.Drawing.Size(45, 16)
        Me.CheckBoxSekii.TabIndex = 0
        Me.CheckBoxSekii.Text = "赤緯"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBoxMoonKageBorder)
        Me.GroupBox5.Controls.Add(Me.CheckBoxSunShine)
        Me.GroupBox5.Controls.Add(Me.CheckBoxSunFill)
        Me.GroupBox5.Controls.Add(Me.CheckBoxSun)
        Me.GroupBox5.Controls.Add(Me.CheckBoxMoonFillKage)
        Me.GroupBox5.Controls.Add(Me.CheckBoxMoonFill)
        Me.GroupBox5.Controls.Add(Me.CheckBoxMoon)
        Me.GroupBox5.Location = New System.Drawing.Point(2, 237)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(335, 50)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "太陽・月の表示"
        '
        'CheckBoxMoonKageBorder
        '
        Me.CheckBoxMoonKageBorder.AutoSize = True
        Me.CheckBoxMoonKageBorder.Checked = True
        Me.CheckBoxMoonKageBorder.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxMoonKageBorder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxMoonKageBorder.Location = New System.Drawing.Point(144, 28)
        Me.CheckBoxMoonKageBorder.Name = "CheckBoxMoonKageBorder"
        Me.CheckBoxMoonKageBorder.Size = New System.Drawing.Size(79, 16)
        Me.CheckBoxMoonKageBorder.TabIndex = 8
        Me.CheckBoxMoonKageBorder.Text = "影部の輪郭"
        Me.CheckBoxMoonKageBorder.UseVisualStyleBackColor = True
        '
        'CheckBoxSunShine
        '
        Me.CheckBoxSunShine.AutoSize = True
        Me.CheckBoxSunShine.Checked = True
        Me.CheckBoxSunShine.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSunShine.Enabled = False
        Me.CheckBoxSunShine.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxSunShine.Location = New System.Drawing.Point(144, 13)
        Me.CheckBoxSunShine.Name = "CheckBoxSunShine"
        Me.CheckBoxSunShine.Size = New System.Drawing.Size(42, 16)
        Me.CheckBoxSunShine.TabIndex = 7
        Me.CheckBoxSunShine.Text = "輝き"
        Me.CheckBoxSunShine.UseVisualStyleBackColor = True
        '
        'CheckBoxSunFill
        '
        Me.CheckBoxSunFill.AutoSize = True
        Me.CheckBoxSunFill.Checked = True
        Me.CheckBoxSunFill.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSunFill.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxSunFill.Location = New System.Drawing.Point(65, 13)
        Me.CheckBoxSunFill.Name = "CheckBoxSunFill"
        Me.CheckBoxSunFill.Size = New System.Drawing.Size(75, 16)
        Me.CheckBoxSunFill.TabIndex = 6
        Me.CheckBoxSunFill.Text = "太陽を塗る"
        '
        'CheckBoxSun
        '
        Me.CheckBoxSun.AutoSize = True
        Me.CheckBoxSun.Checked = True
        Me.CheckBoxSun.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSun.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxSun.Location = New System.Drawing.Point(8, 13)
        Me.CheckBoxSun.Name = "CheckBoxSun"
        Me.CheckBoxSun.Size = New System.Drawing.Size(45, 16)
        Me.CheckBoxSun.TabIndex = 5
        Me.CheckBoxSun.Text = "太陽"
        '
        'CheckBoxMoonFillKage
        '
        Me.CheckBoxMoonFillKage.AutoSize = True
        Me.CheckBoxMoonFillKage.Checked = True
        Me.CheckBoxMoonFillKage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxMoonFillKage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxMoonFillKage.Location = New System.Drawing.Point(235, 28)
        Me.CheckBoxMoonFillKage.Name = "CheckBoxMoonFillKage"
        Me.CheckBoxMoonFillKage.Size = New System.Drawing.Size(75, 16)
        Me.CheckBoxMoonFillKage.TabIndex = 4
        Me.CheckBoxMoonFillKage.Text = "影部を塗る"
        Me.CheckBoxMoonFillKage.UseVisualStyleBackColor = True
        '
        'CheckBoxMoonFill
        '
        Me.CheckBoxMoonFill.AutoSize = True
        Me.CheckBoxMoonFill.Checked = True
        Me.CheckBoxMoonFill.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxMoonFill.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxMoonFill.Location = New System.Drawing.Point(65, 28)
        Me.CheckBoxMoonFill.Name = "CheckBoxMoonFill"
        Me.CheckBoxMoonFill.Size = New System.Drawing.Size(63, 16)
        Me.CheckBoxMoonFill.TabIndex = 3
        Me.CheckBoxMoonFill.Text = "月を塗る"
        '
        'CheckBoxMoon
        '
        Me.CheckBoxMoon.AutoSize = True
        Me.CheckBoxMoon.Checked = True
        Me.CheckBoxMoon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxMoon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxMoon.Location = New System.Drawing.Point(8, 28)
        Me.CheckBoxMoon.Name = "CheckBoxMoon"
        Me.CheckBoxMoon.Size = New System.Drawing.Size(33, 16)
        Me.CheckBoxMoon.TabIndex = 0
        Me.CheckBoxMoon.Text = "月"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBoxWakuseNameColorAsWakuseColor)
        Me.GroupBox4.Controls.Add(Me.CheckBoxWakuseName)
        Me.GroupBox4.Controls.Add(Me.CheckBoxWakuseShineShow)
        Me.GroupBox4.Controls.Add(Me.CheckBoxWakuseRealColorShow)
        Me.GroupBox4.Controls.Add(Me.CheckBoxWakuseFill)
        Me.GroupBox4.Controls.Add(Me.CheckBoxWakuseMarkShow)
        Me.GroupBox4.Controls.Add(Me.CheckBoxMercury)
        Me.GroupBox4.Controls.Add(Me.CheckBoxSaturn)
        Me.GroupBox4.Controls.Add(Me.CheckBoxJupiter)
        Me.GroupBox4.Controls.Add(Me.CheckBoxMars)
        Me.GroupBox4.Controls.Add(Me.CheckBoxVenus)
        Me.GroupBox4.Location = New System.Drawing.Point(4, 290)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(333, 52)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "惑星の表示"
        '
        'CheckBoxWakuseNameColorAsWakuseColor
        '
        Me.CheckBoxWakuseNameColorAsWakuseColor.AutoSize = True
        Me.CheckBoxWakuseNameColorAsWakuseColor.Checked = True
        Me.CheckBoxWakuseNameColorAsWakuseColor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxWakuseNameColorAsWakuseColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxWakuseNameColorAsWakuseColor.Location = New System.Drawing.Point(237, 31)
        Me.CheckBoxWakuseNameColorAsWakuseColor.Name = "CheckBoxWakuseNameColorAsWakuseColor"
        Me.CheckBoxWakuseNameColorAsWakuseColor.Size = New System.Drawing.Size(91, 16)
        Me.CheckBoxWakuseNameColorAsWakuseColor.TabIndex = 17
        Me.CheckBoxWakuseNameColorAsWakuseColor.Text = "惑星色で表示"
        '
        'CheckBoxWakuseName
        '
        Me.CheckBoxWakuseName.AutoSize = True
        Me.CheckBoxWakuseName.Checked = True
        Me.CheckBoxWakuseName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxWakuseName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxWakuseName.Location = New System.Drawing.Point(182, 31)
        Me.CheckBoxWakuseName.Name = "CheckBoxWakuseName"
        Me.CheckBoxWakuseName.Size = New System.Drawing.Size(57, 16)
        Me.CheckBoxWakuseName.TabIndex = 16
        Me.CheckBoxWakuseName.Text = "惑星名"
        '
        'CheckBoxWakuseShineShow
        '
        Me.CheckBoxWakuseShineShow.AutoSize = True
        Me.CheckBoxWakuseShineShow.Checked = True
        Me.CheckBoxWakuseShineShow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxWakuseShineShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxWakuseShineShow.Location = New System.Drawing.Point(124, 30)
        Me.CheckBoxWakuseShineShow.Name = "CheckBoxWakuseShineShow"
        Me.CheckBoxWakuseShineShow.Size = New System.Drawing.Size(42, 16)
        Me.CheckBoxWakuseShineShow.TabIndex = 15
        Me.CheckBoxWakuseShineShow.Text = "輝き"
        '
        'CheckBoxWakuseRealColorShow
        '
        Me.CheckBoxWakuseRealColorShow.AutoSize = True
        Me.CheckBoxWakuseRealColorShow.Checked = True
        Me.CheckBoxWakuseRealColorShow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxWakuseRealColorShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxWakuseRealColorShow.Location = New System.Drawing.Point(45, 30)
        Me.CheckBoxWakuseRealColorShow.Name = "CheckBoxWakuseRealColorShow"
        Me.CheckBoxWakuseRealColorShow.Size = New System.Drawing.Size(81, 16)
        Me.CheckBoxWakuseRealColorShow.TabIndex = 14
        Me.CheckBoxWakuseRealColorShow.Text = "実際色表示"
        '
        'CheckBoxWakuseFill
        '
        Me.CheckBoxWakuseFill.AutoSize = True
        Me.CheckBoxWakuseFill.Checked = True
        Me.CheckBoxWakuseFill.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxWakuseFill.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxWakuseFill.Location = New System.Drawing.Point(5, 30)
        Me.CheckBoxWakuseFill.Name = "CheckBoxWakuseFill"
        Me.CheckBoxWakuseFill.Size = New System.Drawing.Size(42, 16)
        Me.CheckBoxWakuseFill.TabIndex = 13
        Me.CheckBoxWakuseFill.Text = "塗る"
        '
        'CheckBoxWakuseMarkShow
        '
        Me.CheckBoxWakuseMarkShow.AutoSize = True
        Me.CheckBoxWakuseMarkShow.Checked = True
        Me.CheckBoxWakuseMarkShow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxWakuseMarkShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxWakuseMarkShow.Location = New System.Drawing.Point(259, 14)
        Me.CheckBoxWakuseMarkShow.Name = "CheckBoxWakuseMarkShow"
        Me.CheckBoxWakuseMarkShow.Size = New System.Drawing.Size(69, 16)
        Me.CheckBoxWakuseMarkShow.TabIndex = 12
        Me.CheckBoxWakuseMarkShow.Text = "記号表示"
        '
        'CheckBoxMercury
        '
        Me.CheckBoxMercury.AutoSize = True
        Me.CheckBoxMercury.Checked = True
        Me.CheckBoxMercury.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxMercury.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxMercury.Location = New System.Drawing.Point(5, 14)
        Me.CheckBoxMercury.Name = "CheckBoxMercury"
        Me.CheckBoxMercury.Size = New System.Drawing.Size(45, 16)
        Me.CheckBoxMercury.TabIndex = 11
        Me.CheckBoxMercury.Text = "水星"
        '
        'CheckBoxSaturn
        '
        Me.CheckBoxSaturn.AutoSize = True
        Me.CheckBoxSaturn.Checked = True
        Me.CheckBoxSaturn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSaturn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxSaturn.Location = New System.Drawing.Point(204, 14)
        Me.CheckBoxSaturn.Name = "CheckBoxSaturn"
        Me.CheckBoxSaturn.Size = New System.Drawing.Size(45, 16)
        Me.CheckBoxSaturn.TabIndex = 3
        Me.CheckBoxSaturn.Text = "土星"
        '
        'CheckBoxJupiter
        '
        Me.CheckBoxJupiter.AutoSize = True
        Me.CheckBoxJupiter.Checked = True
        Me.CheckBoxJupiter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxJupiter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxJupiter.Location = New System.Drawing.Point(153, 14)
        Me.CheckBoxJupiter.Name = "CheckBoxJupiter"
        Me.CheckBoxJupiter.Size = New System.Drawing.Size(45, 16)
        Me.CheckBoxJupiter.TabIndex = 2
        Me.CheckBoxJupiter.Text = "木星"
        '
        'CheckBoxMars
        '
        Me.CheckBoxMars.AutoSize = True
        Me.CheckBoxMars.Checked = True
        Me.CheckBoxMars.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxMars.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxMars.Location = New System.Drawing.Point(103, 14)
        Me.CheckBoxMars.Name = "CheckBoxMars"
        Me.CheckBoxMars.Size = New System.Drawing.Size(45, 16)
        Me.CheckBoxMars.TabIndex = 1
        Me.CheckBoxMars.Text = "火星"
        '
        'CheckBoxVenus
        '
        Me.CheckBoxVenus.AutoSize = True
        Me.CheckBoxVenus.Checked = True
        Me.CheckBoxVenus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxVenus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxVenus.Location = New System.Drawing.Point(53, 14)
        Me.CheckBoxVenus.Name = "CheckBoxVenus"
        Me.CheckBoxVenus.Size = New System.Drawing.Size(45, 16)
        Me.CheckBoxVenus.TabIndex = 10
        Me.CheckBoxVenus.Text = "金星"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBoxKoseNumAsKoseColor)
        Me.GroupBox3.Controls.Add(Me.CheckBoxKoseNum)
        Me.GroupBox3.Controls.Add(Me.ProgressBarReadCatalog)
        Me.GroupBox3.Controls.Add(Me.CheckBoxKoseRealColorShow)
        Me.GroupBox3.Controls.Add(Me.CheckBoxKoseShineShow)
        Me.GroupBox3.Controls.Add(Me.RadioButtonCatalogHip)
        Me.GroupBox3.Controls.Add(Me.RadioButtonCatalogYale)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Controls.Add(Me.CheckBoxKoseSpectrumShow)
        Me.GroupBox3.Controls.Add(Me.CheckBoxKosemei)
        Me.GroupBox3.Controls.Add(Me.CheckBoxKisetsumei)
        Me.GroupBox3.Controls.Add(Me.NumericUpDownTokyu)
        Me.GroupBox3.Controls.Add(Me.CheckBoxKoseFill)
        Me.GroupBox3.Controls.Add(Me.CheckBoxKisetsu)
        Me.GroupBox3.Controls.Add(Me.CheckBoxSeizamei)
        Me.GroupBox3.Controls.Add(Me.CheckBoxSeizaSen)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Location = New System.Drawing.Point(2, 77)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(335, 112)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "星座・恒星の表示"
        '
        'CheckBoxKoseNumAsKoseColor
        '
        Me.CheckBoxKoseNumAsKoseColor.AutoSize = True
        Me.CheckBoxKoseNumAsKoseColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxKoseNumAsKoseColor.Location = New System.Drawing.Point(242, 75)
        Me.CheckBoxKoseNumAsKoseColor.Name = "CheckBoxKoseNumAsKoseColor"
        Me.CheckBoxKoseNumAsKoseColor.Size = New System.Drawing.Size(91, 16)
        Me.CheckBoxKoseNumAsKoseColor.TabIndex = 20
        Me.CheckBoxKoseNumAsKoseColor.Text = "恒星色で表示"
        Me.CheckBoxKoseNumAsKoseColor.UseVisualStyleBackColor = True
        '
        'CheckBoxKoseNum
        '
        Me.CheckBoxKoseNum.AutoSize = True
        Me.CheckBoxKoseNum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxKoseNum.Location = New System.Drawing.Point(183, 75)
        Me.CheckBoxKoseNum.Name = "CheckBoxKoseNum"
        Me.CheckBoxKoseNum.Size = New System.Drawing.Size(61, 16)
        Me.CheckBoxKoseNum.TabIndex = 13
        Me.CheckBoxKoseNum.Text = "HR番号"
        Me.CheckBoxKoseNum.UseVisualStyleBackColor = True
        '
        'ProgressBarReadCatalog
        '
        Me.ProgressBarReadCatalog.Location = New System.Drawing.Point(111, 13)
        Me.ProgressBarReadCatalog.Name = "ProgressBarReadCatalog"
        Me.ProgressBarReadCatalog.Size = New System.Drawing.Size(219, 14)
        Me.ProgressBarReadCatalog.TabIndex = 19
        '
        'CheckBoxKoseRealColorShow
        '
        Me.CheckBoxKoseRealColorShow.AutoSize = True
        Me.CheckBoxKoseRealColorShow.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKoseRealColorShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxKoseRealColorShow.Location = New System.Drawing.Point(7, 60)
        Me.CheckBoxKoseRealColorShow.Name = "CheckBoxKoseRealColorShow"
        Me.CheckBoxKoseRealColorShow.Size = New System.Drawing.Size(285, 16)
        Me.CheckBoxKoseRealColorShow.TabIndex = 18
        Me.CheckBoxKoseRealColorShow.Text = "実際色で表示（V-B色指数から推定/ヒッパルコス星表）"
        Me.CheckBoxKoseRealColorShow.UseVisualStyleBackColor = False
        '
        'CheckBoxKoseShineShow
        '
        Me.CheckBoxKoseShineShow.AutoSize = True
        Me.CheckBoxKoseShineShow.Checked = True
        Me.CheckBoxKoseShineShow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxKoseShineShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxKoseShineShow.Location = New System.Drawing.Point(96, 30)
        Me.CheckBoxKoseShineShow.Name = "CheckBoxKoseShineShow"
        Me.CheckBoxKoseShineShow.Size = New System.Drawing.Size(42, 16)
        Me.CheckBoxKoseShineShow.TabIndex = 17
        Me.CheckBoxKoseShineShow.Text = "輝き"
        '
        'RadioButtonCatalogHip
        '
        Me.RadioButtonCatalogHip.AutoSize = True
        Me.RadioButtonCatalogHip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonCatalogHip.Location = New System.Drawing.Point(222, 13)
        Me.RadioButtonCatalogHip.Name = "RadioButtonCatalogHip"
        Me.RadioButtonCatalogHip.Size = New System.Drawing.Size(98, 16)
        Me.RadioButtonCatalogHip.TabIndex = 15
        Me.RadioButtonCatalogHip.Text = "ヒッパルコス星表"
        Me.RadioButtonCatalogHip.UseVisualStyleBackColor = True
        '
        'RadioButtonCatalogYale
        '
        Me.RadioButtonCatalogYale.AutoSize = True
        Me.RadioButtonCatalogYale.Checked = True
        Me.RadioButtonCatalogYale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonCatalogYale.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonCatalogYale.Location = New System.Drawing.Point(119, 13)
        Me.RadioButtonCatalogYale.Name = "RadioButtonCatalogYale"
        Me.RadioButtonCatalogYale.Size = New System.Drawing.Size(106, 16)
        Me.RadioButtonCatalogYale.TabIndex = 16
        Me.RadioButtonCatalogYale.TabStop = True
        Me.RadioButtonCatalogYale.Text = "イェール輝星目録"
        Me.RadioButtonCatalogYale.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(3, 15)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(106, 12)
        Me.Label53.TabIndex = 14
        Me.Label53.Text = "・星表（恒星カタログ）"
        '
        'CheckBoxKoseSpectrumShow
        '
        Me.CheckBoxKoseSpectrumShow.AutoSize = True
        Me.CheckBoxKoseSpectrumShow.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKoseSpectrumShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxKoseSpectrumShow.Location = New System.Drawing.Point(7, 45)
        Me.CheckBoxKoseSpectrumShow.Name = "CheckBoxKoseSpectrumShow"
        Me.CheckBoxKoseSpectrumShow.Size = New System.Drawing.Size(171, 16)
        Me.CheckBoxKoseSpectrumShow.TabIndex = 13
        Me.CheckBoxKoseSpectrumShow.Text = "スペクトラム型に応じた色で表示"
        Me.CheckBoxKoseSpectrumShow.UseVisualStyleBackColor = False
        '
        'CheckBoxKosemei
        '
        Me.CheckBoxKosemei.AutoSize = True
        Me.CheckBoxKosemei.Checked = True
        Me.CheckBoxKosemei.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxKosemei.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxKosemei.Location = New System.Drawing.Point(7, 75)
        Me.CheckBoxKosemei.Name = "CheckBoxKosemei"
        Me.CheckBoxKosemei.Size = New System.Drawing.Size(173, 16)
        Me.CheckBoxKosemei.TabIndex = 10
        Me.CheckBoxKosemei.Text = "主な恒星名（北極星,１等星等）"
        '
        'CheckBoxKisetsumei
        '
        Me.CheckBoxKisetsumei.AutoSize = True
        Me.CheckBoxKisetsumei.Checked = True
        Me.CheckBoxKisetsumei.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxKisetsumei.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxKisetsumei.Location = New System.Drawing.Point(263, 90)
        Me.CheckBoxKisetsumei.Name = "CheckBoxKisetsumei"
        Me.CheckBoxKisetsumei.Size = New System.Drawing.Size(69, 16)
        Me.CheckBoxKisetsumei.TabIndex = 9
        Me.CheckBoxKisetsumei.Text = "季節線名"
        '
        'NumericUpDownTokyu
        '
        Me.NumericUpDownTokyu.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownTokyu.Location = New System.Drawing.Point(288, 29)
        Me.NumericUpDownTokyu.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NumericUpDownTokyu.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NumericUpDownTokyu.Name = "NumericUpDownTokyu"
        Me.NumericUpDownTokyu.Size = New System.Drawing.Size(43, 19)
        Me.NumericUpDownTokyu.TabIndex = 4
        Me.NumericUpDownTokyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownTokyu.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'CheckBoxKoseFill
        '
        Me.CheckBoxKoseFill.AutoSize = True
        Me.CheckBoxKoseFill.Checked = True
        Me.CheckBoxKoseFill.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxKoseFill.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxKoseFill.Location = New System.Drawing.Point(7, 30)
        Me.CheckBoxKoseFill.Name = "CheckBoxKoseFill"
        Me.CheckBoxKoseFill.Size = New System.Drawing.Size(75, 16)
        Me.CheckBoxKoseFill.TabIndex = 5
        Me.CheckBoxKoseFill.Text = "恒星を塗る"
        '
        'CheckBoxKisetsu
        '
        Me.CheckBoxKisetsu.AutoSize = True
        Me.CheckBoxKisetsu.Checked = True
        Me.CheckBoxKisetsu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxKisetsu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxKisetsu.Location = New System.Drawing.Point(142, 90)
        Me.CheckBoxKisetsu.Name = "CheckBoxKisetsu"
        Me.CheckBoxKisetsu.Size = New System.Drawing.Size(124, 16)
        Me.CheckBoxKisetsu.TabIndex = 7
        Me.CheckBoxKisetsu.Text = "季節線（大三角など）"
        '
        'CheckBoxSeizamei
        '
        Me.CheckBoxSeizamei.AutoSize = True
        Me.CheckBoxSeizamei.Checked = True
        Me.CheckBoxSeizamei.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSeizamei.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxSeizamei.Location = New System.Drawing.Point(63, 90)
        Me.CheckBoxSeizamei.Name = "CheckBoxSeizamei"
        Me.CheckBoxSeizamei.Size = New System.Drawing.Size(57, 16)
        Me.CheckBoxSeizamei.TabIndex = 8
        Me.CheckBoxSeizamei.Text = "星座名"
        '
        'CheckBoxSeizaSen
        '
        Me.CheckBoxSeizaSen.AutoSize = True
        Me.CheckBoxSeizaSen.Checked = True
        Me.CheckBoxSeizaSen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSeizaSen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxSeizaSen.Location = New System.Drawing.Point(7, 90)
        Me.CheckBoxSeizaSen.Name = "CheckBoxSeizaSen"
        Me.CheckBoxSeizaSen.Size = New System.Drawing.Size(57, 16)
        Me.CheckBoxSeizaSen.TabIndex = 6
        Me.CheckBoxSeizaSen.Text = "星座線"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(198, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "・最低等級[等星]"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.LabelOffset)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownOffset)
        Me.GroupBox2.Controls.Add(Me.Label54)
        Me.GroupBox2.Controls.Add(Me.RadioButtonModeTenkyugi)
        Me.GroupBox2.Controls.Add(Me.CheckBoxSabun)
        Me.GroupBox2.Controls.Add(Me.RadioButtonModeHayami)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownTenkyuR)
        Me.GroupBox2.Controls.Add(Me.LabelTenkyuR)
        Me.GroupBox2.Controls.Add(Me.ComboBoxSeiya)
        Me.GroupBox2.Location = New System.Drawing.Point(2, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(335, 69)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "天球全般"
        '
        'LabelOffset
        '
        Me.LabelOffset.AutoSize = True
        Me.LabelOffset.Location = New System.Drawing.Point(187, 50)
        Me.LabelOffset.Name = "LabelOffset"
        Me.LabelOffset.Size = New System.Drawing.Size(101, 12)
        Me.LabelOffset.TabIndex = 6
        Me.LabelOffset.Text = "・赤経オフセット（分）"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(228, 15)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(61, 12)
        Me.Label55.TabIndex = 16
        Me.Label55.Text = "・半径(mm)"
        '
        'NumericUpDownOffset
        '
        Me.NumericUpDownOffset.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownOffset.Location = New System.Drawing.Point(288, 44)
        Me.NumericUpDownOffset.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.NumericUpDownOffset.Minimum = New Decimal(New Integer() {360, 0, 0, -2147483648})
        Me.NumericUpDownOffset.Name = "NumericUpDownOffset"
        Me.NumericUpDownOffset.Size = New System.Drawing.Size(44, 19)
        Me.NumericUpDownOffset.TabIndex = 3
        Me.NumericUpDownOffset.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(3, 33)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(59, 12)
        Me.Label54.TabIndex = 15
        Me.Label54.Text = "・星図形式"
        '
        'RadioButtonModeTenkyugi
        '
        Me.RadioButtonModeTenkyugi.AutoSize = True
        Me.RadioButtonModeTenkyugi.Checked = True
        Me.RadioButtonModeTenkyugi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonModeTenkyugi.Location = New System.Drawing.Point(135, 31)
        Me.RadioButtonModeTenkyugi.Name = "RadioButtonModeTenkyugi"
        Me.RadioButtonModeTenkyugi.Size = New System.Drawing.Size(58, 16)
        Me.RadioButtonModeTenkyugi.TabIndex = 12
        Me.RadioButtonModeTenkyugi.TabStop = True
        Me.RadioButtonModeTenkyugi.Text = "天球儀"
        Me.RadioButtonModeTenkyugi.UseVisualStyleBackColor = True
        '
        'CheckBoxSabun
        '
        Me.CheckBoxSabun.AutoSize = True
        Me.CheckBoxSabun.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxSabun.Location = New System.Drawing.Point(8, 48)
        Me.CheckBoxSabun.Name = "CheckBoxSabun"
        Me.CheckBoxSabun.Size = New System.Drawing.Size(181, 16)
        Me.CheckBoxSabun.TabIndex = 14
        Me.CheckBoxSabun.Text = "差分作図（惑星・月の変化部分）"
        Me.CheckBoxSabun.UseVisualStyleBackColor = True
        '
        'RadioButtonModeHayami
        '
        Me.RadioButtonModeHayami.AutoSize = True
        Me.RadioButtonModeHayami.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonModeHayami.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonModeHayami.Location = New System.Drawing.Point(64, 31)
        Me.RadioButtonModeHayami.Name = "RadioButtonModeHayami"
        Me.RadioButtonModeHayami.Size = New System.Drawing.Size(70, 16)
        Me.RadioButtonModeHayami.TabIndex = 12
        Me.RadioButtonModeHayami.Text = "星座早見"
        Me.RadioButtonModeHayami.UseVisualStyleBackColor = True
        '
        'NumericUpDownTenkyuR
        '
        Me.NumericUpDownTenkyuR.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownTenkyuR.Location = New System.Drawing.Point(289, 12)
        Me.NumericUpDownTenkyuR.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDownTenkyuR.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDownTenkyuR.Name = "NumericUpDownTenkyuR"
        Me.NumericUpDownTenkyuR.Size = New System.Drawing.Size(43, 19)
        Me.NumericUpDownTenkyuR.TabIndex = 2
        Me.NumericUpDownTenkyuR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownTenkyuR.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'LabelTenkyuR
        '
        Me.LabelTenkyuR.AutoSize = True
        Me.LabelTenkyuR.Location = New System.Drawing.Point(3, 15)
        Me.LabelTenkyuR.Name = "LabelTenkyuR"
        Me.LabelTenkyuR.Size = New System.Drawing.Size(126, 12)
        Me.LabelTenkyuR.TabIndex = 1
        Me.LabelTenkyuR.Text = "・天球サイズ 用紙で指定"
        '
        'ComboBoxSeiya
        '
        Me.ComboBoxSeiya.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBoxSeiya.FormattingEnabled = True
        Me.ComboBoxSeiya.Location = New System.Drawing.Point(130, 11)
        Me.ComboBoxSeiya.Name = "ComboBoxSeiya"
        Me.ComboBoxSeiya.Size = New System.Drawing.Size(86, 20)
        Me.ComboBoxSeiya.TabIndex = 1
        '
        'TabPageStand
        '
        Me.TabPageStand.Controls.Add(Me.LinkLabelDraw2)
        Me.TabPageStand.Controls.Add(Me.GroupBox19)
        Me.TabPageStand.Controls.Add(Me.TextBox10)
        Me.TabPageStand.Controls.Add(Me.GroupBox24)
        Me.TabPageStand.Controls.Add(Me.PictureBox1)
        Me.TabPageStand.Controls.Add(Me.GroupBox21)
        Me.TabPageStand.Location = New System.Drawing.Point(4, 40)
        Me.TabPageStand.Name = "TabPageStand"
        Me.TabPageStand.Size = New System.Drawing.Size(340, 526)
        Me.TabPageStand.TabIndex = 5
        Me.TabPageStand.Text = "▲架台◎目盛環"
        Me.TabPageStand.UseVisualStyleBackColor = True
        '
        'LinkLabelDraw2
        '
        Me.LinkLabelDraw2.AutoSize = True
        Me.LinkLabelDraw2.BackColor = System.Drawing.Color.White
        Me.LinkLabelDraw2.Location = New System.Drawing.Point(103, 369)
        Me.LinkLabelDraw2.Name = "LinkLabelDraw2"
        Me.LinkLabelDraw2.Size = New System.Drawing.Size(149, 12)
        Me.LinkLabelDraw2.TabIndex = 10
        Me.LinkLabelDraw2.TabStop = True
        Me.LinkLabelDraw2.Text = "現在の設定で架台を作図する"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label60)
        Me.GroupBox19.Controls.Add(Me.ButtonMonoc)
        Me.GroupBox19.Location = New System.Drawing.Point(2, 314)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(335, 46)
        Me.GroupBox19.TabIndex = 13
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "その他"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(3, 18)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(119, 12)
        Me.Label60.TabIndex = 6
        Me.Label60.Text = "・白黒印刷用簡単設定"
        '
        'ButtonMonoc
        '
        Me.ButtonMonoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMonoc.Location = New System.Drawing.Point(138, 13)
        Me.ButtonMonoc.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonMonoc.Name = "ButtonMonoc"
        Me.ButtonMonoc.Size = New System.Drawing.Size(96, 22)
        Me.ButtonMonoc.TabIndex = 0
        Me.ButtonMonoc.Text = "□■簡単設定"
        Me.ButtonMonoc.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(125, 402)
        Me.TextBox10.Multiline = True
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(212, 119)
        Me.TextBox10.TabIndex = 12
        Me.TextBox10.Text = "←左の立体が小菱形立方八面体（複数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " の名称で呼ばれる）。正方形と正三角形" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 計26面からなる半正多面体（アルキメデス" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " の立体）の一種。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・半正多面体とは凸な一様多面体のうち" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 正多面体を除いたもの" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・一様多面体とは面が正多角形で頂点形" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 状が合同なもの"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Label61)
        Me.GroupBox24.Controls.Add(Me.Label59)
        Me.GroupBox24.Controls.Add(Me.NumericUpDownYohakuWidth)
        Me.GroupBox24.Controls.Add(Me.Label45)
        Me.GroupBox24.Controls.Add(Me.NumericUpDownWakuWidth)
        Me.GroupBox24.Location = New System.Drawing.Point(2, 5)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(335, 60)
        Me.GroupBox24.TabIndex = 12
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "目盛環"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.Location = New System.Drawing.Point(6, 40)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(220, 11)
        Me.Label61.TabIndex = 8
        Me.Label61.Text = "※[時刻]目盛り環と[月日]目盛り環は同じ幅です"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(175, 17)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(99, 12)
        Me.Label59.TabIndex = 7
        Me.Label59.Text = "・周囲の余白（mm）"
        '
        'NumericUpDownYohakuWidth
        '
        Me.NumericUpDownYohakuWidth.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownYohakuWidth.Location = New System.Drawing.Point(284, 13)
        Me.NumericUpDownYohakuWidth.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.NumericUpDownYohakuWidth.Minimum = New Decimal(New Integer() {360, 0, 0, -2147483648})
        Me.NumericUpDownYohakuWidth.Name = "NumericUpDownYohakuWidth"
        Me.NumericUpDownYohakuWidth.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDownYohakuWidth.TabIndex = 6
        Me.NumericUpDownYohakuWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(3, 17)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(107, 12)
        Me.Label45.TabIndex = 5
        Me.Label45.Text = "・目盛り環の幅（mm）"
        '
        'NumericUpDownWakuWidth
        '
        Me.NumericUpDownWakuWidth.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWakuWidth.Location = New System.Drawing.Point(118, 13)
        Me.NumericUpDownWakuWidth.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.NumericUpDownWakuWidth.Minimum = New Decimal(New Integer() {360, 0, 0, -2147483648})
        Me.NumericUpDownWakuWidth.Name = "NumericUpDownWakuWidth"
        Me.NumericUpDownWakuWidth.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDownWakuWidth.TabIndex = 4
        Me.NumericUpDownWakuWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.小菱形立方八面体
        Me.PictureBox1.Location = New System.Drawing.Point(2, 402)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(122, 119)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.CheckBoxLegendBackColor)
        Me.GroupBox21.Controls.Add(Me.CheckBoxKita)
        Me.GroupBox21.Controls.Add(Me.Label50)
        Me.GroupBox21.Controls.Add(Me.Label49)
        Me.GroupBox21.Controls.Add(Me.ComboBoxName)
        Me.GroupBox21.Controls.Add(Me.CheckBoxUserTitle)
        Me.GroupBox21.Controls.Add(Me.TextBoxUserText)
        Me.GroupBox21.Controls.Add(Me.CheckBoxMaker)
        Me.GroupBox21.Controls.Add(Me.CheckBoxLegend)
        Me.GroupBox21.Controls.Add(Me.CheckBoxLatLong)
        Me.GroupBox21.Controls.Add(Me.CheckBoxLocation)
        Me.GroupBox21.Controls.Add(Me.CheckBoxYear)
        Me.GroupBox21.Controls.Add(Me.CheckBoxName)
        Me.GroupBox21.Controls.Add(Me.CheckBoxHoui)
        Me.GroupBox21.Controls.Add(Me.CheckBoxChihei)
        Me.GroupBox21.Location = New System.Drawing.Point(2, 69)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(335, 239)
        Me.GroupBox21.TabIndex = 12
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "架台上の表示"
        '
        'CheckBoxLegendBackColor
        '
        Me.CheckBoxLegendBackColor.AutoSize = True
        Me.CheckBoxLegendBackColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxLegendBackColor.Location = New System.Drawing.Point(5, 158)
        Me.CheckBoxLegendBackColor.Name = "CheckBoxLegendBackColor"
        Me.CheckBoxLegendBackColor.Size = New System.Drawing.Size(203, 16)
        Me.CheckBoxLegendBackColor.TabIndex = 14
        Me.CheckBoxLegendBackColor.Text = "凡例の背景色を天球の色と同じにする"
        Me.CheckBoxLegendBackColor.UseVisualStyleBackColor = True
        '
        'CheckBoxKita
        '
        Me.CheckBoxKita.AutoSize = True
        Me.CheckBoxKita.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxKita.Location = New System.Drawing.Point(144, 60)
        Me.CheckBoxKita.Name = "CheckBoxKita"
        Me.CheckBoxKita.Size = New System.Drawing.Size(69, 16)
        Me.CheckBoxKita.TabIndex = 13
        Me.CheckBoxKita.Text = "方位（北）"
        Me.CheckBoxKita.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(6, 35)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(322, 22)
        Me.Label50.TabIndex = 12
        Me.Label50.Text = "※北海道の高緯度地域では架台の最高部が地平線の高さにになる場合" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　があります"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(122, 194)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(199, 11)
        Me.Label49.TabIndex = 12
        Me.Label49.Text = "※学校名やイベント名などに利用してください"
        '
        'ComboBoxName
        '
        Me.ComboBoxName.FormattingEnabled = True
        Me.ComboBoxName.Location = New System.Drawing.Point(142, 76)
        Me.ComboBoxName.Name = "ComboBoxName"
        Me.ComboBoxName.Size = New System.Drawing.Size(185, 20)
        Me.ComboBoxName.TabIndex = 12
        '
        'CheckBoxUserTitle
        '
        Me.CheckBoxUserTitle.AutoSize = True
        Me.CheckBoxUserTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxUserTitle.Location = New System.Drawing.Point(5, 190)
        Me.CheckBoxUserTitle.Name = "CheckBoxUserTitle"
        Me.CheckBoxUserTitle.Size = New System.Drawing.Size(112, 16)
        Me.CheckBoxUserTitle.TabIndex = 12
        Me.CheckBoxUserTitle.Text = "上記の表記を変更"
        Me.CheckBoxUserTitle.UseVisualStyleBackColor = True
        '
        'TextBoxUserText
        '
        Me.TextBoxUserText.Location = New System.Drawing.Point(21, 207)
        Me.TextBoxUserText.Name = "TextBoxUserText"
        Me.TextBoxUserText.Size = New System.Drawing.Size(306, 19)
        Me.TextBoxUserText.TabIndex = 12
        '
        'CheckBoxMaker
        '
        Me.CheckBoxMaker.AutoSize = True
        Me.CheckBoxMaker.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxMaker.Location = New System.Drawing.Point(5, 174)
        Me.CheckBoxMaker.Name = "CheckBoxMaker"
        Me.CheckBoxMaker.Size = New System.Drawing.Size(269, 16)
        Me.CheckBoxMaker.TabIndex = 12
        Me.CheckBoxMaker.Text = "考案・制作者（サンプル星空工房）　※削除・変更可"
        Me.CheckBoxMaker.UseVisualStyleBackColor = True
        '
        'CheckBoxLegend
        '
        Me.CheckBoxLegend.AutoSize = True
        Me.CheckBoxLegend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxLegend.Location = New System.Drawing.Point(5, 142)
        Me.CheckBoxLegend.Name = "CheckBoxLegend"
        Me.CheckBoxLegend.Size = New System.Drawing.Size(299, 16)
        Me.CheckBoxLegend.TabIndex = 12
        Me.CheckBoxLegend.Text = "凡例（恒星の等級・スペクトル型・惑星・メシエ天体の種類）"
        Me.CheckBoxLegend.UseVisualStyleBackColor = True
        '
        'CheckBoxLatLong
        '
        Me.CheckBoxLatLong.AutoSize = True
        Me.CheckBoxLatLong.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxLatLong.Location = New System.Drawing.Point(5, 126)
        Me.CheckBoxLatLong.Name = "CheckBoxLatLong"
        Me.CheckBoxLatLong.Size = New System.Drawing.Size(181, 16)
        Me.CheckBoxLatLong.TabIndex = 12
        Me.CheckBoxLatLong.Text = "観測地の緯度経度（東経・北緯）"
        Me.CheckBoxLatLong.UseVisualStyleBackColor = True
        '
        'CheckBoxLocation
        '
        Me.CheckBoxLocation.AutoSize = True
        Me.CheckBoxLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxLocation.Location = New System.Drawing.Point(5, 110)
        Me.CheckBoxLocation.Name = "CheckBoxLocation"
        Me.CheckBoxLocation.Size = New System.Drawing.Size(183, 16)
        Me.CheckBoxLocation.TabIndex = 12
        Me.CheckBoxLocation.Text = "観測地（都道府県名・市町村名）"
        Me.CheckBoxLocation.UseVisualStyleBackColor = True
        '
        'CheckBoxYear
        '
        Me.CheckBoxYear.AutoSize = True
        Me.CheckBoxYear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxYear.Location = New System.Drawing.Point(5, 93)
        Me.CheckBoxYear.Name = "CheckBoxYear"
        Me.CheckBoxYear.Size = New System.Drawing.Size(93, 16)
        Me.CheckBoxYear.TabIndex = 12
        Me.CheckBoxYear.Text = "○年（○月）版"
        Me.CheckBoxYear.UseVisualStyleBackColor = True
        '
        'CheckBoxName
        '
        Me.CheckBoxName.AutoSize = True
        Me.CheckBoxName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxName.Location = New System.Drawing.Point(5, 77)
        Me.CheckBoxName.Name = "CheckBoxName"
        Me.CheckBoxName.Size = New System.Drawing.Size(139, 16)
        Me.CheckBoxName.TabIndex = 12
        Me.CheckBoxName.Text = "天球立体の名称（選択）"
        Me.CheckBoxName.UseVisualStyleBackColor = True
        '
        'CheckBoxHoui
        '
        Me.CheckBoxHoui.AutoSize = True
        Me.CheckBoxHoui.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxHoui.Location = New System.Drawing.Point(5, 60)
        Me.CheckBoxHoui.Name = "CheckBoxHoui"
        Me.CheckBoxHoui.Size = New System.Drawing.Size(105, 16)
        Me.CheckBoxHoui.TabIndex = 12
        Me.CheckBoxHoui.Text = "方位（東・西・南）"
        Me.CheckBoxHoui.UseVisualStyleBackColor = True
        '
        'CheckBoxChihei
        '
        Me.CheckBoxChihei.AutoSize = True
        Me.CheckBoxChihei.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxChihei.Location = New System.Drawing.Point(5, 18)
        Me.CheckBoxChihei.Name = "CheckBoxChihei"
        Me.CheckBoxChihei.Size = New System.Drawing.Size(91, 16)
        Me.CheckBoxChihei.TabIndex = 12
        Me.CheckBoxChihei.Text = "地平線の位置"
        Me.CheckBoxChihei.UseVisualStyleBackColor = True
        '
        'TabPagePlanet
        '
        Me.TabPagePlanet.AutoScroll = True
        Me.TabPagePlanet.Controls.Add(Me.Label62)
        Me.TabPagePlanet.Controls.Add(Me.PictureBox2)
        Me.TabPagePlanet.Controls.Add(Me.GroupBoxPlanet)
        Me.TabPagePlanet.Location = New System.Drawing.Point(4, 40)
        Me.TabPagePlanet.Name = "TabPagePlanet"
        Me.TabPagePlanet.Size = New System.Drawing.Size(340, 526)
        Me.TabPagePlanet.TabIndex = 4
        Me.TabPagePlanet.Text = "惑星表示の月別指定"
        Me.TabPagePlanet.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(212, 509)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(53, 12)
        Me.Label62.TabIndex = 3
        Me.Label62.Text = "（完成形）"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.天象儀
        Me.PictureBox2.Location = New System.Drawing.Point(96, 332)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(237, 174)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'GroupBoxPlanet
        '
        Me.GroupBoxPlanet.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBoxPlanet.Controls.Add(Me.Label47)
        Me.GroupBoxPlanet.Controls.Add(Me.PictureBox4)
        Me.GroupBoxPlanet.Location = New System.Drawing.Point(3, 6)
        Me.GroupBoxPlanet.Name = "GroupBoxPlanet"
        Me.GroupBoxPlanet.Size = New System.Drawing.Size(330, 324)
        Me.GroupBoxPlanet.TabIndex = 1
        Me.GroupBoxPlanet.TabStop = False
        Me.GroupBoxPlanet.Text = "惑星を表示する日"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 67.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxJpt1, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxStn13, 5, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxJpt13, 4, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrs1, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelVns, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrs13, 3, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxVns13, 2, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxVns1, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxStn1, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxStn12, 5, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxJpt12, 4, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelMrs, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrs12, 3, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxVns12, 2, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxStn11, 5, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelJpt, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxJpt11, 4, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelStn, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxVns11, 2, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrs11, 3, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxJpt10, 4, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxStn9, 5, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxVns10, 2, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxVns2, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrs10, 3, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxStn8, 5, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxJpt9, 4, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrs2, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxStn7, 5, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxVns9, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxJpt2, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxJpt8, 4, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrs9, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxStn2, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxStn6, 5, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxVns3, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrs3, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxVns8, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxJpt7, 4, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxJpt3, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxStn5, 5, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrs8, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxStn3, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxVns4, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrs4, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxJpt6, 4, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxVns7, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxStn4, 5, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxJpt4, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxVns5, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrs5, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrs7, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxJpt5, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxVns6, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrs6, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxStn10, 5, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelMrc, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label31, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label34, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label36, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label37, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label38, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label39, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label40, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label41, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label42, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label56, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrc2, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrc3, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrc4, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrc5, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrc6, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrc7, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrc8, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrc9, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrc10, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrc11, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrc12, 1, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrc13, 1, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxMrc1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32, 0, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 35)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 15
    End Sub

End Class
