Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 次のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBoxTenkyu = New System.Windows.Forms.PictureBox()
        Me.PanelTenkyu = New System.Windows.Forms.Panel()
        Me.LabelUserText1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PanelTenkyuKage = New System.Windows.Forms.Panel()
        Me.LinkLabelDraw = New System.Windows.Forms.LinkLabel()
        Me.TabControlLeft = New System.Windows.Forms.TabControl()
        Me.TabPageShow = New System.Windows.Forms.TabPage()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxMessierNameColorAsMessierColor = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMessiersShowAsMinMag = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMessierName = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMessierNum = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMessiers = New System.Windows.Forms.CheckBox()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.ProgressBarReadMWay = New System.Windows.Forms.ProgressBar()
        Me.RadioButtonMilkywayReal = New System.Windows.Forms.RadioButton()
        Me.RadioButtonMilkywayDot = New System.Windows.Forms.RadioButton()
        Me.NumericUpDownAmanogawaMitsudo = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxAmanogawa = New System.Windows.Forms.CheckBox()
        Me.LabelMilkyWayMitsudo = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownWidthMessiers = New System.Windows.Forms.NumericUpDown()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CheckBoxWidthAsMag = New System.Windows.Forms.CheckBox()
        Me.NumericUpDownWidthWakuse = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownWidthMoon = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownWidthKose = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxKodo = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSekido = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSekkei = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSekii = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxMoonKageBorder = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSunShine = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSunFill = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMoonFillKage = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMoonFill = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMoon = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxWakuseNameColorAsWakuseColor = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWakuseName = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWakuseShineShow = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWakuseRealColorShow = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWakuseFill = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWakuseMarkShow = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMercury = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSaturn = New System.Windows.Forms.CheckBox()
        Me.CheckBoxJupiter = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMars = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVenus = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxKoseNumAsKoseColor = New System.Windows.Forms.CheckBox()
        Me.CheckBoxKoseNum = New System.Windows.Forms.CheckBox()
        Me.ProgressBarReadCatalog = New System.Windows.Forms.ProgressBar()
        Me.CheckBoxKoseRealColorShow = New System.Windows.Forms.CheckBox()
        Me.CheckBoxKoseShineShow = New System.Windows.Forms.CheckBox()
        Me.RadioButtonCatalogHip = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCatalogYale = New System.Windows.Forms.RadioButton()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.CheckBoxKoseSpectrumShow = New System.Windows.Forms.CheckBox()
        Me.CheckBoxKosemei = New System.Windows.Forms.CheckBox()
        Me.CheckBoxKisetsumei = New System.Windows.Forms.CheckBox()
        Me.NumericUpDownTokyu = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxKoseFill = New System.Windows.Forms.CheckBox()
        Me.CheckBoxKisetsu = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSeizamei = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSeizaSen = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelOffset = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.NumericUpDownOffset = New System.Windows.Forms.NumericUpDown()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.RadioButtonModeTenkyugi = New System.Windows.Forms.RadioButton()
        Me.CheckBoxSabun = New System.Windows.Forms.CheckBox()
        Me.RadioButtonModeHayami = New System.Windows.Forms.RadioButton()
        Me.NumericUpDownTenkyuR = New System.Windows.Forms.NumericUpDown()
        Me.LabelTenkyuR = New System.Windows.Forms.Label()
        Me.ComboBoxSeiya = New System.Windows.Forms.ComboBox()
        Me.TabPageStand = New System.Windows.Forms.TabPage()
        Me.LinkLabelDraw2 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.ButtonMonoc = New System.Windows.Forms.Button()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.NumericUpDownYohakuWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.NumericUpDownWakuWidth = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxLegendBackColor = New System.Windows.Forms.CheckBox()
        Me.CheckBoxKita = New System.Windows.Forms.CheckBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.ComboBoxName = New System.Windows.Forms.ComboBox()
        Me.CheckBoxUserTitle = New System.Windows.Forms.CheckBox()
        Me.TextBoxUserText = New System.Windows.Forms.TextBox()
        Me.CheckBoxMaker = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLegend = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLatLong = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLocation = New System.Windows.Forms.CheckBox()
        Me.CheckBoxYear = New System.Windows.Forms.CheckBox()
        Me.CheckBoxName = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHoui = New System.Windows.Forms.CheckBox()
        Me.CheckBoxChihei = New System.Windows.Forms.CheckBox()
        Me.TabPagePlanet = New System.Windows.Forms.TabPage()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxPlanet = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CheckBoxJpt1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStn13 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxJpt13 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrs1 = New System.Windows.Forms.CheckBox()
        Me.LabelVns = New System.Windows.Forms.Label()
        Me.CheckBoxMrs13 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVns13 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVns1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStn1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStn12 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxJpt12 = New System.Windows.Forms.CheckBox()
        Me.LabelMrs = New System.Windows.Forms.Label()
        Me.CheckBoxMrs12 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVns12 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStn11 = New System.Windows.Forms.CheckBox()
        Me.LabelJpt = New System.Windows.Forms.Label()
        Me.CheckBoxJpt11 = New System.Windows.Forms.CheckBox()
        Me.LabelStn = New System.Windows.Forms.Label()
        Me.CheckBoxVns11 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrs11 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxJpt10 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStn9 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVns10 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVns2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrs10 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStn8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxJpt9 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrs2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStn7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVns9 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxJpt2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxJpt8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrs9 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStn2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStn6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVns3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrs3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVns8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxJpt7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxJpt3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStn5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrs8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStn3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVns4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrs4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxJpt6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVns7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStn4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxJpt4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVns5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrs5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrs7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxJpt5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVns6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrs6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStn10 = New System.Windows.Forms.CheckBox()
        Me.LabelMrc = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.CheckBoxMrc2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrc3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrc4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrc5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrc6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrc7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrc8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrc9 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrc10 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrc11 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrc12 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrc13 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMrc1 = New System.Windows.Forms.CheckBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TabPageShowColor = New System.Windows.Forms.TabPage()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.UsrConColorSaturnLine = New tenshogi.UsrConColor()
        Me.UsrConColorJupiterLine = New tenshogi.UsrConColor()
        Me.UsrConColorMarsLine = New tenshogi.UsrConColor()
        Me.UsrConColorMercury = New tenshogi.UsrConColor()
        Me.UsrConColorVenus = New tenshogi.UsrConColor()
        Me.UsrConColorSaturn = New tenshogi.UsrConColor()
        Me.UsrConColorJupiter = New tenshogi.UsrConColor()
        Me.UsrConColorMars = New tenshogi.UsrConColor()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.UserConColor2SpectrumM = New tenshogi.UserConColor2()
        Me.UserConColor2SpectrumK = New tenshogi.UserConColor2()
        Me.UserConColor2SpectrumG = New tenshogi.UserConColor2()
        Me.UserConColor2SpectrumF = New tenshogi.UserConColor2()
        Me.UserConColor2SpectrumA = New tenshogi.UserConColor2()
        Me.UserConColor2SpectrumB = New tenshogi.UserConColor2()
        Me.UserConColor2SpectrumO = New tenshogi.UserConColor2()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.UsrConColorMoonBorder = New tenshogi.UsrConColor()
        Me.UsrConColorSun = New tenshogi.UsrConColor()
        Me.UsrConColorMoonKage = New tenshogi.UsrConColor()
        Me.UsrConColorMoon = New tenshogi.UsrConColor()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.UsrConColorMessier = New tenshogi.UsrConColor()
        Me.UsrConColorAmanogawa = New tenshogi.UsrConColor()
        Me.UsrConColorKose = New tenshogi.UsrConColor()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.UsrConColorMemoriKan = New tenshogi.UsrConColor()
        Me.UsrConColorTenkyu = New tenshogi.UsrConColor()
        Me.UsrConColorKadai = New tenshogi.UsrConColor()
        Me.TabPageTextLineColor = New System.Windows.Forms.TabPage()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.UsrConColorLineMemori = New tenshogi.UsrConColor()
        Me.UsrConColorLineChihei = New tenshogi.UsrConColor()
        Me.UsrConColorLineKadai = New tenshogi.UsrConColor()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.UsrConColorLineTenkyu = New tenshogi.UsrConColor()
        Me.UsrConColorLineSekkeiSekii = New tenshogi.UsrConColor()
        Me.UsrConColorLineSekido = New tenshogi.UsrConColor()
        Me.UsrConColorLineKodo = New tenshogi.UsrConColor()
        Me.UsrConColorLineKisetsu = New tenshogi.UsrConColor()
        Me.UsrConColorLineSeiza = New tenshogi.UsrConColor()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.UsrConColorGatsuNichi = New tenshogi.UsrConColor()
        Me.UsrConColorS = New tenshogi.UsrConColor()
        Me.UsrConColorM = New tenshogi.UsrConColor()
        Me.UsrConColorJiFun = New tenshogi.UsrConColor()
        Me.UsrConColorL = New tenshogi.UsrConColor()
        Me.UsrConColorHoui = New tenshogi.UsrConColor()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.UsrConColorNameSun = New tenshogi.UsrConColor()
        Me.UsrConColorFontMessierName = New tenshogi.UsrConColor()
        Me.UsrConColorFontMessierNum = New tenshogi.UsrConColor()
        Me.UsrConColorFontKoseNum = New tenshogi.UsrConColor()
        Me.UsrConColorNameWakuse = New tenshogi.UsrConColor()
        Me.UsrConColorNameMoon = New tenshogi.UsrConColor()
        Me.UsrConColorNameKisetsu = New tenshogi.UsrConColor()
        Me.UsrConColorNameKose = New tenshogi.UsrConColor()
        Me.UsrConColorNameSeiza = New tenshogi.UsrConColor()
        Me.TabPageText = New System.Windows.Forms.TabPage()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownSizeFun = New System.Windows.Forms.NumericUpDown()
        Me.ComboBoxFontFun = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.NumericUpDownSizeNichi = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownSizeGatsu = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownSizeJi = New System.Windows.Forms.NumericUpDown()
        Me.ComboBoxFontNichi = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFontGatsu = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFontJi = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownSizeMaker = New System.Windows.Forms.NumericUpDown()
        Me.ComboBoxFontMaker = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.ComboBoxFontLegend = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownSizeLegend = New System.Windows.Forms.NumericUpDown()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.NumericUpDownSizeYearMonth = New System.Windows.Forms.NumericUpDown()
        Me.ComboBoxFontYearMonth = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.NumericUpDownSizeLocation = New System.Windows.Forms.NumericUpDown()
        Me.ComboBoxFontLocation = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBoxFontLatLong = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownSizeLatLong = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumericUpDownSizeMyName = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownSizeHoui = New System.Windows.Forms.NumericUpDown()
        Me.ComboBoxFontMyName = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFontHoui = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownSizeSun = New System.Windows.Forms.NumericUpDown()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.ComboBoxFontSun = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownSizeWakuse = New System.Windows.Forms.NumericUpDown()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.ComboBoxFontWakuse = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownSizeMessierName = New System.Windows.Forms.NumericUpDown()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.ComboBoxFontMessierName = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownSizeKoseNum = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboBoxFontKoseNum = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownSizeMessierNum = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBoxFontMessierNum = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownSizeMoon = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBoxFontMoon = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownSizeKisetsu = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownSizeKose = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownSizeSeiza = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBoxFontSeiza = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBoxFontKose = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFontKisetsu = New System.Windows.Forms.ComboBox()
        Me.TabPageLine = New System.Windows.Forms.TabPage()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxStyleMemori = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownWidthMemori = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownWidthChihei = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.ComboBoxStyleChihei = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownWidthLineKadai = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxStyleKadai = New System.Windows.Forms.ComboBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownWidthLineKose = New System.Windows.Forms.NumericUpDown()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.ComboBoxStyleKose = New System.Windows.Forms.ComboBox()
        Me.ComboBoxStyleTenkyu = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownWidthLineTenkyu = New System.Windows.Forms.NumericUpDown()
        Me.ComboBoxStyleSekkeiSekii = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownWidthSekkeiSekii = New System.Windows.Forms.NumericUpDown()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBoxStyleSekido = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownWidthSekido = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBoxStyleKodo = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownWidthKodo = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NumericUpDownWidthKisetsu = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownWidthSeiza = New System.Windows.Forms.NumericUpDown()
        Me.ComboBoxStyleKisetsu = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBoxStyleSeiza = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBoxMonth = New System.Windows.Forms.ComboBox()
        Me.ComboBoxYear = New System.Windows.Forms.ComboBox()
        Me.ComboBoxShi = New System.Windows.Forms.ComboBox()
        Me.ComboBoxKen = New System.Windows.Forms.ComboBox()
        Me.ComboBoxZoom = New System.Windows.Forms.ComboBox()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuOpenText = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuSaveText = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuEditHdml = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSetHdmlAndDraw = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemPageSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuPageSetHowto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuViewHowto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuPrintHowto = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuText = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuTextR90 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuLine = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuImage0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuImage1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuImage2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuDraw = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuHome = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuDoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuHowToMake = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonOpen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonView = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonDraw = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonUnDo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonText = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonTextR90 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonLine = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonImage0 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonImage1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonImage2 = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonClear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonHelp = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBoxFontNameOnBar = New System.Windows.Forms.ComboBox()
        Me.ComboBoxLineStyleOnBar = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownFontSizeOnBar = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownLineWidthOnBar = New System.Windows.Forms.NumericUpDown()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControlRight = New System.Windows.Forms.TabControl()
        Me.TabPageTenkyu = New System.Windows.Forms.TabPage()
        Me.TabPageKadai = New System.Windows.Forms.TabPage()
        Me.PanelKadai = New System.Windows.Forms.Panel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.PictureBoxKadai = New System.Windows.Forms.PictureBox()
        Me.LabelUserText2 = New System.Windows.Forms.Label()
        Me.PanelKadaiKage = New System.Windows.Forms.Panel()
        Me.TabPageSabun = New System.Windows.Forms.TabPage()
        Me.PanelSabun = New System.Windows.Forms.Panel()
        Me.LabelUserText3 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.PictureBoxSabun = New System.Windows.Forms.PictureBox()
        Me.PanelSabunKage = New System.Windows.Forms.Panel()
        Me.TabPageYobi2 = New System.Windows.Forms.TabPage()
        Me.PanelYobi2 = New System.Windows.Forms.Panel()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.PictureBoxYobi2 = New System.Windows.Forms.PictureBox()
        Me.PanelYobi2Kage = New System.Windows.Forms.Panel()
        Me.TabPageHdml = New System.Windows.Forms.TabPage()
        Me.TextBoxEditHdml = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBoxHdmlFilename = New System.Windows.Forms.TextBox()
        Me.ToolStripHdml = New System.Windows.Forms.ToolStrip()
        Me.ToolStripHdmlButtonOpen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripHdmlButtonSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripHdmlButtonClose = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripHdmlButtonSetAndDraw = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.TabPageDoc = New System.Windows.Forms.TabPage()
        Me.TextBoxDoc = New System.Windows.Forms.TextBox()
        Me.ToolStripDoc = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDocButtonClose = New System.Windows.Forms.ToolStripButton()
        Me.TabPageHome = New System.Windows.Forms.TabPage()
        Me.ToolStripHome = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripHomeButtonBck = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripHomeButtonFwd = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripHomeButtonRld = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripHomeButtonStp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripHomeButtonHm = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripHomeLabelAdrs = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripHomeTextBoxAdrs = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripHomeButtonGo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripHomeButtonClose = New System.Windows.Forms.ToolStripButton()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.TabPageMake = New System.Windows.Forms.TabPage()
        Me.PanelHowtoMake = New System.Windows.Forms.Panel()
        Me.PictureBoxHowtoMake = New System.Windows.Forms.PictureBox()
        Me.PanelHowtoMakeKage = New System.Windows.Forms.Panel()
        Me.ToolStripHowtoMake = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonHowtoClose = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonHowtoPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonHowtoPreview = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonHowtoSetting = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog2 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog2 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog2 = New System.Windows.Forms.PageSetupDialog()
        Me.ComboBoxImageSize = New System.Windows.Forms.ComboBox()
        Me.UsrOdCombo1 = New tenshogi.UsrOdCombo()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxTenkyu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTenkyu.SuspendLayout()
        Me.TabControlLeft.SuspendLayout()
        Me.TabPageShow.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        CType(Me.NumericUpDownAmanogawaMitsudo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.NumericUpDownWidthMessiers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthWakuse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthMoon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthKose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NumericUpDownTokyu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDownOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownTenkyuR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageStand.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        CType(Me.NumericUpDownYohakuWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWakuWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        Me.TabPagePlanet.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxPlanet.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPageShowColor.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPageTextLineColor.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.TabPageText.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        CType(Me.NumericUpDownSizeFun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeNichi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeGatsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeJi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.NumericUpDownSizeMaker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeYearMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeLatLong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeMyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeHoui, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.NumericUpDownSizeSun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeWakuse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeMessierName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeKoseNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeMessierNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeMoon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeKisetsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeKose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSizeSeiza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageLine.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox20.SuspendLayout()
        CType(Me.NumericUpDownWidthMemori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthChihei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthLineKadai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.NumericUpDownWidthLineKose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthLineTenkyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthSekkeiSekii, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthSekido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthKodo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthKisetsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWidthSeiza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.NumericUpDownFontSizeOnBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownLineWidthOnBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControlRight.SuspendLayout()
        Me.TabPageTenkyu.SuspendLayout()
        Me.TabPageKadai.SuspendLayout()
        Me.PanelKadai.SuspendLayout()
        CType(Me.PictureBoxKadai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageSabun.SuspendLayout()
        Me.PanelSabun.SuspendLayout()
        CType(Me.PictureBoxSabun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageYobi2.SuspendLayout()
        Me.PanelYobi2.SuspendLayout()
        CType(Me.PictureBoxYobi2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageHdml.SuspendLayout()
        Me.ToolStripHdml.SuspendLayout()
        Me.TabPageDoc.SuspendLayout()
        Me.ToolStripDoc.SuspendLayout()
        Me.TabPageHome.SuspendLayout()
        Me.ToolStripHome.SuspendLayout()
        Me.TabPageMake.SuspendLayout()
        Me.PanelHowtoMake.SuspendLayout()
        CType(Me.PictureBoxHowtoMake, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripHowtoMake.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxTenkyu
        '
        Me.PictureBoxTenkyu.BackColor = System.Drawing.Color.White
        Me.PictureBoxTenkyu.Location = New System.Drawing.Point(10, 10)
        Me.PictureBoxTenkyu.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxTenkyu.Name = "PictureBoxTenkyu"
        Me.PictureBoxTenkyu.Size = New System.Drawing.Size(216, 261)
        Me.PictureBoxTenkyu.TabIndex = 7
        Me.PictureBoxTenkyu.TabStop = False
        '
        'PanelTenkyu
        '
        Me.PanelTenkyu.AutoScroll = True
        Me.PanelTenkyu.AutoScrollMargin = New System.Drawing.Size(1, 1)
        Me.PanelTenkyu.BackColor = System.Drawing.Color.Gainsboro
        Me.PanelTenkyu.Controls.Add(Me.LabelUserText1)
        Me.PanelTenkyu.Controls.Add(Me.TextBox1)
        Me.PanelTenkyu.Controls.Add(Me.PictureBoxTenkyu)
        Me.PanelTenkyu.Controls.Add(Me.PanelTenkyuKage)
        Me.PanelTenkyu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTenkyu.Location = New System.Drawing.Point(3, 3)
        Me.PanelTenkyu.Name = "PanelTenkyu"
        Me.PanelTenkyu.Size = New System.Drawing.Size(699, 568)
        Me.PanelTenkyu.TabIndex = 36
        '
        'LabelUserText1
        '
        Me.LabelUserText1.AutoSize = True
        Me.LabelUserText1.Location = New System.Drawing.Point(329, 124)
        Me.LabelUserText1.Name = "LabelUserText1"
        Me.LabelUserText1.Size = New System.Drawing.Size(85, 12)
        Me.LabelUserText1.TabIndex = 13
        Me.LabelUserText1.Text = "LabelUserText1"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(699, 19)
        Me.TextBox1.TabIndex = 11
        '
        'PanelTenkyuKage
        '
        Me.PanelTenkyuKage.BackColor = System.Drawing.Color.Silver
        Me.PanelTenkyuKage.Location = New System.Drawing.Point(15, 15)
        Me.PanelTenkyuKage.Name = "PanelTenkyuKage"
        Me.PanelTenkyuKage.Size = New System.Drawing.Size(225, 272)
        Me.PanelTenkyuKage.TabIndex = 8
        '
        'LinkLabelDraw
        '
        Me.LinkLabelDraw.AutoSize = True
        Me.LinkLabelDraw.BackColor = System.Drawing.Color.White
        Me.LinkLabelDraw.Location = New System.Drawing.Point(85, 504)
        Me.LinkLabelDraw.Name = "LinkLabelDraw"
        Me.LinkLabelDraw.Size = New System.Drawing.Size(149, 12)
        Me.LinkLabelDraw.TabIndex = 12
        Me.LinkLabelDraw.TabStop = True
        Me.LinkLabelDraw.Text = "現在の設定で天球を作図する"
        '
        'TabControlLeft
        '
        Me.TabControlLeft.Controls.Add(Me.TabPageShow)
        Me.TabControlLeft.Controls.Add(Me.TabPageStand)
        Me.TabControlLeft.Controls.Add(Me.TabPagePlanet)
        Me.TabControlLeft.Controls.Add(Me.TabPageShowColor)
        Me.TabControlLeft.Controls.Add(Me.TabPageTextLineColor)
        Me.TabControlLeft.Controls.Add(Me.TabPageText)
        Me.TabControlLeft.Controls.Add(Me.TabPageLine)
        Me.TabControlLeft.Location = New System.Drawing.Point(4, 101)
        Me.TabControlLeft.Multiline = True
        Me.TabControlLeft.Name = "TabControlLeft"
        Me.TabControlLeft.SelectedIndex = 0
        Me.TabControlLeft.Size = New System.Drawing.Size(348, 570)
        Me.TabControlLeft.TabIndex = 37
        '
        'TabPageShow
        '
        Me.TabPageShow.BackColor = System.Drawing.Color.Transparent
        Me.TabPageShow.Controls.Add(Me.GroupBox28)
        Me.TabPageShow.Controls.Add(Me.LinkLabelDraw)
        Me.TabPageShow.Controls.Add(Me.GroupBox26)
        Me.TabPageShow.Controls.Add(Me.GroupBox12)
        Me.TabPageShow.Controls.Add(Me.GroupBox8)
        Me.TabPageShow.Controls.Add(Me.GroupBox5)
        Me.TabPageShow.Controls.Add(Me.GroupBox4)
        Me.TabPageShow.Controls.Add(Me.GroupBox3)
        Me.TabPageShow.Controls.Add(Me.GroupBox2)
        Me.TabPageShow.Location = New System.Drawing.Point(4, 40)
        Me.TabPageShow.Name = "TabPageShow"
        Me.TabPageShow.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageShow.Size = New System.Drawing.Size(340, 526)
        Me.TabPageShow.TabIndex = 0
        Me.TabPageShow.Text = "●天球・天体の表示"
        Me.TabPageShow.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.CheckBoxMessierNameColorAsMessierColor)
        Me.GroupBox28.Controls.Add(Me.CheckBoxMessiersShowAsMinMag)
        Me.GroupBox28.Controls.Add(Me.CheckBoxMessierName)
        Me.GroupBox28.Controls.Add(Me.CheckBoxMessierNum)
        Me.GroupBox28.Controls.Add(Me.CheckBoxMessiers)
        Me.GroupBox28.Location = New System.Drawing.Point(3, 345)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(334, 52)
        Me.GroupBox28.TabIndex = 14
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "メシエ天体の表示"
        '
        'CheckBoxMessierNameColorAsMessierColor
        '
        Me.CheckBoxMessierNameColorAsMessierColor.AutoSize = True
        Me.CheckBoxMessierNameColorAsMessierColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxMessierNameColorAsMessierColor.Location = New System.Drawing.Point(144, 30)
        Me.CheckBoxMessierNameColorAsMessierColor.Name = "CheckBoxMessierNameColorAsMessierColor"
        Me.CheckBoxMessierNameColorAsMessierColor.Size = New System.Drawing.Size(183, 16)
        Me.CheckBoxMessierNameColorAsMessierColor.TabIndex = 18
        Me.CheckBoxMessierNameColorAsMessierColor.Text = "番号・名前を天体と同じ色で表示"
        Me.CheckBoxMessierNameColorAsMessierColor.UseVisualStyleBackColor = True
        '
        'CheckBoxMessiersShowAsMinMag
        '
        Me.CheckBoxMessiersShowAsMinMag.AutoSize = True
        Me.CheckBoxMessiersShowAsMinMag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxMessiersShowAsMinMag.Location = New System.Drawing.Point(6, 29)
        Me.CheckBoxMessiersShowAsMinMag.Name = "CheckBoxMessiersShowAsMinMag"
        Me.CheckBoxMessiersShowAsMinMag.Size = New System.Drawing.Size(134, 16)
        Me.CheckBoxMessiersShowAsMinMag.TabIndex = 17
        Me.CheckBoxMessiersShowAsMinMag.Text = "表示光度を恒星と連動"
        Me.CheckBoxMessiersShowAsMinMag.UseVisualStyleBackColor = True
        '
        'CheckBoxMessierName
        '
        Me.CheckBoxMessierName.AutoSize = True
        Me.CheckBoxMessierName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxMessierName.Location = New System.Drawing.Point(213, 14)
        Me.CheckBoxMessierName.Name = "CheckBoxMessierName"
        Me.CheckBoxMessierName.Size = New System.Drawing.Size(109, 16)
        Me.CheckBoxMessierName.TabIndex = 16
        Me.CheckBoxMessierName.Text = "主な星団・星雲名"
        Me.CheckBoxMessierName.UseVisualStyleBackColor = True
        '
        'CheckBoxMessierNum
        '
        Me.CheckBoxMessierNum.AutoSize = True
        Me.CheckBoxMessierNum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxMessierNum.Location = New System.Drawing.Point(144, 14)
        Me.CheckBoxMessierNum.Name = "CheckBoxMessierNum"
        Me.CheckBoxMessierNum.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMessierNum.TabIndex = 15
        Me.CheckBoxMessierNum.Text = "M番号"
        Me.CheckBoxMessierNum.UseVisualStyleBackColor = True
        '
        'CheckBoxMessiers
        '
        Me.CheckBoxMessiers.AutoSize = True
        Me.CheckBoxMessiers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxMessiers.Location = New System.Drawing.Point(6, 14)
        Me.CheckBoxMessiers.Name = "CheckBoxMessiers"
        Me.CheckBoxMessiers.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxMessiers.TabIndex = 14
        Me.CheckBoxMessiers.Text = "メシエ天体"
        Me.CheckBoxMessiers.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.ProgressBarReadMWay)
        Me.GroupBox26.Controls.Add(Me.RadioButtonMilkywayReal)
        Me.GroupBox26.Controls.Add(Me.RadioButtonMilkywayDot)
        Me.GroupBox26.Controls.Add(Me.NumericUpDownAmanogawaMitsudo)
        Me.GroupBox26.Controls.Add(Me.CheckBoxAmanogawa)
        Me.GroupBox26.Controls.Add(Me.LabelMilkyWayMitsudo)
        Me.GroupBox26.Location = New System.Drawing.Point(2, 192)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(335, 41)
        Me.GroupBox26.TabIndex = 13
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "天の川の表示"
        '
        'ProgressBarReadMWay
        '
        Me.ProgressBarReadMWay.Location = New System.Drawing.Point(60, 15)
        Me.ProgressBarReadMWay.Name = "ProgressBarReadMWay"
        Me.ProgressBarReadMWay.Size = New System.Drawing.Size(226, 14)
        Me.ProgressBarReadMWay.TabIndex = 20
        '
        'RadioButtonMilkywayReal
        '
        Me.RadioButtonMilkywayReal.AutoSize = True
        Me.RadioButtonMilkywayReal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonMilkywayReal.Location = New System.Drawing.Point(140, 15)
        Me.RadioButtonMilkywayReal.Name = "RadioButtonMilkywayReal"
        Me.RadioButtonMilkywayReal.Size = New System.Drawing.Size(78, 16)
        Me.RadioButtonMilkywayReal.TabIndex = 13
        Me.RadioButtonMilkywayReal.Text = "精密(濃淡)"
        Me.RadioButtonMilkywayReal.UseVisualStyleBackColor = True
        '
        'RadioButtonMilkywayDot
        '
        Me.RadioButtonMilkywayDot.AutoSize = True
        Me.RadioButtonMilkywayDot.Checked = True
        Me.RadioButtonMilkywayDot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonMilkywayDot.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonMilkywayDot.Location = New System.Drawing.Point(64, 15)
        Me.RadioButtonMilkywayDot.Name = "RadioButtonMilkywayDot"
        Me.RadioButtonMilkywayDot.Size = New System.Drawing.Size(78, 16)
        Me.RadioButtonMilkywayDot.TabIndex = 14
        Me.RadioButtonMilkywayDot.TabStop = True
        Me.RadioButtonMilkywayDot.Text = "簡易(点描)"
        Me.RadioButtonMilkywayDot.UseVisualStyleBackColor = True
        '
        'NumericUpDownAmanogawaMitsudo
        '
        Me.NumericUpDownAmanogawaMitsudo.Location = New System.Drawing.Point(288, 15)
        Me.NumericUpDownAmanogawaMitsudo.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownAmanogawaMitsudo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownAmanogawaMitsudo.Name = "NumericUpDownAmanogawaMitsudo"
        Me.NumericUpDownAmanogawaMitsudo.Size = New System.Drawing.Size(43, 19)
        Me.NumericUpDownAmanogawaMitsudo.TabIndex = 7
        Me.NumericUpDownAmanogawaMitsudo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownAmanogawaMitsudo.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'CheckBoxAmanogawa
        '
        Me.CheckBoxAmanogawa.AutoSize = True
        Me.CheckBoxAmanogawa.Checked = True
        Me.CheckBoxAmanogawa.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAmanogawa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxAmanogawa.Location = New System.Drawing.Point(7, 15)
        Me.CheckBoxAmanogawa.Name = "CheckBoxAmanogawa"
        Me.CheckBoxAmanogawa.Size = New System.Drawing.Size(55, 16)
        Me.CheckBoxAmanogawa.TabIndex = 11
        Me.CheckBoxAmanogawa.Text = "天の川"
        '
        'LabelMilkyWayMitsudo
        '
        Me.LabelMilkyWayMitsudo.AutoSize = True
        Me.LabelMilkyWayMitsudo.Location = New System.Drawing.Point(216, 17)
        Me.LabelMilkyWayMitsudo.Name = "LabelMilkyWayMitsudo"
        Me.LabelMilkyWayMitsudo.Size = New System.Drawing.Size(73, 12)
        Me.LabelMilkyWayMitsudo.TabIndex = 6
        Me.LabelMilkyWayMitsudo.Text = "・密度[1～10]"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.NumericUpDownWidthMessiers)
        Me.GroupBox12.Controls.Add(Me.Label43)
        Me.GroupBox12.Controls.Add(Me.CheckBoxWidthAsMag)
        Me.GroupBox12.Controls.Add(Me.NumericUpDownWidthWakuse)
        Me.GroupBox12.Controls.Add(Me.NumericUpDownWidthMoon)
        Me.GroupBox12.Controls.Add(Me.NumericUpDownWidthKose)
        Me.GroupBox12.Controls.Add(Me.Label22)
        Me.GroupBox12.Controls.Add(Me.Label21)
        Me.GroupBox12.Controls.Add(Me.Label20)
        Me.GroupBox12.Location = New System.Drawing.Point(2, 437)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(335, 64)
        Me.GroupBox12.TabIndex = 22
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "天体の表示直径（mm）"
        '
        'NumericUpDownWidthMessiers
        '
        Me.NumericUpDownWidthMessiers.DecimalPlaces = 1
        Me.NumericUpDownWidthMessiers.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthMessiers.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownWidthMessiers.Location = New System.Drawing.Point(67, 38)
        Me.NumericUpDownWidthMessiers.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthMessiers.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownWidthMessiers.Name = "NumericUpDownWidthMessiers"
        Me.NumericUpDownWidthMessiers.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthMessiers.TabIndex = 15
        Me.NumericUpDownWidthMessiers.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthMessiers.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(3, 41)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(62, 12)
        Me.Label43.TabIndex = 14
        Me.Label43.Text = "・メシエ天体"
        '
        'CheckBoxWidthAsMag
        '
        Me.CheckBoxWidthAsMag.AutoSize = True
        Me.CheckBoxWidthAsMag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxWidthAsMag.Location = New System.Drawing.Point(144, 42)
        Me.CheckBoxWidthAsMag.Name = "CheckBoxWidthAsMag"
        Me.CheckBoxWidthAsMag.Size = New System.Drawing.Size(186, 16)
        Me.CheckBoxWidthAsMag.TabIndex = 13
        Me.CheckBoxWidthAsMag.Text = "見かけ光度に比例した面積で表示"
        Me.CheckBoxWidthAsMag.UseVisualStyleBackColor = True
        '
        'NumericUpDownWidthWakuse
        '
        Me.NumericUpDownWidthWakuse.DecimalPlaces = 1
        Me.NumericUpDownWidthWakuse.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthWakuse.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownWidthWakuse.Location = New System.Drawing.Point(116, 14)
        Me.NumericUpDownWidthWakuse.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthWakuse.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthWakuse.Name = "NumericUpDownWidthWakuse"
        Me.NumericUpDownWidthWakuse.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthWakuse.TabIndex = 5
        Me.NumericUpDownWidthWakuse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthWakuse.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'NumericUpDownWidthMoon
        '
        Me.NumericUpDownWidthMoon.DecimalPlaces = 1
        Me.NumericUpDownWidthMoon.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthMoon.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownWidthMoon.Location = New System.Drawing.Point(213, 14)
        Me.NumericUpDownWidthMoon.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        InitializeShowStandTabs()
        InitializePlanetColorTabs()
        InitializeTextColorFontTabs()
        InitializeLineTabMenusAndSheets()
        InitializeHelpTabsAndForm()
    End Sub

End Class
