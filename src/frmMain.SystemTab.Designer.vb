Partial Class frmMain
    Inherits DevComponents.DotNetBar.Metro.MetroForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(64, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(281, 30)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Microsoft Office files cannot be previewed - Use Open to view their contents."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ReflectionImage2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionImage2.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage2.ForeColor = System.Drawing.Color.Black
        Me.ReflectionImage2.Image = CType(resources.GetObject("ReflectionImage2.Image"), System.Drawing.Image)
        Me.ReflectionImage2.Location = New System.Drawing.Point(3, 3)
        Me.ReflectionImage2.MinimumSize = New System.Drawing.Size(32, 32)
        Me.ReflectionImage2.Name = "ReflectionImage2"
        Me.ReflectionImage2.Size = New System.Drawing.Size(55, 51)
        Me.ReflectionImage2.TabIndex = 0
        Me.txtNewExt.AcceptsReturn = True
        Me.txtNewExt.BackColor = System.Drawing.Color.White
        Me.txtNewExt.Border.Class = "TextBoxBorder"
        Me.txtNewExt.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNewExt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNewExt.DisabledBackColor = System.Drawing.Color.White
        Me.txtNewExt.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNewExt, True)
        Me.txtNewExt.Location = New System.Drawing.Point(128, 14)
        Me.txtNewExt.MaxLength = 4
        Me.txtNewExt.Name = "txtNewExt"
        Me.txtNewExt.PreventEnterBeep = True
        Me.txtNewExt.Size = New System.Drawing.Size(59, 20)
        Me.txtNewExt.TabIndex = 36
        Me.txtNewExt.TabStop = False
        Me.txtNewExt.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtNewExt.WatermarkText = "Type"
        Me.cmdDeleteExt.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDeleteExt.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdDeleteExt, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdDeleteExt, "Delete selected type from preview list")
        Me.cmdDeleteExt.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdDeleteExt.Image = CType(resources.GetObject("cmdDeleteExt.Image"), System.Drawing.Image)
        Me.cmdDeleteExt.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdDeleteExt.Location = New System.Drawing.Point(313, 12)
        Me.cmdDeleteExt.Name = "cmdDeleteExt"
        Me.cmdDeleteExt.Size = New System.Drawing.Size(75, 24)
        Me.cmdDeleteExt.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdDeleteExt.TabIndex = 35
        Me.cmdDeleteExt.TabStop = False
        Me.cmdDeleteExt.Text = "Delete"
        Me.cmdAddExt.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAddExt.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdAddExt, "Add new file type to preview list")
        Me.cmdAddExt.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdAddExt.Image = CType(resources.GetObject("cmdAddExt.Image"), System.Drawing.Image)
        Me.cmdAddExt.ImageFixedSize = New System.Drawing.Size(18, 18)
        Me.cmdAddExt.Location = New System.Drawing.Point(229, 13)
        Me.cmdAddExt.Name = "cmdAddExt"
        Me.cmdAddExt.Size = New System.Drawing.Size(75, 23)
        Me.cmdAddExt.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdAddExt.TabIndex = 34
        Me.cmdAddExt.TabStop = False
        Me.cmdAddExt.Text = "Add"
        Me.BalloonTip1.SetBalloonCaption(Me.cboTypes, "Preview file types list")
        Me.cboTypes.DisplayMember = "Text"
        Me.cboTypes.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTypes.ForeColor = System.Drawing.Color.Black
        Me.cboTypes.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboTypes, True)
        Me.cboTypes.ItemHeight = 14
        Me.cboTypes.Location = New System.Drawing.Point(21, 14)
        Me.cboTypes.Name = "cboTypes"
        Me.cboTypes.Size = New System.Drawing.Size(59, 20)
        Me.cboTypes.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboTypes.TabIndex = 0
        Me.cboTypes.TabStop = False
        Me.GroupPanel2.BackColor = System.Drawing.Color.White
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.radShutDown)
        Me.GroupPanel2.Controls.Add(Me.radStartUp)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(32, 241)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(417, 43)
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 29
        Me.GroupPanel2.Text = "Auto Update Mode"
        Me.radShutDown.BackColor = System.Drawing.Color.White
        Me.radShutDown.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.BalloonTip1.SetBalloonCaption(Me.radShutDown, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.radShutDown, "Update folders on app shutdown")
        Me.radShutDown.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.radShutDown.ForeColor = System.Drawing.Color.Black
        Me.radShutDown.Location = New System.Drawing.Point(285, 0)
        Me.radShutDown.Name = "radShutDown"
        Me.radShutDown.Size = New System.Drawing.Size(100, 23)
        Me.radShutDown.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.radShutDown.TabIndex = 1
        Me.radShutDown.TabStop = False
        Me.radShutDown.Text = "On Shutdown"
        Me.radStartUp.BackColor = System.Drawing.Color.White
        Me.radStartUp.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.BalloonTip1.SetBalloonCaption(Me.radStartUp, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.radStartUp, "Update folders on app startup")
        Me.radStartUp.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.radStartUp.ForeColor = System.Drawing.Color.Black
        Me.radStartUp.Location = New System.Drawing.Point(35, 0)
        Me.radStartUp.Name = "radStartUp"
        Me.radStartUp.Size = New System.Drawing.Size(100, 23)
        Me.radStartUp.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.radStartUp.TabIndex = 0
        Me.radStartUp.TabStop = False
        Me.radStartUp.Text = "On Startup"
        Me.GroupPanel1.BackColor = System.Drawing.Color.White
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.cmdUpdateNow)
        Me.GroupPanel1.Controls.Add(Me.chkSubFolders)
        Me.GroupPanel1.Controls.Add(Me.cmdDeleteFolder)
        Me.GroupPanel1.Controls.Add(Me.cmdAddFolder)
        Me.GroupPanel1.Controls.Add(Me.cboAuto)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(32, 118)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(417, 117)
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 28
        Me.GroupPanel1.Text = "Auto Update Folder List"
        Me.cmdUpdateNow.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdUpdateNow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BalloonTip1.SetBalloonCaption(Me.cmdUpdateNow, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdUpdateNow, "Update folders now")
        Me.cmdUpdateNow.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdUpdateNow.Image = CType(resources.GetObject("cmdUpdateNow.Image"), System.Drawing.Image)
        Me.cmdUpdateNow.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdUpdateNow.Location = New System.Drawing.Point(8, 69)
        Me.cmdUpdateNow.Name = "cmdUpdateNow"
        Me.cmdUpdateNow.Size = New System.Drawing.Size(75, 23)
        Me.cmdUpdateNow.SubItemsExpandWidth = 20
        Me.cmdUpdateNow.TabIndex = 10108
        Me.cmdUpdateNow.TabStop = False
        Me.cmdUpdateNow.Text = "Update"
        Me.chkSubFolders.BackColor = System.Drawing.Color.White
        Me.chkSubFolders.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.BalloonTip1.SetBalloonCaption(Me.chkSubFolders, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.chkSubFolders, "Check to include all sub folders")
        Me.chkSubFolders.Checked = True
        Me.chkSubFolders.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSubFolders.CheckValue = "Y"
        Me.chkSubFolders.ForeColor = System.Drawing.Color.Black
        Me.chkSubFolders.Location = New System.Drawing.Point(26, 40)
        Me.chkSubFolders.Name = "chkSubFolders"
        Me.chkSubFolders.Size = New System.Drawing.Size(119, 23)
        Me.chkSubFolders.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkSubFolders.TabIndex = 36
        Me.chkSubFolders.TabStop = False
        Me.chkSubFolders.Text = "Include Sub Folders"
        Me.cmdDeleteFolder.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDeleteFolder.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdDeleteFolder, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdDeleteFolder, "Delete selected folder from list")
        Me.cmdDeleteFolder.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdDeleteFolder.Enabled = False
        Me.cmdDeleteFolder.Image = CType(resources.GetObject("cmdDeleteFolder.Image"), System.Drawing.Image)
        Me.cmdDeleteFolder.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdDeleteFolder.Location = New System.Drawing.Point(313, 40)
        Me.cmdDeleteFolder.Name = "cmdDeleteFolder"
        Me.cmdDeleteFolder.Size = New System.Drawing.Size(75, 24)
        Me.cmdDeleteFolder.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdDeleteFolder.TabIndex = 35
        Me.cmdDeleteFolder.TabStop = False
        Me.cmdDeleteFolder.Text = "Delete"
        Me.cmdAddFolder.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAddFolder.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdAddFolder, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdAddFolder, "Add folder to list")
        Me.cmdAddFolder.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdAddFolder.Image = CType(resources.GetObject("cmdAddFolder.Image"), System.Drawing.Image)
        Me.cmdAddFolder.ImageFixedSize = New System.Drawing.Size(18, 18)
        Me.cmdAddFolder.Location = New System.Drawing.Point(230, 40)
        Me.cmdAddFolder.Name = "cmdAddFolder"
        Me.cmdAddFolder.Size = New System.Drawing.Size(75, 23)
        Me.cmdAddFolder.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdAddFolder.TabIndex = 34
        Me.cmdAddFolder.TabStop = False
        Me.cmdAddFolder.Text = "Add"
        Me.BalloonTip1.SetBalloonCaption(Me.cboAuto, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cboAuto, "Folder list")
        Me.cboAuto.DisplayMember = "Text"
        Me.cboAuto.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboAuto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAuto.ForeColor = System.Drawing.Color.Black
        Me.cboAuto.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboAuto, True)
        Me.cboAuto.ItemHeight = 14
        Me.cboAuto.Location = New System.Drawing.Point(26, 14)
        Me.cboAuto.Name = "cboAuto"
        Me.cboAuto.Size = New System.Drawing.Size(362, 20)
        Me.cboAuto.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboAuto.TabIndex = 0
        Me.cboAuto.TabStop = False
        Me.txtBackup.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.txtBackup, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtBackup, "Backup database")
        Me.txtBackup.Border.Class = "TextBoxBorder"
        Me.txtBackup.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBackup.ButtonCustom.Image = CType(resources.GetObject("txtBackup.ButtonCustom.Image"), System.Drawing.Image)
        Me.txtBackup.ButtonCustom.Visible = True
        Me.txtBackup.ButtonCustom2.Image = CType(resources.GetObject("txtBackup.ButtonCustom2.Image"), System.Drawing.Image)
        Me.txtBackup.ButtonCustom2.Visible = True
        Me.txtBackup.DisabledBackColor = System.Drawing.Color.White
        Me.txtBackup.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBackup, True)
        Me.txtBackup.Location = New System.Drawing.Point(32, 416)
        Me.txtBackup.Name = "txtBackup"
        Me.txtBackup.Size = New System.Drawing.Size(417, 22)
        Me.txtBackup.TabIndex = 27
        Me.txtBackup.TabStop = False
        Me.txtBackup.Visible = False
        Me.txtBackup.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtBackup.WatermarkText = "Backup location/device"
        Me.tabUtils.AttachedControl = Me.SuperTabControlPanel4
        Me.tabUtils.GlobalItem = False
        Me.tabUtils.Image = CType(resources.GetObject("tabUtils.Image"), System.Drawing.Image)
        Me.tabUtils.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.TopLeft
        Me.tabUtils.Name = "tabUtils"
        Me.tabUtils.Text = "System"
        Me.tabUtils.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.SuperTabControlPanel3.Controls.Add(Me.PanelEx2)
        Me.SuperTabControlPanel3.Controls.Add(Me.PanelEx3)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(57, 0)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(951, 685)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.tabScan
        Me.PanelEx2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.cmdScanPreview)
        Me.PanelEx2.Controls.Add(Me.WBScan)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(12, 86)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(924, 590)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx2.TabIndex = 10115
        Me.PanelEx2.Text = "Preview"
        Me.cmdScanPreview.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdScanPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BalloonTip1.SetBalloonCaption(Me.cmdScanPreview, "Close preview")
        Me.cmdScanPreview.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdScanPreview.Image = My.Resources.aba
        Me.cmdScanPreview.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.cmdScanPreview.Location = New System.Drawing.Point(899, 0)
        Me.cmdScanPreview.Name = "cmdScanPreview"
        Me.cmdScanPreview.Size = New System.Drawing.Size(24, 24)
        Me.cmdScanPreview.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdScanPreview.TabIndex = 1
        Me.WBScan.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WBScan.Location = New System.Drawing.Point(11, 44)
        Me.WBScan.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WBScan.Name = "WBScan"
        Me.WBScan.Size = New System.Drawing.Size(902, 524)
        Me.WBScan.TabIndex = 0
        Me.PanelEx3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.txtScanWord1)
        Me.PanelEx3.Controls.Add(Me.txtScanTitle)
        Me.PanelEx3.Controls.Add(Me.cmdFile)
        Me.PanelEx3.Controls.Add(Me.txtScanWord2)
        Me.PanelEx3.Controls.Add(Me.txtScanWord4)
        Me.PanelEx3.Controls.Add(Me.cmdOpen)
        Me.PanelEx3.Controls.Add(Me.cmdScan)
        Me.PanelEx3.Controls.Add(Me.txtScanWord3)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Location = New System.Drawing.Point(12, 12)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(923, 67)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx3.TabIndex = 10114
        Me.PanelEx3.Text = "Scan && File"
        Me.txtScanWord1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtScanWord1.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.txtScanWord1, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtScanWord1, "Optional Key Word# 1")
        Me.txtScanWord1.Border.Class = "TextBoxBorder"
        Me.txtScanWord1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtScanWord1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtScanWord1.DisabledBackColor = System.Drawing.Color.White
        Me.txtScanWord1.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtScanWord1, True)
        Me.txtScanWord1.Location = New System.Drawing.Point(304, 27)
        Me.txtScanWord1.Name = "txtScanWord1"
        Me.txtScanWord1.Size = New System.Drawing.Size(84, 20)
        Me.txtScanWord1.TabIndex = 1
        Me.txtScanWord1.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtScanWord1.WatermarkText = "Key Word #1"
        Me.txtScanTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtScanTitle.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.txtScanTitle, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtScanTitle, "Scanned document description")
        Me.txtScanTitle.Border.Class = "TextBoxBorder"
        Me.txtScanTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtScanTitle.DisabledBackColor = System.Drawing.Color.White
        Me.txtScanTitle.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtScanTitle, True)
        Me.txtScanTitle.Location = New System.Drawing.Point(19, 27)
        Me.txtScanTitle.Name = "txtScanTitle"
        Me.txtScanTitle.Size = New System.Drawing.Size(279, 20)
        Me.txtScanTitle.TabIndex = 0
        Me.txtScanTitle.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtScanTitle.WatermarkText = "Description"
        Me.cmdFile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BalloonTip1.SetBalloonCaption(Me.cmdFile, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdFile, "File scanned document")
        Me.cmdFile.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdFile.Enabled = False
        Me.cmdFile.Image = CType(resources.GetObject("cmdFile.Image"), System.Drawing.Image)
        Me.cmdFile.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdFile.Location = New System.Drawing.Point(828, 26)
        Me.cmdFile.Name = "cmdFile"
        Me.cmdFile.Size = New System.Drawing.Size(75, 23)
        Me.cmdFile.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdFile.TabIndex = 5
        Me.cmdFile.Text = "File"
        Me.txtScanWord2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtScanWord2.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.txtScanWord2, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtScanWord2, "Optional Key Word# 2")
        Me.txtScanWord2.Border.Class = "TextBoxBorder"
        Me.txtScanWord2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtScanWord2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtScanWord2.DisabledBackColor = System.Drawing.Color.White
        Me.txtScanWord2.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtScanWord2, True)
        Me.txtScanWord2.Location = New System.Drawing.Point(396, 27)
        Me.txtScanWord2.Name = "txtScanWord2"
        Me.txtScanWord2.Size = New System.Drawing.Size(84, 20)
        Me.txtScanWord2.TabIndex = 2
        Me.txtScanWord2.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtScanWord2.WatermarkText = "Key Word #2"
        Me.txtScanWord4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtScanWord4.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.txtScanWord4, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtScanWord4, "Optional Key Word# 4")
        Me.txtScanWord4.Border.Class = "TextBoxBorder"
        Me.txtScanWord4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtScanWord4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtScanWord4.DisabledBackColor = System.Drawing.Color.White
        Me.txtScanWord4.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtScanWord4, True)
        Me.txtScanWord4.Location = New System.Drawing.Point(576, 27)
        Me.txtScanWord4.Name = "txtScanWord4"
        Me.txtScanWord4.Size = New System.Drawing.Size(84, 20)
        Me.txtScanWord4.TabIndex = 4
        Me.txtScanWord4.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtScanWord4.WatermarkText = "Key Word #4"
        Me.cmdOpen.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BalloonTip1.SetBalloonCaption(Me.cmdOpen, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdOpen, "Open scanned document")
        Me.cmdOpen.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdOpen.Enabled = False
        Me.cmdOpen.Image = CType(resources.GetObject("cmdOpen.Image"), System.Drawing.Image)
        Me.cmdOpen.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdOpen.Location = New System.Drawing.Point(747, 26)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(75, 23)
        Me.cmdOpen.TabIndex = 10109
        Me.cmdOpen.TabStop = False
        Me.cmdOpen.Text = "Open"
        Me.cmdScan.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdScan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BalloonTip1.SetBalloonCaption(Me.cmdScan, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdScan, "Select format && scan document")
        Me.cmdScan.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdScan.Image = CType(resources.GetObject("cmdScan.Image"), System.Drawing.Image)
        Me.cmdScan.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdScan.Location = New System.Drawing.Point(666, 26)
        Me.cmdScan.Name = "cmdScan"
        Me.cmdScan.Size = New System.Drawing.Size(75, 23)
        Me.cmdScan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdScan.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.radJPG, Me.radBMP, Me.radTIFF, Me.radPNG})
        Me.cmdScan.TabIndex = 10107
        Me.cmdScan.TabStop = False
        Me.cmdScan.Text = "Scan"
        Me.radJPG.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.radJPG.Checked = True
        Me.radJPG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.radJPG.GlobalItem = False
        Me.radJPG.Name = "radJPG"
        Me.radJPG.Text = "JPEG Format"
        Me.radBMP.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.radBMP.GlobalItem = False
        Me.radBMP.Name = "radBMP"
        Me.radBMP.Text = "BMP Format"
        Me.radTIFF.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.radTIFF.GlobalItem = False
        Me.radTIFF.Name = "radTIFF"
        Me.radTIFF.Text = "TIFF Format"
        Me.radPNG.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.radPNG.GlobalItem = False
        Me.radPNG.Name = "radPNG"
        Me.radPNG.Text = "PNG Format"
        Me.txtScanWord3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtScanWord3.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.txtScanWord3, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtScanWord3, "Optional Key Word# 3")
        Me.txtScanWord3.Border.Class = "TextBoxBorder"
        Me.txtScanWord3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtScanWord3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtScanWord3.DisabledBackColor = System.Drawing.Color.White
        Me.txtScanWord3.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtScanWord3, True)
        Me.txtScanWord3.Location = New System.Drawing.Point(486, 27)
        Me.txtScanWord3.Name = "txtScanWord3"
        Me.txtScanWord3.Size = New System.Drawing.Size(84, 20)
        Me.txtScanWord3.TabIndex = 3
        Me.txtScanWord3.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtScanWord3.WatermarkText = "Key Word #3"
        Me.tabScan.AttachedControl = Me.SuperTabControlPanel3
        Me.tabScan.GlobalItem = False
        Me.tabScan.Image = CType(resources.GetObject("tabScan.Image"), System.Drawing.Image)
        Me.tabScan.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.TopLeft
        Me.tabScan.Name = "tabScan"
        Me.tabScan.Text = "Scan"
        Me.tabScan.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.tabScan.Visible = False
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
        Me.Highlighter1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.Timer1.Interval = 400
        Me.Timer2.Interval = 300
        Me.BalloonTip1.AutoCloseTimeOut = 2
        Me.BalloonTip1.CaptionIcon = CType(resources.GetObject("BalloonTip1.CaptionIcon"), System.Drawing.Icon)
        Me.BalloonTip1.DefaultBalloonWidth = 196
        Me.BalloonTip1.ShowCloseButton = False
        Me.BalloonTip1.Style = DevComponents.DotNetBar.eBallonStyle.Office2007Alert
        Me.ClientSize = New System.Drawing.Size(1008, 707)
        Me.Controls.Add(Me.TC)
        Me.Controls.Add(Me.Bar1)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ezFiler Version 2.10"
        Me.TitleText = "<b><font size=""+6""><i>ez</i><font color=""#4169E1"">Filer</font></font><font co" & _
            "lor=""#8C8C8C""> Version 2.10</font></b>"
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TC.ResumeLayout(False)
        Me.SuperTabControlPanel5.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelAbout.ResumeLayout(False)
        Me.PanelAbout.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.PanelFound.ResumeLayout(False)
        Me.PanelEx8.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FindPreviewPanel.ResumeLayout(False)
        Me.PanelFindWorking.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFindKeyWords.ResumeLayout(False)
        Me.PanelEx9.ResumeLayout(False)
        CType(Me.dgKeyWords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx5.PerformLayout()
        Me.PanelFiled.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        CType(Me.FileDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilePreviewPanel.ResumeLayout(False)
        Me.PanelWorking.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFiledKeyWords.ResumeLayout(False)
        Me.PanelEx7.ResumeLayout(False)
        CType(Me.dgFileKeyWords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel4.ResumeLayout(False)
        Me.PanelSystem.ResumeLayout(False)
        Me.GroupPanel4.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel3.ResumeLayout(False)
        Me.PanelEx10.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.SuperTabControlPanel3.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
