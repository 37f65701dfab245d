Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeHelpTabsAndForm()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolStripHdml.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripHdmlButtonOpen, Me.ToolStripHdmlButtonSave, Me.ToolStripHdmlButtonClose, Me.toolStripSeparator25, Me.ToolStripHdmlButtonSetAndDraw, Me.ToolStripSeparator29})
        Me.ToolStripHdml.Location = New System.Drawing.Point(3, 3)
        Me.ToolStripHdml.Name = "ToolStripHdml"
        Me.ToolStripHdml.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripHdml.Size = New System.Drawing.Size(699, 25)
        Me.ToolStripHdml.TabIndex = 46
        Me.ToolStripHdml.Text = "開く"
        '
        'ToolStripHdmlButtonOpen
        '
        Me.ToolStripHdmlButtonOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripHdmlButtonOpen.Image = CType(resources.GetObject("ToolStripHdmlButtonOpen.Image"), System.Drawing.Image)
        Me.ToolStripHdmlButtonOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripHdmlButtonOpen.Name = "ToolStripHdmlButtonOpen"
        Me.ToolStripHdmlButtonOpen.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripHdmlButtonOpen.Text = "開く(&O)"
        '
        'ToolStripHdmlButtonSave
        '
        Me.ToolStripHdmlButtonSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripHdmlButtonSave.Image = CType(resources.GetObject("ToolStripHdmlButtonSave.Image"), System.Drawing.Image)
        Me.ToolStripHdmlButtonSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripHdmlButtonSave.Name = "ToolStripHdmlButtonSave"
        Me.ToolStripHdmlButtonSave.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripHdmlButtonSave.Text = "保存(&S)"
        '
        'ToolStripHdmlButtonClose
        '
        Me.ToolStripHdmlButtonClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripHdmlButtonClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripHdmlButtonClose.Image = CType(resources.GetObject("ToolStripHdmlButtonClose.Image"), System.Drawing.Image)
        Me.ToolStripHdmlButtonClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripHdmlButtonClose.Name = "ToolStripHdmlButtonClose"
        Me.ToolStripHdmlButtonClose.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripHdmlButtonClose.Text = "閉じる"
        '
        'toolStripSeparator25
        '
        Me.toolStripSeparator25.Name = "toolStripSeparator25"
        Me.toolStripSeparator25.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripHdmlButtonSetAndDraw
        '
        Me.ToolStripHdmlButtonSetAndDraw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripHdmlButtonSetAndDraw.Image = Global.tenshogi.My.Resources.Resources.btn_draw2
        Me.ToolStripHdmlButtonSetAndDraw.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripHdmlButtonSetAndDraw.Name = "ToolStripHdmlButtonSetAndDraw"
        Me.ToolStripHdmlButtonSetAndDraw.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripHdmlButtonSetAndDraw.Text = "この設定で作図"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(6, 25)
        '
        'TabPageDoc
        '
        Me.TabPageDoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPageDoc.Controls.Add(Me.TextBoxDoc)
        Me.TabPageDoc.Controls.Add(Me.ToolStripDoc)
        Me.TabPageDoc.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDoc.Name = "TabPageDoc"
        Me.TabPageDoc.Size = New System.Drawing.Size(707, 576)
        Me.TabPageDoc.TabIndex = 6
        Me.TabPageDoc.Text = "ドキュメント"
        Me.TabPageDoc.UseVisualStyleBackColor = True
        '
        'TextBoxDoc
        '
        Me.TextBoxDoc.BackColor = System.Drawing.Color.White
        Me.TextBoxDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxDoc.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxDoc.Location = New System.Drawing.Point(0, 25)
        Me.TextBoxDoc.Multiline = True
        Me.TextBoxDoc.Name = "TextBoxDoc"
        Me.TextBoxDoc.ReadOnly = True
        Me.TextBoxDoc.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxDoc.Size = New System.Drawing.Size(705, 549)
        Me.TextBoxDoc.TabIndex = 0
        '
        'ToolStripDoc
        '
        Me.ToolStripDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripDoc.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDocButtonClose})
        Me.ToolStripDoc.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripDoc.Name = "ToolStripDoc"
        Me.ToolStripDoc.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripDoc.Size = New System.Drawing.Size(705, 25)
        Me.ToolStripDoc.TabIndex = 1
        Me.ToolStripDoc.Text = "閉じる"
        '
        'ToolStripDocButtonClose
        '
        Me.ToolStripDocButtonClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripDocButtonClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDocButtonClose.Image = CType(resources.GetObject("ToolStripDocButtonClose.Image"), System.Drawing.Image)
        Me.ToolStripDocButtonClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDocButtonClose.Name = "ToolStripDocButtonClose"
        Me.ToolStripDocButtonClose.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripDocButtonClose.Text = "ToolStripButton25"
        '
        'TabPageHome
        '
        Me.TabPageHome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPageHome.Controls.Add(Me.ToolStripHome)
        Me.TabPageHome.Controls.Add(Me.WebBrowser1)
        Me.TabPageHome.Location = New System.Drawing.Point(4, 22)
        Me.TabPageHome.Name = "TabPageHome"
        Me.TabPageHome.Size = New System.Drawing.Size(707, 576)
        Me.TabPageHome.TabIndex = 5
        Me.TabPageHome.Text = "サポートページ"
        Me.TabPageHome.UseVisualStyleBackColor = True
        '
        'ToolStripHome
        '
        Me.ToolStripHome.CanOverflow = False
        Me.ToolStripHome.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator26, Me.ToolStripHomeButtonBck, Me.ToolStripHomeButtonFwd, Me.ToolStripHomeButtonRld, Me.ToolStripHomeButtonStp, Me.ToolStripHomeButtonHm, Me.ToolStripSeparator27, Me.ToolStripHomeLabelAdrs, Me.ToolStripHomeTextBoxAdrs, Me.ToolStripHomeButtonGo, Me.ToolStripHomeButtonClose})
        Me.ToolStripHome.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripHome.Name = "ToolStripHome"
        Me.ToolStripHome.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripHome.Size = New System.Drawing.Size(705, 25)
        Me.ToolStripHome.TabIndex = 15
        Me.ToolStripHome.Text = "ToolStrip2"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripHomeButtonBck
        '
        Me.ToolStripHomeButtonBck.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripHomeButtonBck.Image = CType(resources.GetObject("ToolStripHomeButtonBck.Image"), System.Drawing.Image)
        Me.ToolStripHomeButtonBck.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripHomeButtonBck.Name = "ToolStripHomeButtonBck"
        Me.ToolStripHomeButtonBck.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripHomeButtonBck.Text = "戻る"
        '
        'ToolStripHomeButtonFwd
        '
        Me.ToolStripHomeButtonFwd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripHomeButtonFwd.Image = CType(resources.GetObject("ToolStripHomeButtonFwd.Image"), System.Drawing.Image)
        Me.ToolStripHomeButtonFwd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripHomeButtonFwd.Name = "ToolStripHomeButtonFwd"
        Me.ToolStripHomeButtonFwd.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripHomeButtonFwd.Text = "進む"
        '
        'ToolStripHomeButtonRld
        '
        Me.ToolStripHomeButtonRld.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripHomeButtonRld.Image = CType(resources.GetObject("ToolStripHomeButtonRld.Image"), System.Drawing.Image)
        Me.ToolStripHomeButtonRld.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripHomeButtonRld.Name = "ToolStripHomeButtonRld"
        Me.ToolStripHomeButtonRld.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripHomeButtonRld.Text = "再読み込み"
        '
        'ToolStripHomeButtonStp
        '
        Me.ToolStripHomeButtonStp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripHomeButtonStp.Image = CType(resources.GetObject("ToolStripHomeButtonStp.Image"), System.Drawing.Image)
        Me.ToolStripHomeButtonStp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripHomeButtonStp.Name = "ToolStripHomeButtonStp"
        Me.ToolStripHomeButtonStp.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripHomeButtonStp.Text = "中止"
        '
        'ToolStripHomeButtonHm
        '
        Me.ToolStripHomeButtonHm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripHomeButtonHm.Image = CType(resources.GetObject("ToolStripHomeButtonHm.Image"), System.Drawing.Image)
        Me.ToolStripHomeButtonHm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripHomeButtonHm.Name = "ToolStripHomeButtonHm"
        Me.ToolStripHomeButtonHm.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripHomeButtonHm.Text = "ホーム"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripHomeLabelAdrs
        '
        Me.ToolStripHomeLabelAdrs.Name = "ToolStripHomeLabelAdrs"
        Me.ToolStripHomeLabelAdrs.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripHomeLabelAdrs.Text = "アドレス"
        '
        'ToolStripHomeTextBoxAdrs
        '
        Me.ToolStripHomeTextBoxAdrs.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ToolStripHomeTextBoxAdrs.Name = "ToolStripHomeTextBoxAdrs"
        Me.ToolStripHomeTextBoxAdrs.Size = New System.Drawing.Size(400, 25)
        '
        'ToolStripHomeButtonGo
        '
        Me.ToolStripHomeButtonGo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripHomeButtonGo.Image = CType(resources.GetObject("ToolStripHomeButtonGo.Image"), System.Drawing.Image)
        Me.ToolStripHomeButtonGo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripHomeButtonGo.Name = "ToolStripHomeButtonGo"
        Me.ToolStripHomeButtonGo.Size = New System.Drawing.Size(26, 22)
        Me.ToolStripHomeButtonGo.Text = "Go"
        '
        'ToolStripHomeButtonClose
        '
        Me.ToolStripHomeButtonClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripHomeButtonClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripHomeButtonClose.Image = CType(resources.GetObject("ToolStripHomeButtonClose.Image"), System.Drawing.Image)
        Me.ToolStripHomeButtonClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripHomeButtonClose.Name = "ToolStripHomeButtonClose"
        Me.ToolStripHomeButtonClose.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripHomeButtonClose.Text = "閉じる"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.Location = New System.Drawing.Point(3, 28)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(738, 537)
        Me.WebBrowser1.TabIndex = 13
        '
        'TabPageMake
        '
        Me.TabPageMake.AutoScroll = True
        Me.TabPageMake.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPageMake.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPageMake.Controls.Add(Me.PanelHowtoMake)
        Me.TabPageMake.Controls.Add(Me.ToolStripHowtoMake)
        Me.TabPageMake.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMake.Name = "TabPageMake"
        Me.TabPageMake.Size = New System.Drawing.Size(707, 576)
        Me.TabPageMake.TabIndex = 7
        Me.TabPageMake.Text = "組み立て方"
        '
        'PanelHowtoMake
        '
        Me.PanelHowtoMake.AutoScroll = True
        Me.PanelHowtoMake.Controls.Add(Me.PictureBoxHowtoMake)
        Me.PanelHowtoMake.Controls.Add(Me.PanelHowtoMakeKage)
        Me.PanelHowtoMake.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelHowtoMake.Location = New System.Drawing.Point(0, 25)
        Me.PanelHowtoMake.Name = "PanelHowtoMake"
        Me.PanelHowtoMake.Size = New System.Drawing.Size(705, 549)
        Me.PanelHowtoMake.TabIndex = 24
        '
        'PictureBoxHowtoMake
        '
        Me.PictureBoxHowtoMake.BackColor = System.Drawing.Color.White
        Me.PictureBoxHowtoMake.Location = New System.Drawing.Point(9, 9)
        Me.PictureBoxHowtoMake.Name = "PictureBoxHowtoMake"
        Me.PictureBoxHowtoMake.Size = New System.Drawing.Size(172, 156)
        Me.PictureBoxHowtoMake.TabIndex = 22
        Me.PictureBoxHowtoMake.TabStop = False
        '
        'PanelHowtoMakeKage
        '
        Me.PanelHowtoMakeKage.Location = New System.Drawing.Point(19, 20)
        Me.PanelHowtoMakeKage.Name = "PanelHowtoMakeKage"
        Me.PanelHowtoMakeKage.Size = New System.Drawing.Size(171, 157)
        Me.PanelHowtoMakeKage.TabIndex = 23
        '
        'ToolStripHowtoMake
        '
        Me.ToolStripHowtoMake.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripHowtoMake.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonHowtoClose, Me.ToolStripButtonHowtoPrint, Me.ToolStripButtonHowtoPreview, Me.ToolStripButtonHowtoSetting, Me.ToolStripSeparator30})
        Me.ToolStripHowtoMake.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripHowtoMake.Name = "ToolStripHowtoMake"
        Me.ToolStripHowtoMake.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripHowtoMake.Size = New System.Drawing.Size(705, 25)
        Me.ToolStripHowtoMake.TabIndex = 24
        Me.ToolStripHowtoMake.Text = "閉じる"
        '
        'ToolStripButtonHowtoClose
        '
        Me.ToolStripButtonHowtoClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButtonHowtoClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonHowtoClose.Image = CType(resources.GetObject("ToolStripButtonHowtoClose.Image"), System.Drawing.Image)
        Me.ToolStripButtonHowtoClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonHowtoClose.Name = "ToolStripButtonHowtoClose"
        Me.ToolStripButtonHowtoClose.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonHowtoClose.Text = "閉じる"
        '
        'ToolStripButtonHowtoPrint
        '
        Me.ToolStripButtonHowtoPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonHowtoPrint.Image = CType(resources.GetObject("ToolStripButtonHowtoPrint.Image"), System.Drawing.Image)
        Me.ToolStripButtonHowtoPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonHowtoPrint.Name = "ToolStripButtonHowtoPrint"
        Me.ToolStripButtonHowtoPrint.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonHowtoPrint.Text = "組み立て方印刷"
        '
        'ToolStripButtonHowtoPreview
        '
        Me.ToolStripButtonHowtoPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonHowtoPreview.Image = CType(resources.GetObject("ToolStripButtonHowtoPreview.Image"), System.Drawing.Image)
        Me.ToolStripButtonHowtoPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonHowtoPreview.Name = "ToolStripButtonHowtoPreview"
        Me.ToolStripButtonHowtoPreview.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonHowtoPreview.Text = "組み立て方印刷プレビュー"
        '
        'ToolStripButtonHowtoSetting
        '
        Me.ToolStripButtonHowtoSetting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonHowtoSetting.Image = CType(resources.GetObject("ToolStripButtonHowtoSetting.Image"), System.Drawing.Image)
        Me.ToolStripButtonHowtoSetting.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonHowtoSetting.Name = "ToolStripButtonHowtoSetting"
        Me.ToolStripButtonHowtoSetting.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonHowtoSetting.Text = "組み立て方印刷ページ設定"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(6, 25)
        '
        'Panel9
        '
        Me.Panel9.AutoScroll = True
        Me.Panel9.AutoScrollMargin = New System.Drawing.Size(1, 1)
        Me.Panel9.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel9.Controls.Add(Me.TextBox5)
        Me.Panel9.Controls.Add(Me.PictureBox5)
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(3, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(550, 563)
        Me.Panel9.TabIndex = 36
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(200, 21)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(13, 22)
        Me.TextBox5.TabIndex = 11
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.White
        Me.PictureBox5.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(216, 261)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 7
        Me.PictureBox5.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Silver
        Me.Panel10.Location = New System.Drawing.Point(15, 15)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(225, 272)
        Me.Panel10.TabIndex = 8
        '
        'Panel11
        '
        Me.Panel11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel11.AutoScroll = True
        Me.Panel11.AutoScrollMargin = New System.Drawing.Size(1, 1)
        Me.Panel11.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel11.Controls.Add(Me.TextBox6)
        Me.Panel11.Controls.Add(Me.PictureBox6)
        Me.Panel11.Controls.Add(Me.Panel12)
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(556, 569)
        Me.Panel11.TabIndex = 37
        '
        'TextBox6
        '
        Me.TextBox6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6.Location = New System.Drawing.Point(41, 25)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(80, 19)
        Me.TextBox6.TabIndex = 9
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.White
        Me.PictureBox6.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(182, 277)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 7
        Me.PictureBox6.TabStop = False
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Silver
        Me.Panel12.Location = New System.Drawing.Point(15, 15)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(189, 280)
        Me.Panel12.TabIndex = 8
        '
        'Panel13
        '
        Me.Panel13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel13.AutoScroll = True
        Me.Panel13.AutoScrollMargin = New System.Drawing.Size(1, 1)
        Me.Panel13.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel13.Controls.Add(Me.TextBox7)
        Me.Panel13.Controls.Add(Me.PictureBox7)
        Me.Panel13.Controls.Add(Me.Panel14)
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(556, 569)
        Me.Panel13.TabIndex = 37
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(20, 20)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(87, 22)
        Me.TextBox7.TabIndex = 10
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.White
        Me.PictureBox7.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(146, 245)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 7
        Me.PictureBox7.TabStop = False
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Silver
        Me.Panel14.Location = New System.Drawing.Point(15, 15)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(151, 244)
        Me.Panel14.TabIndex = 8
        '
        'Panel15
        '
        Me.Panel15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel15.AutoScroll = True
        Me.Panel15.AutoScrollMargin = New System.Drawing.Size(1, 1)
        Me.Panel15.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel15.Controls.Add(Me.TextBox8)
        Me.Panel15.Controls.Add(Me.PictureBox8)
        Me.Panel15.Controls.Add(Me.Panel16)
        Me.Panel15.Location = New System.Drawing.Point(0, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(556, 571)
        Me.Panel15.TabIndex = 37
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(88, 23)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(85, 22)
        Me.TextBox8.TabIndex = 10
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.White
        Me.PictureBox8.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(191, 305)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.TabIndex = 7
        Me.PictureBox8.TabStop = False
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Silver
        Me.Panel16.Location = New System.Drawing.Point(15, 15)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(211, 324)
        Me.Panel16.TabIndex = 8
        '
        'TextBox9
        '
        Me.TextBox9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(0, 31)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(559, 538)
        Me.TextBox9.TabIndex = 11
        '
        'PrintDialog2
        '
        Me.PrintDialog2.UseEXDialog = True
        '
        'PrintPreviewDialog2
        '
        Me.PrintPreviewDialog2.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog2.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog2.ClientSize = New System.Drawing.Size(398, 298)
        Me.PrintPreviewDialog2.Enabled = True
        Me.PrintPreviewDialog2.Icon = CType(resources.GetObject("PrintPreviewDialog2.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog2.Name = "PrintPreviewDialog2"
        Me.PrintPreviewDialog2.Visible = False
        '
        'ComboBoxImageSize
        '
        Me.ComboBoxImageSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxImageSize.FormattingEnabled = True
        Me.ComboBoxImageSize.Location = New System.Drawing.Point(383, 27)
        Me.ComboBoxImageSize.Name = "ComboBoxImageSize"
        Me.ComboBoxImageSize.Size = New System.Drawing.Size(49, 20)
        Me.ComboBoxImageSize.TabIndex = 57
        '
        'UsrOdCombo1
        '
        Me.UsrOdCombo1.AutoSize = True
        Me.UsrOdCombo1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UsrOdCombo1.BackColor = System.Drawing.Color.Transparent
        Me.UsrOdCombo1.Location = New System.Drawing.Point(450, 27)
        Me.UsrOdCombo1.Margin = New System.Windows.Forms.Padding(0)
        Me.UsrOdCombo1.Name = "UsrOdCombo1"
        Me.UsrOdCombo1.selectedColor = System.Drawing.Color.Black
        Me.UsrOdCombo1.Size = New System.Drawing.Size(35, 20)
        Me.UsrOdCombo1.TabIndex = 54
        '
        'PictureBox4
        '
        Me.PictureBox4.ErrorImage = CType(resources.GetObject("PictureBox4.ErrorImage"), System.Drawing.Image)
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.InitialImage = Nothing
        Me.PictureBox4.Location = New System.Drawing.Point(62, 8)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(189, 31)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 14
        Me.PictureBox4.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1066, 692)
        Me.Controls.Add(Me.TabControlLeft)
        Me.Controls.Add(Me.ComboBoxImageSize)
        Me.Controls.Add(Me.TabControlRight)
        Me.Controls.Add(Me.ComboBoxZoom)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.UsrOdCombo1)
        Me.Controls.Add(Me.ComboBoxFontNameOnBar)
        Me.Controls.Add(Me.NumericUpDownFontSizeOnBar)
        Me.Controls.Add(Me.NumericUpDownLineWidthOnBar)
        Me.Controls.Add(Me.ComboBoxLineStyleOnBar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(640, 480)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "小菱形立方八面体型星座早見印刷ソフト「天象儀工舎」"
        CType(Me.PictureBoxTenkyu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTenkyu.ResumeLayout(False)
        Me.PanelTenkyu.PerformLayout()
        Me.TabControlLeft.ResumeLayout(False)
        Me.TabPageShow.ResumeLayout(False)
        Me.TabPageShow.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        CType(Me.NumericUpDownAmanogawaMitsudo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.NumericUpDownWidthMessiers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthWakuse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthMoon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthKose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.NumericUpDownTokyu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumericUpDownOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownTenkyuR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageStand.ResumeLayout(False)
        Me.TabPageStand.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        CType(Me.NumericUpDownYohakuWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWakuWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.TabPagePlanet.ResumeLayout(False)
        Me.TabPagePlanet.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxPlanet.ResumeLayout(False)
        Me.GroupBoxPlanet.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabPageShowColor.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.TabPageTextLineColor.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.TabPageText.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.NumericUpDownSizeFun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeNichi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeGatsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeJi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.NumericUpDownSizeMaker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeLegend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeYearMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeLatLong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeMyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeHoui, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.NumericUpDownSizeSun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeWakuse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeMessierName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeKoseNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeMessierNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeMoon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeKisetsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeKose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeSeiza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageLine.ResumeLayout(False)
        Me.TabPageLine.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        CType(Me.NumericUpDownWidthMemori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthChihei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthLineKadai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.NumericUpDownWidthLineKose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthLineTenkyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthSekkeiSekii, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthSekido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthKodo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthKisetsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthSeiza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.NumericUpDownFontSizeOnBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownLineWidthOnBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControlRight.ResumeLayout(False)
        Me.TabPageTenkyu.ResumeLayout(False)
        Me.TabPageKadai.ResumeLayout(False)
        Me.PanelKadai.ResumeLayout(False)
        Me.PanelKadai.PerformLayout()
        CType(Me.PictureBoxKadai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageSabun.ResumeLayout(False)
        Me.PanelSabun.ResumeLayout(False)
        Me.PanelSabun.PerformLayout()
        CType(Me.PictureBoxSabun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageYobi2.ResumeLayout(False)
        Me.PanelYobi2.ResumeLayout(False)
        Me.PanelYobi2.PerformLayout()
        CType(Me.PictureBoxYobi2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageHdml.ResumeLayout(False)
        Me.TabPageHdml.PerformLayout()
        Me.ToolStripHdml.ResumeLayout(False)
        Me.ToolStripHdml.PerformLayout()
        Me.TabPageDoc.ResumeLayout(False)
        Me.TabPageDoc.PerformLayout()
        Me.ToolStripDoc.ResumeLayout(False)
        Me.ToolStripDoc.PerformLayout()
        Me.TabPageHome.ResumeLayout(False)
        Me.TabPageHome.PerformLayout()
        Me.ToolStripHome.ResumeLayout(False)
        Me.ToolStripHome.PerformLayout()
        Me.TabPageMake.ResumeLayout(False)
        Me.TabPageMake.PerformLayout()
        Me.PanelHowtoMake.ResumeLayout(False)
        CType(Me.PictureBoxHowtoMake, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripHowtoMake.ResumeLayout(False)
        Me.ToolStripHowtoMake.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
