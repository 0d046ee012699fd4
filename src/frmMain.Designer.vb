Imports DevComponents.DotNetBar
Imports System.ComponentModel

Partial Class frmMain
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperTabPanelColorTable1 As DevComponents.DotNetBar.Rendering.SuperTabPanelColorTable = New DevComponents.DotNetBar.Rendering.SuperTabPanelColorTable()
        Dim SuperTabPanelItemColorTable1 As DevComponents.DotNetBar.Rendering.SuperTabPanelItemColorTable = New DevComponents.DotNetBar.Rendering.SuperTabPanelItemColorTable()
        Dim SuperTabLinearGradientColorTable1 As DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable = New DevComponents.DotNetBar.Rendering.SuperTabLinearGradientColorTable()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.lblMessage = New DevComponents.DotNetBar.LabelItem()
        Me.ProgBar = New DevComponents.DotNetBar.ProgressBarItem()
        Me.AndOr1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem10 = New DevComponents.Editors.ComboItem()
        Me.AndOr3 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.ComboItem12 = New DevComponents.Editors.ComboItem()
        Me.AndOr2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.ComboItem11 = New DevComponents.Editors.ComboItem()
        Me.txtKWord4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtKWord3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtKWord2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TC = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.WBHelp = New System.Windows.Forms.WebBrowser()
        Me.PanelAbout = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.ReflectionLabel1 = New DevComponents.DotNetBar.Controls.ReflectionLabel()
        Me.lblBuild = New DevComponents.DotNetBar.LabelX()
        Me.tabHelp = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.PanelFound = New DevComponents.DotNetBar.PanelEx()
        Me.txtFind = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.DataGrid = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.FindPreviewPanel = New DevComponents.DotNetBar.PanelEx()
        Me.PanelFindWorking = New DevComponents.DotNetBar.PanelEx()
        Me.btnFindCancel = New DevComponents.DotNetBar.ButtonX()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.cmdFindPreview = New DevComponents.DotNetBar.ButtonX()
        Me.txtPreview = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PBF = New System.Windows.Forms.PictureBox()
        Me.WB = New System.Windows.Forms.WebBrowser()
        Me.txtFindTitle = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.PanelFindKeyWords = New DevComponents.DotNetBar.PanelEx()
        Me.txtNewWord = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx9 = New DevComponents.DotNetBar.PanelEx()
        Me.dgKeyWords = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.Word = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdAddKeyWord = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDeleteKeyWord = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDetailsFind = New DevComponents.DotNetBar.ButtonX()
        Me.cmdReplace = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCopy = New DevComponents.DotNetBar.ButtonX()
        Me.cmdView = New DevComponents.DotNetBar.ButtonX()
        Me.cmdGoTo = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.chkSoundsLike = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtGoogle = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMatches = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtID = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdNew = New DevComponents.DotNetBar.ButtonX()
        Me.cmdFind = New DevComponents.DotNetBar.ButtonX()
        Me.tabFind = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.chkSubs = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtTitle = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtFile = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtKeyWord1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdFileFile = New DevComponents.DotNetBar.ButtonX()
        Me.txtKeyWord4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.txtFolder = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtKeyWord3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.cmdAutoFile = New DevComponents.DotNetBar.ButtonX()
        Me.txtKeyWord2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cboTitle = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.ComboItem9 = New DevComponents.Editors.ComboItem()
        Me.PanelFiled = New DevComponents.DotNetBar.PanelEx()
        Me.txtFind2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.FileDataGrid = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.FilePreviewPanel = New DevComponents.DotNetBar.PanelEx()
        Me.PanelWorking = New DevComponents.DotNetBar.PanelEx()
        Me.btnFileCancel = New DevComponents.DotNetBar.ButtonX()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.cmdFilePreview = New DevComponents.DotNetBar.ButtonX()
        Me.txtFilePreview = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PB = New System.Windows.Forms.PictureBox()
        Me.WBF = New System.Windows.Forms.WebBrowser()
        Me.PanelFiledKeyWords = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.dgFileKeyWords = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtFileNewKeyWord = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdFileDeleteKeyWord = New DevComponents.DotNetBar.ButtonX()
        Me.cmdFileAddKeyWord = New DevComponents.DotNetBar.ButtonX()
        Me.cmdFileDelete = New DevComponents.DotNetBar.ButtonX()
        Me.txtFileTitle = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdFileSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdFileView = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDetailsFile = New DevComponents.DotNetBar.ButtonX()
        Me.tabFile = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.txtKWord1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelSystem = New DevComponents.DotNetBar.PanelEx()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.cboThemes = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.PanelEx10 = New DevComponents.DotNetBar.PanelEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ReflectionImage2 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.txtNewExt = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdDeleteExt = New DevComponents.DotNetBar.ButtonX()
        Me.cmdAddExt = New DevComponents.DotNetBar.ButtonX()
        Me.cboTypes = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.radShutDown = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.radStartUp = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cmdUpdateNow = New DevComponents.DotNetBar.ButtonX()
        Me.chkSubFolders = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmdDeleteFolder = New DevComponents.DotNetBar.ButtonX()
        Me.cmdAddFolder = New DevComponents.DotNetBar.ButtonX()
        Me.cboAuto = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtBackup = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.tabUtils = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdScanPreview = New DevComponents.DotNetBar.ButtonX()
        Me.WBScan = New System.Windows.Forms.WebBrowser()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.txtScanWord1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtScanTitle = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdFile = New DevComponents.DotNetBar.ButtonX()
        Me.txtScanWord2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtScanWord4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdOpen = New DevComponents.DotNetBar.ButtonX()
        Me.cmdScan = New DevComponents.DotNetBar.ButtonX()
        Me.radJPG = New DevComponents.DotNetBar.CheckBoxItem()
        Me.radBMP = New DevComponents.DotNetBar.CheckBoxItem()
        Me.radTIFF = New DevComponents.DotNetBar.CheckBoxItem()
        Me.radPNG = New DevComponents.DotNetBar.CheckBoxItem()
        Me.txtScanWord3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.tabScan = New DevComponents.DotNetBar.SuperTabItem()
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.BalloonTip1 = New DevComponents.DotNetBar.BalloonTip()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TC.SuspendLayout()
        Me.SuperTabControlPanel5.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.PanelAbout.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.PanelFound.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FindPreviewPanel.SuspendLayout()
        Me.PanelFindWorking.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFindKeyWords.SuspendLayout()
        Me.PanelEx9.SuspendLayout()
        CType(Me.dgKeyWords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.PanelFiled.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        CType(Me.FileDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilePreviewPanel.SuspendLayout()
        Me.PanelWorking.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFiledKeyWords.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        CType(Me.dgFileKeyWords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel4.SuspendLayout()
        Me.PanelSystem.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel3.SuspendLayout()
        Me.PanelEx10.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuperTabControlPanel3.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.SuspendLayout()
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Metro
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.BarType = DevComponents.DotNetBar.eBarType.StatusBar
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lblMessage, Me.ProgBar})
        Me.Bar1.Location = New System.Drawing.Point(0, 685)
        Me.Bar1.MaximumSize = New System.Drawing.Size(0, 24)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(1008, 22)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 5
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Stretch = True
        Me.lblMessage.Width = 600
        '
        'ProgBar
        '
        Me.ProgBar.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgBar.ChunkGradientAngle = 0.0!
        Me.ProgBar.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ProgBar.Name = "ProgBar"
        Me.ProgBar.RecentlyUsed = False
        Me.ProgBar.Visible = False
        Me.ProgBar.Width = 200
        '
        'AndOr1
        '
        Me.AndOr1.DisplayMember = "Text"
        Me.AndOr1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.AndOr1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AndOr1.ForeColor = System.Drawing.Color.Black
        Me.AndOr1.FormattingEnabled = True
        Me.AndOr1.ItemHeight = 17
        Me.AndOr1.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem10})
        Me.AndOr1.Location = New System.Drawing.Point(74, 644)
        Me.AndOr1.Name = "AndOr1"
        Me.AndOr1.Size = New System.Drawing.Size(15, 23)
        Me.AndOr1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.AndOr1.TabIndex = 1
        Me.AndOr1.TabStop = False
        Me.AndOr1.Visible = False
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "AND"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "OR"
        '
        'ComboItem10
        '
        Me.ComboItem10.Text = "NOT"
        '
        'AndOr3
        '
        Me.AndOr3.DisplayMember = "Text"
        Me.AndOr3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.AndOr3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AndOr3.ForeColor = System.Drawing.Color.Black
        Me.AndOr3.FormattingEnabled = True
        Me.AndOr3.ItemHeight = 17
        Me.AndOr3.Items.AddRange(New Object() {Me.ComboItem7, Me.ComboItem8, Me.ComboItem12})
        Me.AndOr3.Location = New System.Drawing.Point(148, 644)
        Me.AndOr3.Name = "AndOr3"
        Me.AndOr3.Size = New System.Drawing.Size(15, 23)
        Me.AndOr3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.AndOr3.TabIndex = 5
        Me.AndOr3.TabStop = False
        Me.AndOr3.Visible = False
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "AND"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "OR"
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "NOT"
        '
        'AndOr2
        '
        Me.AndOr2.DisplayMember = "Text"
        Me.AndOr2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.AndOr2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AndOr2.ForeColor = System.Drawing.Color.Black
        Me.AndOr2.FormattingEnabled = True
        Me.AndOr2.ItemHeight = 17
        Me.AndOr2.Items.AddRange(New Object() {Me.ComboItem3, Me.ComboItem4, Me.ComboItem11})
        Me.AndOr2.Location = New System.Drawing.Point(222, 644)
        Me.AndOr2.Name = "AndOr2"
        Me.AndOr2.Size = New System.Drawing.Size(15, 23)
        Me.AndOr2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.AndOr2.TabIndex = 3
        Me.AndOr2.TabStop = False
        Me.AndOr2.Visible = False
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "AND"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "OR"
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "NOT"
        '
        'txtKWord4
        '
        Me.txtKWord4.AcceptsReturn = True
        Me.txtKWord4.AcceptsTab = True
        Me.txtKWord4.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtKWord4.Border.Class = "TextBoxBorder"
        Me.txtKWord4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKWord4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKWord4.DisabledBackColor = System.Drawing.Color.White
        Me.txtKWord4.ForeColor = System.Drawing.Color.Black
        Me.txtKWord4.Location = New System.Drawing.Point(185, 645)
        Me.txtKWord4.Name = "txtKWord4"
        Me.txtKWord4.PreventEnterBeep = True
        Me.txtKWord4.Size = New System.Drawing.Size(15, 20)
        Me.txtKWord4.TabIndex = 6
        Me.txtKWord4.TabStop = False
        Me.txtKWord4.Text = "  "
        Me.txtKWord4.Visible = False
        Me.txtKWord4.WatermarkText = "Key Word #4"
        '
        'txtKWord3
        '
        Me.txtKWord3.AcceptsReturn = True
        Me.txtKWord3.AcceptsTab = True
        Me.txtKWord3.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtKWord3.Border.Class = "TextBoxBorder"
        Me.txtKWord3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKWord3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKWord3.DisabledBackColor = System.Drawing.Color.White
        Me.txtKWord3.ForeColor = System.Drawing.Color.Black
        Me.txtKWord3.Location = New System.Drawing.Point(111, 645)
        Me.txtKWord3.Name = "txtKWord3"
        Me.txtKWord3.PreventEnterBeep = True
        Me.txtKWord3.Size = New System.Drawing.Size(15, 20)
        Me.txtKWord3.TabIndex = 4
        Me.txtKWord3.TabStop = False
        Me.txtKWord3.Text = "  "
        Me.txtKWord3.Visible = False
        Me.txtKWord3.WatermarkText = "Key Word #3"
        '
        'txtKWord2
        '
        Me.txtKWord2.AcceptsReturn = True
        Me.txtKWord2.AcceptsTab = True
        Me.txtKWord2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtKWord2.Border.Class = "TextBoxBorder"
        Me.txtKWord2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKWord2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKWord2.DisabledBackColor = System.Drawing.Color.White
        Me.txtKWord2.ForeColor = System.Drawing.Color.Black
        Me.txtKWord2.Location = New System.Drawing.Point(259, 645)
        Me.txtKWord2.Name = "txtKWord2"
        Me.txtKWord2.PreventEnterBeep = True
        Me.txtKWord2.Size = New System.Drawing.Size(15, 20)
        Me.txtKWord2.TabIndex = 2
        Me.txtKWord2.TabStop = False
        Me.txtKWord2.Text = "  "
        Me.txtKWord2.Visible = False
        Me.txtKWord2.WatermarkText = "Key Word #2"
        '
        'TC
        '
        Me.TC.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TC.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.TC.ControlBox.MenuBox.Name = ""
        Me.TC.ControlBox.Name = ""
        Me.TC.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TC.ControlBox.MenuBox, Me.TC.ControlBox.CloseBox})
        Me.TC.Controls.Add(Me.SuperTabControlPanel1)
        Me.TC.Controls.Add(Me.SuperTabControlPanel2)
        Me.TC.Controls.Add(Me.SuperTabControlPanel5)
        Me.TC.Controls.Add(Me.SuperTabControlPanel4)
        Me.TC.Controls.Add(Me.SuperTabControlPanel3)
        Me.TC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TC.ForeColor = System.Drawing.Color.Black
        Me.TC.Location = New System.Drawing.Point(0, 0)
        Me.TC.Name = "TC"
        Me.TC.ReorderTabsEnabled = True
        Me.TC.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TC.SelectedTabIndex = 1
        Me.TC.Size = New System.Drawing.Size(1008, 685)
        Me.TC.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.TC.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TC.TabIndex = 10099
        Me.TC.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabFind, Me.tabFile, Me.tabScan, Me.tabUtils, Me.tabHelp})
        Me.TC.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel5
        '
        Me.SuperTabControlPanel5.Controls.Add(Me.PanelEx4)
        Me.SuperTabControlPanel5.Controls.Add(Me.PanelAbout)
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Location = New System.Drawing.Point(57, 0)
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        SuperTabLinearGradientColorTable1.AdaptiveGradient = False
        SuperTabLinearGradientColorTable1.Colors = New System.Drawing.Color() {System.Drawing.Color.White}
        SuperTabPanelItemColorTable1.Background = SuperTabLinearGradientColorTable1
        SuperTabPanelColorTable1.Bottom = SuperTabPanelItemColorTable1
        Me.SuperTabControlPanel5.PanelColor = SuperTabPanelColorTable1
        Me.SuperTabControlPanel5.Size = New System.Drawing.Size(951, 685)
        Me.SuperTabControlPanel5.TabIndex = 0
        Me.SuperTabControlPanel5.TabItem = Me.tabHelp
        '
        'PanelEx4
        '
        Me.PanelEx4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.WBHelp)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Location = New System.Drawing.Point(6, 103)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(930, 548)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 10073
        '
        'WBHelp
        '
        Me.WBHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WBHelp.Location = New System.Drawing.Point(0, 0)
        Me.WBHelp.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WBHelp.Name = "WBHelp"
        Me.WBHelp.Size = New System.Drawing.Size(930, 548)
        Me.WBHelp.TabIndex = 0
        '
        'PanelAbout
        '
        Me.PanelAbout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelAbout.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelAbout.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelAbout.Controls.Add(Me.PictureBox1)
        Me.PanelAbout.Controls.Add(Me.LabelX17)
        Me.PanelAbout.Controls.Add(Me.ReflectionLabel1)
        Me.PanelAbout.Controls.Add(Me.lblBuild)
        Me.PanelAbout.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelAbout.Location = New System.Drawing.Point(6, 6)
        Me.PanelAbout.Name = "PanelAbout"
        Me.PanelAbout.Size = New System.Drawing.Size(930, 88)
        Me.PanelAbout.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelAbout.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelAbout.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelAbout.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelAbout.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelAbout.Style.GradientAngle = 90
        Me.PanelAbout.TabIndex = 10072
        '
        'PictureBox1
        '
        Me.PictureBox1.ForeColor = System.Drawing.Color.Black
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(13, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 10069
        Me.PictureBox1.TabStop = False
        '
        'LabelX17
        '
        Me.LabelX17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX17.AutoSize = True
        '
        '
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.ForeColor = System.Drawing.Color.Black
        Me.LabelX17.Location = New System.Drawing.Point(67, 67)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(147, 15)
        Me.LabelX17.TabIndex = 10066
        Me.LabelX17.Text = "Copyright 2014, DraviVel"
        '
        'ReflectionLabel1
        '
        Me.ReflectionLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.ReflectionLabel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionLabel1.ForeColor = System.Drawing.Color.Black
        Me.ReflectionLabel1.Location = New System.Drawing.Point(67, 10)
        Me.ReflectionLabel1.Name = "ReflectionLabel1"
        Me.ReflectionLabel1.Size = New System.Drawing.Size(213, 61)
        Me.ReflectionLabel1.TabIndex = 10071
        Me.ReflectionLabel1.Text = "<b><font size=""+6""><i>ez</i><font color=""#4169E1"">Filer Version 2.10</font></font>" & _
            "</b>"
        '
        'lblBuild
        '
        Me.lblBuild.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblBuild.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBuild.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuild.ForeColor = System.Drawing.Color.Black
        Me.lblBuild.Location = New System.Drawing.Point(772, 36)
        Me.lblBuild.Name = "lblBuild"
        Me.lblBuild.Size = New System.Drawing.Size(134, 15)
        Me.lblBuild.TabIndex = 10067
        Me.lblBuild.Text = "Build 2.10.0.9"
        Me.lblBuild.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'tabHelp
        '
        Me.tabHelp.AttachedControl = Me.SuperTabControlPanel5
        Me.tabHelp.GlobalItem = False
        Me.tabHelp.Image = CType(resources.GetObject("tabHelp.Image"), System.Drawing.Image)
        Me.tabHelp.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleCenter
        Me.tabHelp.Name = "tabHelp"
        Me.tabHelp.Text = "Help"
        Me.tabHelp.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelFound)
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelEx1)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(57, 0)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(951, 685)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.tabFind
        '
        'PanelFound
        '
        Me.PanelFound.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelFound.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelFound.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelFound.Controls.Add(Me.txtFind)
        Me.PanelFound.Controls.Add(Me.PanelEx8)
        Me.PanelFound.Controls.Add(Me.FindPreviewPanel)
        Me.PanelFound.Controls.Add(Me.txtFindTitle)
        Me.PanelFound.Controls.Add(Me.cmdDelete)
        Me.PanelFound.Controls.Add(Me.cmdSave)
        Me.PanelFound.Controls.Add(Me.PanelFindKeyWords)
        Me.PanelFound.Controls.Add(Me.cmdDetailsFind)
        Me.PanelFound.Controls.Add(Me.cmdReplace)
        Me.PanelFound.Controls.Add(Me.cmdCopy)
        Me.PanelFound.Controls.Add(Me.cmdView)
        Me.PanelFound.Controls.Add(Me.cmdGoTo)
        Me.PanelFound.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelFound.Location = New System.Drawing.Point(6, 85)
        Me.PanelFound.Name = "PanelFound"
        Me.PanelFound.Size = New System.Drawing.Size(936, 581)
        Me.PanelFound.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelFound.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelFound.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelFound.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelFound.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelFound.Style.GradientAngle = 90
        Me.PanelFound.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelFound.TabIndex = 10121
        Me.PanelFound.Text = "Search Results"
        '
        'txtFind
        '
        Me.txtFind.AcceptsReturn = True
        Me.txtFind.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.txtFind, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtFind, "Search descriptions")
        '
        '
        '
        Me.txtFind.Border.Class = "TextBoxBorder"
        Me.txtFind.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.txtFind.ButtonCustom.Image = Global.ezFiler.My.Resources.Resources.Delete
        Me.txtFind.ButtonCustom.Visible = True
        Me.txtFind.DisabledBackColor = System.Drawing.Color.White
        Me.txtFind.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFind, True)
        Me.txtFind.Location = New System.Drawing.Point(190, 202)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.PreventEnterBeep = True
        Me.txtFind.Size = New System.Drawing.Size(292, 22)
        Me.txtFind.TabIndex = 10128
        Me.txtFind.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonFocused
        Me.txtFind.WatermarkText = "Search for..."
        '
        'PanelEx8
        '
        Me.PanelEx8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx8.Controls.Add(Me.DataGrid)
        Me.PanelEx8.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx8.Location = New System.Drawing.Point(190, 15)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Padding = New System.Windows.Forms.Padding(1)
        Me.PanelEx8.Size = New System.Drawing.Size(653, 176)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.TabIndex = 10124
        '
        'DataGrid
        '
        Me.DataGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGrid.BackgroundColor = System.Drawing.Color.White
        Me.DataGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGrid.EnableHeadersVisualStyles = False
        Me.DataGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.DataGrid, True)
        Me.DataGrid.Location = New System.Drawing.Point(4, 3)
        Me.DataGrid.Name = "DataGrid"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGrid.RowHeadersWidth = 80
        Me.DataGrid.Size = New System.Drawing.Size(645, 170)
        Me.DataGrid.TabIndex = 10119
        Me.DataGrid.UseCustomBackgroundColor = True
        '
        'FindPreviewPanel
        '
        Me.FindPreviewPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FindPreviewPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.FindPreviewPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.FindPreviewPanel.Controls.Add(Me.PanelFindWorking)
        Me.FindPreviewPanel.Controls.Add(Me.cmdFindPreview)
        Me.FindPreviewPanel.Controls.Add(Me.txtPreview)
        Me.FindPreviewPanel.Controls.Add(Me.PBF)
        Me.FindPreviewPanel.Controls.Add(Me.WB)
        Me.FindPreviewPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.FindPreviewPanel.Location = New System.Drawing.Point(9, 236)
        Me.FindPreviewPanel.Name = "FindPreviewPanel"
        Me.FindPreviewPanel.Size = New System.Drawing.Size(918, 339)
        Me.FindPreviewPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.FindPreviewPanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.FindPreviewPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.FindPreviewPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.FindPreviewPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.FindPreviewPanel.Style.GradientAngle = 90
        Me.FindPreviewPanel.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.FindPreviewPanel.TabIndex = 10124
        Me.FindPreviewPanel.Text = "Preview"
        '
        'PanelFindWorking
        '
        Me.PanelFindWorking.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelFindWorking.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelFindWorking.Controls.Add(Me.btnFindCancel)
        Me.PanelFindWorking.Controls.Add(Me.PictureBox4)
        Me.PanelFindWorking.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelFindWorking.Location = New System.Drawing.Point(301, 135)
        Me.PanelFindWorking.Name = "PanelFindWorking"
        Me.PanelFindWorking.Size = New System.Drawing.Size(316, 68)
        Me.PanelFindWorking.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelFindWorking.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelFindWorking.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelFindWorking.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelFindWorking.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelFindWorking.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelFindWorking.Style.ForeColor.Color = System.Drawing.Color.Black
        Me.PanelFindWorking.Style.GradientAngle = 90
        Me.PanelFindWorking.TabIndex = 10130
        Me.PanelFindWorking.Text = " Working..."
        Me.PanelFindWorking.Visible = False
        '
        'btnFindCancel
        '
        Me.btnFindCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFindCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnFindCancel.Location = New System.Drawing.Point(230, 18)
        Me.btnFindCancel.Name = "btnFindCancel"
        Me.btnFindCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnFindCancel.Size = New System.Drawing.Size(64, 33)
        Me.btnFindCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnFindCancel.TabIndex = 6
        Me.btnFindCancel.Text = "Cancel"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(0, 8)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(100, 51)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 3
        Me.PictureBox4.TabStop = False
        '
        'cmdFindPreview
        '
        Me.cmdFindPreview.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdFindPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BalloonTip1.SetBalloonCaption(Me.cmdFindPreview, "Close/Open preview")
        Me.cmdFindPreview.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdFindPreview.Image = Global.ezFiler.My.Resources.Resources.aba
        Me.cmdFindPreview.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.cmdFindPreview.Location = New System.Drawing.Point(894, 1)
        Me.cmdFindPreview.Name = "cmdFindPreview"
        Me.cmdFindPreview.Size = New System.Drawing.Size(24, 24)
        Me.cmdFindPreview.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdFindPreview.TabIndex = 10127
        '
        'txtPreview
        '
        '
        '
        '
        Me.txtPreview.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtPreview.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPreview.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPreview, True)
        Me.txtPreview.Location = New System.Drawing.Point(30, 27)
        Me.txtPreview.Name = "txtPreview"
        Me.txtPreview.Rtf = "{\rtf1\ansi\deff0{\fonttbl{\f0\fnil\fcharset0 Microsoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\lang1033\f0\fs17 RichTextBoxEx1\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtPreview.Size = New System.Drawing.Size(162, 100)
        Me.txtPreview.TabIndex = 10126
        Me.txtPreview.Text = "RichTextBoxEx1"
        Me.txtPreview.Visible = False
        '
        'PBF
        '
        Me.PBF.ForeColor = System.Drawing.Color.Black
        Me.PBF.Location = New System.Drawing.Point(261, 32)
        Me.PBF.Name = "PBF"
        Me.PBF.Size = New System.Drawing.Size(396, 274)
        Me.PBF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PBF.TabIndex = 10125
        Me.PBF.TabStop = False
        '
        'WB
        '
        Me.WB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Highlighter1.SetHighlightOnFocus(Me.WB, True)
        Me.WB.IsWebBrowserContextMenuEnabled = False
        Me.WB.Location = New System.Drawing.Point(841, 44)
        Me.WB.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WB.Name = "WB"
        Me.WB.ScriptErrorsSuppressed = True
        Me.WB.Size = New System.Drawing.Size(71, 284)
        Me.WB.TabIndex = 10123
        Me.WB.Visible = False
        Me.WB.WebBrowserShortcutsEnabled = False
        '
        'txtFindTitle
        '
        Me.txtFindTitle.AcceptsReturn = True
        Me.txtFindTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFindTitle.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.txtFindTitle, Nothing)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
