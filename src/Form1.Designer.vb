Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "フォームの変数・定数"

    Dim myTenshogi As TenshogiMain
    Dim myHowtoMake As HowtoMake
    Dim myLocations As Locations
    Dim myOp As Options
    Dim myHdml As Hdml
    Dim myUserDraws As UserDraws
    Dim PageSetting1 As System.Drawing.Printing.PageSettings
    Dim PageSetting2 As System.Drawing.Printing.PageSettings
    Dim myTani As Tani
    Dim pntDrag As System.Drawing.Point
    Dim pntScrollPosition As System.Drawing.Point
    Dim F_tabPageHome_exist As Boolean
    Dim F_tabPageHtdml_exist As Boolean
    Dim F_tabPageDoc_exist As Boolean
    Dim F_tabPageHowto_exist As Boolean
    Dim F_tabPageTenkyu_exist As Boolean
    Dim F_tabPageKadai_exist As Boolean
    Dim F_tabPageDifference_exist As Boolean
    Dim F_SetCntrl As Boolean 'データセット時にイベントが多重に起こることを防ぐ
    Dim F_MusDown As Boolean '右ドラッグ用　マウス左ボタン押されているか
    Dim F_MusDrag As Boolean '右ドラッグの確認
    Dim F_MorePage As Boolean '次ページがあるかないか
    Dim F_BtnDrawLine As Boolean '描画ボタンの状態
    Dim F_BtnDrawText As Boolean '描画ボタンの状態
    Dim F_BtnDrawImages As Boolean '描画ボタンの状態
    Dim F_BtnDrawSquare As Boolean '描画ボタンの状態
    Dim F_EditOptionsAsHdml As Boolean
    Dim F_BtnDrawImage() As Boolean '描画ボタンの状態
    Dim F_BtnDrawTextRtt90 As Boolean 'テキスト描画で文字を左に90度回転
    Dim Next_Page As Integer
    Dim Next_Page_Howto As Integer
    Dim X1 As Integer
    Dim Y1 As Integer
    Dim X2 As Integer
    Dim Y2 As Integer
    Dim intZahyoX0Bck As Integer
    Dim LineStyle As Integer 'ラインスタイル',0=実線１=破線
    Dim UserImageNum As Integer
    Dim HdmlFileName As String
    Dim HdmlPath As String
    Dim URLHome As String
    Dim URLBookmark As String

    'コントロールの座標計算用
    Dim mmToPx As Single
    Dim pxTomm As Single
    Dim ptTomm As Single
    Dim mmToPt As Single
    Dim ptToPx As Single
    Dim pxToPt As Single
    Dim zoomForPrint As Single

    'A列の大きさ　定数
    Const Root2 As Double = 1.41421356 '2の平方根

    Const A4Width As Integer = 209
    Const A4Hight As Integer = 296
    Const A3Width As Integer = 296
    Const A3Hight As Integer = 419

    '参考　JIS規格
    Const B5Width As Integer = 180
    Const B5Hight As Integer = 255
    Const B4Width As Integer = 255
    Const B4Hight As Integer = 361
#End Region

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBoxTenkyu As System.Windows.Forms.PictureBox
    Friend WithEvents TabControlLeft As System.Windows.Forms.TabControl
    Friend WithEvents TabPageShow As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxZoom As System.Windows.Forms.ComboBox
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents ComboBoxShi As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxKen As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ファイルFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents eXitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 編集EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 検索SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelTenkyuR As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSeiya As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSeizamei As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeizaSen As System.Windows.Forms.CheckBox
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents CheckBoxKisetsu As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxSaturn As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxJupiter As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMars As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVenus As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMoon As System.Windows.Forms.CheckBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents CheckBoxKoseFill As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMoonFill As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownTenkyuR As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownTokyu As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxFontSeiza As System.Windows.Forms.ComboBox
    Friend WithEvents TabPageText As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFontKisetsu As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFontKose As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxFontMyName As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFontHoui As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxSekii As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSekkei As System.Windows.Forms.CheckBox
    Friend WithEvents TextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DrawToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LineToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ClearToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CheckBoxAmanogawa As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownSizeHoui As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSizeMyName As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSizeKisetsu As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSizeKose As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSizeSeiza As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxKosemei As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKisetsumei As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSizeLatLong As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxFontLatLong As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFontNameOnBar As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxLineStyleOnBar As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownFontSizeOnBar As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownLineWidthOnBar As System.Windows.Forms.NumericUpDown
    Friend WithEvents PanelTenkyuKage As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabPageShowColor As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents UsrConColorTenkyu As tenshogi.UsrConColor
    Friend WithEvents UsrConColorVenus As tenshogi.UsrConColor
    Friend WithEvents UsrConColorJupiter As tenshogi.UsrConColor
    Friend WithEvents UsrConColorMars As tenshogi.UsrConColor
    Friend WithEvents UsrConColorMoon As tenshogi.UsrConColor
    Friend WithEvents UsrConColorKadai As tenshogi.UsrConColor
    Friend WithEvents UsrConColorAmanogawa As tenshogi.UsrConColor
    Friend WithEvents UsrConColorKose As tenshogi.UsrConColor
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents UsrConColorSaturn As tenshogi.UsrConColor
    Friend WithEvents TabPageTextLineColor As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents UsrConColorNameSeiza As tenshogi.UsrConColor
    Friend WithEvents UsrConColorNameKose As tenshogi.UsrConColor
    Friend WithEvents UsrConColorNameKisetsu As tenshogi.UsrConColor
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents UsrConColorM As tenshogi.UsrConColor
    Friend WithEvents UsrConColorL As tenshogi.UsrConColor
    Friend WithEvents UsrConColorHoui As tenshogi.UsrConColor
    Friend WithEvents UsrConColorS As tenshogi.UsrConColor
    Friend WithEvents UsrOdCombo1 As tenshogi.UsrOdCombo
    Friend WithEvents DrawToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents UndoToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents HtbmlEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Htbmlファイルを閉じるToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Htbmlファイル保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents WebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControlRight As System.Windows.Forms.TabControl
    Friend WithEvents TabPageTenkyu As System.Windows.Forms.TabPage
    Friend WithEvents TabPageKadai As System.Windows.Forms.TabPage
    Friend WithEvents PanelKadai As System.Windows.Forms.Panel
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxKadai As System.Windows.Forms.PictureBox
    Friend WithEvents PanelKadaiKage As System.Windows.Forms.Panel
    Friend WithEvents TabPageSabun As System.Windows.Forms.TabPage
    Friend WithEvents PanelSabun As System.Windows.Forms.Panel
    Friend WithEvents PanelSabunKage As System.Windows.Forms.Panel
    Friend WithEvents TabPageYobi2 As System.Windows.Forms.TabPage
    Friend WithEvents PanelYobi2 As System.Windows.Forms.Panel
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxYobi2 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelYobi2Kage As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxMonth As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxYear As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxKodo As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSekido As System.Windows.Forms.CheckBox
    Friend WithEvents UsrConColorMemoriKan As tenshogi.UsrConColor
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents UsrConColorLineSekido As tenshogi.UsrConColor
    Friend WithEvents UsrConColorLineKodo As tenshogi.UsrConColor
    Friend WithEvents UsrConColorLineKisetsu As tenshogi.UsrConColor
    Friend WithEvents UsrConColorLineSeiza As tenshogi.UsrConColor
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownWidthWakuse As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownWidthMoon As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownWidthKose As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownSizeGatsu As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSizeJi As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxFontNichi As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFontGatsu As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFontJi As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSizeNichi As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSizeFun As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxFontFun As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSizeMoon As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFontMoon As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownSizeLocation As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxFontLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents UsrConColorNameMoon As tenshogi.UsrConColor
    Friend WithEvents UsrConColorGatsuNichi As tenshogi.UsrConColor
    Friend WithEvents UsrConColorJiFun As tenshogi.UsrConColor
    Friend WithEvents UsrConColorLineSekkeiSekii As tenshogi.UsrConColor
    Friend WithEvents TabPageHdml As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxEditHdml As System.Windows.Forms.TextBox
    Friend WithEvents TabPageHome As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButtonBk As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFw As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonRl As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSt As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonHm As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripTextBoxAd As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButtonGo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonCl As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripHdml As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonNw As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonOp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSv As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonTbCl As System.Windows.Forms.ToolStripButton
    Friend WithEvents NumericUpDownAmanogawaMitsudo As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelMilkyWayMitsudo As System.Windows.Forms.Label
    Friend WithEvents UsrConColorMoonKage As tenshogi.UsrConColor
    Friend WithEvents CheckBoxMoonFillKage As System.Windows.Forms.CheckBox
    Friend WithEvents MadoUserTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MadoNanUserTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabPageDoc As System.Windows.Forms.TabPage
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripDoc As System.Windows.Forms.ToolStrip
    Friend WithEvents TextBoxDoc As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButtonDocClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents DocToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBoxFilename As System.Windows.Forms.TextBox
    Friend WithEvents TabPagePlanet As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxPlanet As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMrs As System.Windows.Forms.Label
    Friend WithEvents CheckBoxMrs4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrs3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrs2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrs1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrs12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrs11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrs10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrs9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrs8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrs7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrs6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrs5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStn12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStn11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStn10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStn9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStn8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStn7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStn6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStn5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStn4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStn3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStn2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStn1 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelStn As System.Windows.Forms.Label
    Friend WithEvents CheckBoxJpt12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxJpt11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxJpt10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxJpt9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxJpt8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxJpt7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxJpt6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxJpt5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxJpt4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxJpt3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxJpt2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxJpt1 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelJpt As System.Windows.Forms.Label
    Friend WithEvents CheckBoxVns12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVns11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVns10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVns9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVns8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVns7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVns6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVns5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVns4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVns3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVns2 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelVns As System.Windows.Forms.Label
    Friend WithEvents CheckBoxStn13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxJpt13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVns13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrs13 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelOffset As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPageStand As System.Windows.Forms.TabPage
    Friend WithEvents NumericUpDownWakuWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButtonModeTenkyugi As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonModeHayami As System.Windows.Forms.RadioButton
    Friend WithEvents UsrConColorLineMemori As tenshogi.UsrConColor
    Friend WithEvents UsrConColorLineTenkyu As tenshogi.UsrConColor
    Friend WithEvents TabPageLine As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownWidthMemori As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxStyleMemori As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxStyleTenkyu As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownWidthLineTenkyu As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxStyleSekkeiSekii As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownWidthSekkeiSekii As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxStyleSekido As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownWidthSekido As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxStyleKodo As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownWidthKodo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownWidthKisetsu As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownWidthSeiza As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxStyleKisetsu As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxStyleSeiza As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButtonNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuOpenText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuSaveText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuEditHdml As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemPageSet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuLine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuDraw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButtonUnDo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonText As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonLine As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonDraw As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuHome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuDoc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripHdmlButtonOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripHdmlButtonSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripHdmlButtonClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDocButtonClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripHomeButtonBck As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripHomeButtonFwd As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripHomeButtonRld As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripHomeButtonStp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripHomeButtonHm As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripHomeLabelAdrs As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripHomeTextBoxAdrs As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripHomeButtonGo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripHomeButtonClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextBoxHdmlFilename As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButtonView As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents NumericUpDownWidthChihei As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxStyleChihei As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownWidthLineKadai As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxStyleKadai As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents UsrConColorLineChihei As tenshogi.UsrConColor
    Friend WithEvents UsrConColorLineKadai As tenshogi.UsrConColor
    Friend WithEvents CheckBoxChihei As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHoui As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxUserTitle As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxUserText As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxMaker As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxLegend As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxLatLong As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxLocation As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxYear As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxName As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxName As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TabPageMake As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripMenuHowToMake As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBoxHowtoMake As System.Windows.Forms.PictureBox
    Friend WithEvents PanelHowtoMakeKage As System.Windows.Forms.Panel
    Friend WithEvents ToolStripMenuViewHowto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuPrintHowto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog2 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog2 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog2 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuPageSetHowto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuImage0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBoxImageSize As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripButtonImage0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxSabun As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxSabun As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabelDraw As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelDraw2 As System.Windows.Forms.LinkLabel
    Friend WithEvents NumericUpDownWidthLineKose As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxStyleKose As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PanelTenkyu As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxKoseNum As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKoseSpectrumShow As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents UserConColor2SpectrumO As tenshogi.UserConColor2
    Friend WithEvents UserConColor2SpectrumB As tenshogi.UserConColor2
    Friend WithEvents UserConColor2SpectrumM As tenshogi.UserConColor2
    Friend WithEvents UserConColor2SpectrumK As tenshogi.UserConColor2
    Friend WithEvents UserConColor2SpectrumG As tenshogi.UserConColor2
    Friend WithEvents UserConColor2SpectrumF As tenshogi.UserConColor2
    Friend WithEvents UserConColor2SpectrumA As tenshogi.UserConColor2
    Friend WithEvents PanelHowtoMake As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxWidthAsMag As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonCatalogHip As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCatalogYale As System.Windows.Forms.RadioButton
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonMilkywayReal As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMilkywayDot As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDownWidthMessiers As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxMoonKageBorder As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSunShine As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSunFill As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWakuseShineShow As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWakuseRealColorShow As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWakuseFill As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWakuseMarkShow As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMercury As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKoseRealColorShow As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKoseShineShow As System.Windows.Forms.CheckBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxVns1 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelMrc As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxMrc1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrc2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrc3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrc4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrc5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrc6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrc7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrc8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrc9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrc10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrc11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrc12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMrc13 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents UsrConColorMercury As tenshogi.UsrConColor
    Friend WithEvents UsrConColorSun As tenshogi.UsrConColor
    Friend WithEvents UsrConColorSaturnLine As tenshogi.UsrConColor
    Friend WithEvents UsrConColorJupiterLine As tenshogi.UsrConColor
    Friend WithEvents UsrConColorMarsLine As tenshogi.UsrConColor
    Friend WithEvents CheckBoxWakuseName As System.Windows.Forms.CheckBox
    Friend WithEvents ProgressBarReadMWay As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBarReadCatalog As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxMessiersShowAsMinMag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMessierName As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMessierNum As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMessiers As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKoseNumAsKoseColor As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownSizeKoseNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFontKoseNum As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownSizeMessierNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFontMessierNum As System.Windows.Forms.ComboBox
    Friend WithEvents UsrConColorMessier As tenshogi.UsrConColor
    Friend WithEvents UsrConColorFontMessierNum As tenshogi.UsrConColor
    Friend WithEvents UsrConColorFontKoseNum As tenshogi.UsrConColor
    Friend WithEvents UsrConColorNameWakuse As tenshogi.UsrConColor
    Friend WithEvents NumericUpDownSizeWakuse As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFontWakuse As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownSizeMessierName As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFontMessierName As System.Windows.Forms.ComboBox
    Friend WithEvents UsrConColorFontMessierName As tenshogi.UsrConColor
    Friend WithEvents CheckBoxWakuseNameColorAsWakuseColor As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMessierNameColorAsMessierColor As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownSizeSun As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFontSun As System.Windows.Forms.ComboBox
    Friend WithEvents UsrConColorNameSun As tenshogi.UsrConColor
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownYohakuWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents UsrConColorMoonBorder As tenshogi.UsrConColor
    Friend WithEvents ToolStripHdmlButtonSetAndDraw As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemSetHdmlAndDraw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripHowtoMake As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonHowtoClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonHowtoPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonHowtoPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonHowtoSetting As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents ButtonMonoc As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonImage1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonImage2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuImage1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuImage2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LabelUserText1 As System.Windows.Forms.Label
    Friend WithEvents LabelUserText2 As System.Windows.Forms.Label
    Friend WithEvents LabelUserText3 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButtonTextR90 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuTextR90 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents NumericUpDownSizeMaker As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxFontMaker As System.Windows.Forms.ComboBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFontLegend As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownSizeLegend As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSizeYearMonth As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxFontYearMonth As System.Windows.Forms.ComboBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxKita As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxLegendBackColor As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
End Class
