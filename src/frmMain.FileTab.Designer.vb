Partial Class frmMain
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'txtKeyWord2
        '
        Me.txtKeyWord2.Size = New System.Drawing.Size(100, 20)
        Me.txtKeyWord2.TabIndex = 10100
        Me.txtKeyWord2.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtKeyWord2.WatermarkText = "Key Word #2"
        '
        'cboTitle
        '
        Me.BalloonTip1.SetBalloonCaption(Me.cboTitle, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cboTitle, "Auto file description options")
        Me.cboTitle.DisplayMember = "Text"
        Me.cboTitle.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle.ForeColor = System.Drawing.Color.Black
        Me.cboTitle.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboTitle, True)
        Me.cboTitle.ItemHeight = 14
        Me.cboTitle.Items.AddRange(New Object() {Me.ComboItem5, Me.ComboItem6, Me.ComboItem9})
        Me.cboTitle.Location = New System.Drawing.Point(435, 47)
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(196, 20)
        Me.cboTitle.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cboTitle.TabIndex = 10108
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "Folder + File name"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "File Name"
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "Path + File Name"
        '
        'PanelFiled
        '
        Me.PanelFiled.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelFiled.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelFiled.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.PanelFiled.Controls.Add(Me.txtFind2)
        Me.PanelFiled.Controls.Add(Me.PanelEx6)
        Me.PanelFiled.Controls.Add(Me.FilePreviewPanel)
        Me.PanelFiled.Controls.Add(Me.PanelFiledKeyWords)
        Me.PanelFiled.Controls.Add(Me.cmdFileDelete)
        Me.PanelFiled.Controls.Add(Me.txtFileTitle)
        Me.PanelFiled.Controls.Add(Me.cmdFileSave)
        Me.PanelFiled.Controls.Add(Me.cmdFileView)
        Me.PanelFiled.Controls.Add(Me.cmdDetailsFile)
        Me.PanelFiled.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelFiled.Location = New System.Drawing.Point(6, 85)
        Me.PanelFiled.Name = "PanelFiled"
        Me.PanelFiled.Size = New System.Drawing.Size(936, 583)
        '
        '
        '
        Me.PanelFiled.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelFiled.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelFiled.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelFiled.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelFiled.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelFiled.Style.GradientAngle = 90
        Me.PanelFiled.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelFiled.TabIndex = 10117
        Me.PanelFiled.Text = "Filed Today"
        '
        'txtFind2
        '
        Me.txtFind2.AcceptsReturn = True
        Me.txtFind2.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.txtFind2, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtFind2, "Search within Descriptions")
        '
        '
        '
        Me.txtFind2.Border.Class = "TextBoxBorder"
        Me.txtFind2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtFind2.ButtonCustom.Image = My.Resources.Resources.Delete
        Me.txtFind2.ButtonCustom.Visible = True
        Me.txtFind2.DisabledBackColor = System.Drawing.Color.White
        Me.txtFind2.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFind2, True)
        Me.txtFind2.Location = New System.Drawing.Point(192, 198)
        Me.txtFind2.MaxLength = 80
        Me.txtFind2.Name = "txtFind2"
        Me.txtFind2.PreventEnterBeep = True
        Me.txtFind2.Size = New System.Drawing.Size(292, 22)
        Me.txtFind2.TabIndex = 10129
        Me.txtFind2.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtFind2.WatermarkText = "Search for..."
        '
        'PanelEx6
        '
        Me.PanelEx6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.PanelEx6.Controls.Add(Me.FileDataGrid)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Location = New System.Drawing.Point(192, 15)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Padding = New System.Windows.Forms.Padding(1)
        Me.PanelEx6.Size = New System.Drawing.Size(653, 176)
        '
        '
        '
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 10124
        '
        'FileDataGrid
        '
        Me.FileDataGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileDataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.FileDataGrid.BackgroundColor = System.Drawing.Color.White
        Me.FileDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FileDataGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.FileDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FileDataGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.FileDataGrid.EnableHeadersVisualStyles = False
        Me.FileDataGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Highlighter1.SetHighlightOnFocus(Me.FileDataGrid, True)
        Me.FileDataGrid.Location = New System.Drawing.Point(3, 4)
        Me.FileDataGrid.Name = "FileDataGrid"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FileDataGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.FileDataGrid.RowHeadersWidth = 80
        Me.FileDataGrid.Size = New System.Drawing.Size(648, 170)
        Me.FileDataGrid.TabIndex = 10127
        Me.FileDataGrid.UseCustomBackgroundColor = True
        '
        'FilePreviewPanel
        '
        Me.FilePreviewPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FilePreviewPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.FilePreviewPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.FilePreviewPanel.Controls.Add(Me.PanelWorking)
        Me.FilePreviewPanel.Controls.Add(Me.cmdFilePreview)
        Me.FilePreviewPanel.Controls.Add(Me.txtFilePreview)
        Me.FilePreviewPanel.Controls.Add(Me.PB)
        Me.FilePreviewPanel.Controls.Add(Me.WBF)
        Me.FilePreviewPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.FilePreviewPanel.Location = New System.Drawing.Point(9, 232)
        Me.FilePreviewPanel.Name = "FilePreviewPanel"
        Me.FilePreviewPanel.Size = New System.Drawing.Size(921, 344)
        '
        '
        '
        Me.FilePreviewPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.FilePreviewPanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.FilePreviewPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.FilePreviewPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.FilePreviewPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.FilePreviewPanel.Style.GradientAngle = 90
        Me.FilePreviewPanel.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.FilePreviewPanel.TabIndex = 10125
        Me.FilePreviewPanel.Text = "Preview"
        '
        'PanelWorking
        '
        Me.PanelWorking.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelWorking.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.PanelWorking.Controls.Add(Me.btnFileCancel)
        Me.PanelWorking.Controls.Add(Me.PictureBox3)
        Me.PanelWorking.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelWorking.Location = New System.Drawing.Point(322, 129)
        Me.PanelWorking.Name = "PanelWorking"
        Me.PanelWorking.Size = New System.Drawing.Size(316, 68)
        '
        '
        '
        Me.PanelWorking.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelWorking.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelWorking.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelWorking.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelWorking.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelWorking.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelWorking.Style.ForeColor.Color = System.Drawing.Color.Black
        Me.PanelWorking.Style.GradientAngle = 90
        Me.PanelWorking.TabIndex = 10129
        Me.PanelWorking.Text = " Working..."
        Me.PanelWorking.Visible = False
        '
        'btnFileCancel
        '
        Me.btnFileCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFileCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnFileCancel.Location = New System.Drawing.Point(230, 18)
        Me.btnFileCancel.Name = "btnFileCancel"
        Me.btnFileCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnFileCancel.Size = New System.Drawing.Size(64, 33)
        Me.btnFileCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnFileCancel.TabIndex = 6
        Me.btnFileCancel.Text = "Cancel"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(0, 8)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(100, 51)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'cmdFilePreview
        '
        Me.cmdFilePreview.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdFilePreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BalloonTip1.SetBalloonCaption(Me.cmdFilePreview, "Close/Open preview")
        Me.cmdFilePreview.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdFilePreview.Image = My.Resources.Resources.aba
        Me.cmdFilePreview.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.cmdFilePreview.Location = New System.Drawing.Point(896, 0)
        Me.cmdFilePreview.Name = "cmdFilePreview"
        Me.cmdFilePreview.Size = New System.Drawing.Size(24, 24)
        Me.cmdFilePreview.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmdFilePreview.TabIndex = 10126
        '
        'txtFilePreview
        '
        '
        '
        '
        Me.txtFilePreview.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtFilePreview.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtFilePreview.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFilePreview, True)
        Me.txtFilePreview.Location = New System.Drawing.Point(22, 12)
        Me.txtFilePreview.Name = "txtFilePreview"
        Me.txtFilePreview.Rtf = "{\rtf1\ansi\deff0{\fonttbl{\f0\fnil\fcharset0 Microsoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\lang1033\f0\fs17 RichTextBoxEx1\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtFilePreview.Size = New System.Drawing.Size(100, 100)
        Me.txtFilePreview.TabIndex = 10125
        Me.txtFilePreview.Text = "RichTextBoxEx1"
        Me.txtFilePreview.Visible = False
        '
        'PB
        '
        Me.PB.ForeColor = System.Drawing.Color.Black
        Me.PB.Location = New System.Drawing.Point(262, 31)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(396, 274)
        Me.PB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB.TabIndex = 10124
        Me.PB.TabStop = False
        '
        'WBF
        '
        Me.WBF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Highlighter1.SetHighlightOnFocus(Me.WBF, True)
        Me.WBF.IsWebBrowserContextMenuEnabled = False
        Me.WBF.Location = New System.Drawing.Point(843, 54)
        Me.WBF.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WBF.Name = "WBF"
        Me.WBF.Size = New System.Drawing.Size(57, 58)
        Me.WBF.TabIndex = 10123
        Me.WBF.Visible = False
        Me.WBF.WebBrowserShortcutsEnabled = False
        '
        'PanelFiledKeyWords
        '
        Me.PanelFiledKeyWords.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelFiledKeyWords.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.PanelFiledKeyWords.Controls.Add(Me.PanelEx7)
        Me.PanelFiledKeyWords.Controls.Add(Me.txtFileNewKeyWord)
        Me.PanelFiledKeyWords.Controls.Add(Me.cmdFileDeleteKeyWord)
        Me.PanelFiledKeyWords.Controls.Add(Me.cmdFileAddKeyWord)
        Me.PanelFiledKeyWords.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelFiledKeyWords.Location = New System.Drawing.Point(10, 15)
        Me.PanelFiledKeyWords.Name = "PanelFiledKeyWords"
        Me.PanelFiledKeyWords.Size = New System.Drawing.Size(173, 211)
        '
        '
        '
        Me.PanelFiledKeyWords.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelFiledKeyWords.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelFiledKeyWords.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelFiledKeyWords.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelFiledKeyWords.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelFiledKeyWords.Style.GradientAngle = 90
        Me.PanelFiledKeyWords.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelFiledKeyWords.TabIndex = 10117
        Me.PanelFiledKeyWords.Text = "Key Words"
        '
        'PanelEx7
        '
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.PanelEx7.Controls.Add(Me.dgFileKeyWords)
        Me.PanelEx7.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx7.Location = New System.Drawing.Point(6, 18)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Padding = New System.Windows.Forms.Padding(1)
        Me.PanelEx7.Size = New System.Drawing.Size(162, 124)
        '
        '
        '
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 10124
        '
        'dgFileKeyWords
        '
        Me.dgFileKeyWords.AllowUserToAddRows = False
        Me.dgFileKeyWords.AllowUserToDeleteRows = False
        Me.dgFileKeyWords.AllowUserToResizeColumns = False
        Me.dgFileKeyWords.AllowUserToResizeRows = False
        Me.dgFileKeyWords.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgFileKeyWords.BackgroundColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.dgFileKeyWords, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.dgFileKeyWords, "Selected file's key words")
        Me.dgFileKeyWords.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgFileKeyWords.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgFileKeyWords.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFileKeyWords.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgFileKeyWords.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgFileKeyWords.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgFileKeyWords.EnableHeadersVisualStyles = False
        Me.dgFileKeyWords.GridColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.dgFileKeyWords.Location = New System.Drawing.Point(1, 1)
        Me.dgFileKeyWords.Name = "dgFileKeyWords"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgFileKeyWords.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgFileKeyWords.RowHeadersVisible = False
        Me.dgFileKeyWords.Size = New System.Drawing.Size(160, 122)
        Me.dgFileKeyWords.TabIndex = 35
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Word"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Word"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'txtFileNewKeyWord
        '
        Me.txtFileNewKeyWord.AcceptsReturn = True
        Me.txtFileNewKeyWord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtFileNewKeyWord.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtFileNewKeyWord.Border.Class = "TextBoxBorder"
        Me.txtFileNewKeyWord.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtFileNewKeyWord.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFileNewKeyWord.DisabledBackColor = System.Drawing.Color.White
        Me.txtFileNewKeyWord.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFileNewKeyWord, True)
        Me.txtFileNewKeyWord.Location = New System.Drawing.Point(36, 148)
        Me.txtFileNewKeyWord.MaxLength = 20
        Me.txtFileNewKeyWord.Name = "txtFileNewKeyWord"
        Me.txtFileNewKeyWord.PreventEnterBeep = True
        Me.txtFileNewKeyWord.Size = New System.Drawing.Size(100, 20)
        Me.txtFileNewKeyWord.TabIndex = 31
        Me.txtFileNewKeyWord.TabStop = False
        Me.txtFileNewKeyWord.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtFileNewKeyWord.WatermarkText = "New key word..."
        '
        'cmdFileDeleteKeyWord
        '
        Me.cmdFileDeleteKeyWord.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdFileDeleteKeyWord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdFileDeleteKeyWord.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdFileDeleteKeyWord, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdFileDeleteKeyWord, "Delete selected key word")
        Me.cmdFileDeleteKeyWord.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdFileDeleteKeyWord.Enabled = False
        Me.cmdFileDeleteKeyWord.Image = CType(resources.GetObject("cmdFileDeleteKeyWord.Image"), System.Drawing.Image)
        Me.cmdFileDeleteKeyWord.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdFileDeleteKeyWord.Location = New System.Drawing.Point(93, 182)
        Me.cmdFileDeleteKeyWord.Name = "cmdFileDeleteKeyWord"
        Me.cmdFileDeleteKeyWord.Size = New System.Drawing.Size(75, 24)
        Me.cmdFileDeleteKeyWord.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmdFileDeleteKeyWord.TabIndex = 33
        Me.cmdFileDeleteKeyWord.TabStop = False
        Me.cmdFileDeleteKeyWord.Text = "Delete"
        '
        'cmdFileAddKeyWord
        '
        Me.cmdFileAddKeyWord.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdFileAddKeyWord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdFileAddKeyWord.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdFileAddKeyWord, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdFileAddKeyWord, "Add new key word to selected file")
        Me.cmdFileAddKeyWord.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdFileAddKeyWord.Enabled = False
        Me.cmdFileAddKeyWord.Image = CType(resources.GetObject("cmdFileAddKeyWord.Image"), System.Drawing.Image)
        Me.cmdFileAddKeyWord.ImageFixedSize = New System.Drawing.Size(18, 18)
        Me.cmdFileAddKeyWord.Location = New System.Drawing.Point(6, 182)
        Me.cmdFileAddKeyWord.Name = "cmdFileAddKeyWord"
        Me.cmdFileAddKeyWord.Size = New System.Drawing.Size(75, 23)
        Me.cmdFileAddKeyWord.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmdFileAddKeyWord.TabIndex = 32
        Me.cmdFileAddKeyWord.TabStop = False
        Me.cmdFileAddKeyWord.Text = "Add"
        '
        'cmdFileDelete
        '
        Me.cmdFileDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdFileDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFileDelete.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdFileDelete, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdFileDelete, "Delete selected file(s)")
        Me.cmdFileDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdFileDelete.Enabled = False
        Me.cmdFileDelete.Image = CType(resources.GetObject("cmdFileDelete.Image"), System.Drawing.Image)
        Me.cmdFileDelete.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdFileDelete.Location = New System.Drawing.Point(852, 167)
        Me.cmdFileDelete.Name = "cmdFileDelete"
        Me.cmdFileDelete.Size = New System.Drawing.Size(75, 24)
        Me.cmdFileDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmdFileDelete.TabIndex = 34
        Me.cmdFileDelete.TabStop = False
        Me.cmdFileDelete.Text = "Delete"
        '
        'txtFileTitle
        '
        Me.txtFileTitle.AcceptsReturn = True
        Me.txtFileTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFileTitle.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.txtFileTitle, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtFileTitle, "Edit file Description")
        '
        '
        '
        Me.txtFileTitle.Border.Class = "TextBoxBorder"
        Me.txtFileTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtFileTitle.DisabledBackColor = System.Drawing.Color.White
        Me.txtFileTitle.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFileTitle, True)
        Me.txtFileTitle.Location = New System.Drawing.Point(553, 199)
        Me.txtFileTitle.MaxLength = 80
        Me.txtFileTitle.Name = "txtFileTitle"
        Me.txtFileTitle.PreventEnterBeep = True
        Me.txtFileTitle.Size = New System.Drawing.Size(292, 20)
        Me.txtFileTitle.TabIndex = 41
        Me.txtFileTitle.TabStop = False
        Me.txtFileTitle.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtFileTitle.WatermarkText = "Document description"
        '
        'cmdFileSave
        '
        Me.cmdFileSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdFileSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFileSave.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdFileSave, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdFileSave, "Save edited file description")
        Me.cmdFileSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdFileSave.Enabled = False
        Me.cmdFileSave.Image = CType(resources.GetObject("cmdFileSave.Image"), System.Drawing.Image)
        Me.cmdFileSave.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdFileSave.Location = New System.Drawing.Point(852, 197)
        Me.cmdFileSave.Name = "cmdFileSave"
        Me.cmdFileSave.Size = New System.Drawing.Size(75, 24)
        Me.cmdFileSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmdFileSave.TabIndex = 39
        Me.cmdFileSave.TabStop = False
        Me.cmdFileSave.Text = "Save"
        '
        'cmdFileView
        '
        Me.cmdFileView.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdFileView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFileView.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdFileView, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdFileView, "Open selected file")
        Me.cmdFileView.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdFileView.Enabled = False
        Me.cmdFileView.Image = CType(resources.GetObject("cmdFileView.Image"), System.Drawing.Image)
        Me.cmdFileView.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdFileView.Location = New System.Drawing.Point(852, 15)
        Me.cmdFileView.Name = "cmdFileView"
        Me.cmdFileView.Size = New System.Drawing.Size(75, 24)
        Me.cmdFileView.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmdFileView.TabIndex = 36
        Me.cmdFileView.TabStop = False
        Me.cmdFileView.Text = "Open"
        '
        'cmdDetailsFile
        '
        Me.cmdDetailsFile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDetailsFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDetailsFile.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdDetailsFile, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdDetailsFile, "View selected file details")
        Me.cmdDetailsFile.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdDetailsFile.Image = CType(resources.GetObject("cmdDetailsFile.Image"), System.Drawing.Image)
        Me.cmdDetailsFile.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdDetailsFile.Location = New System.Drawing.Point(852, 45)
        Me.cmdDetailsFile.Name = "cmdDetailsFile"
        Me.cmdDetailsFile.Size = New System.Drawing.Size(75, 24)
        Me.cmdDetailsFile.TabIndex = 38
        Me.cmdDetailsFile.TabStop = False
        Me.cmdDetailsFile.Text = "Details"
        '
        'tabFile
        '
        Me.tabFile.AttachedControl = Me.SuperTabControlPanel2
        Me.tabFile.GlobalItem = False
        Me.tabFile.Image = CType(resources.GetObject("tabFile.Image"), System.Drawing.Image)
        Me.tabFile.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.TopLeft
        Me.tabFile.Name = "tabFile"
        Me.tabFile.Text = "File"
        Me.tabFile.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        '
        'SuperTabControlPanel4
        '
        Me.SuperTabControlPanel4.Controls.Add(Me.txtKWord1)
        Me.SuperTabControlPanel4.Controls.Add(Me.PanelSystem)
        Me.SuperTabControlPanel4.Controls.Add(Me.txtKWord2)
        Me.SuperTabControlPanel4.Controls.Add(Me.AndOr2)
        Me.SuperTabControlPanel4.Controls.Add(Me.AndOr3)
        Me.SuperTabControlPanel4.Controls.Add(Me.txtKWord4)
        Me.SuperTabControlPanel4.Controls.Add(Me.AndOr1)
        Me.SuperTabControlPanel4.Controls.Add(Me.txtKWord3)
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Location = New System.Drawing.Point(57, 0)
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.Size = New System.Drawing.Size(951, 685)
        Me.SuperTabControlPanel4.TabIndex = 0
        Me.SuperTabControlPanel4.TabItem = Me.tabUtils
        '
        'txtKWord1
        '
        Me.txtKWord1.AcceptsReturn = True
        Me.txtKWord1.AcceptsTab = True
        Me.txtKWord1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtKWord1.Border.Class = "TextBoxBorder"
        Me.txtKWord1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKWord1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKWord1.DisabledBackColor = System.Drawing.Color.White
        Me.txtKWord1.ForeColor = System.Drawing.Color.Black
        Me.txtKWord1.Location = New System.Drawing.Point(37, 645)
        Me.txtKWord1.Name = "txtKWord1"
        Me.txtKWord1.PreventEnterBeep = True
        Me.txtKWord1.Size = New System.Drawing.Size(15, 20)
        Me.txtKWord1.TabIndex = 29
        Me.txtKWord1.TabStop = False
        Me.txtKWord1.Text = "  "
        Me.txtKWord1.Visible = False
        Me.txtKWord1.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtKWord1.WatermarkText = "Key Word #1"
        '
        'PanelSystem
        '
        Me.PanelSystem.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelSystem.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.PanelSystem.Controls.Add(Me.GroupPanel4)
        Me.PanelSystem.Controls.Add(Me.GroupPanel3)
        Me.PanelSystem.Controls.Add(Me.GroupPanel2)
        Me.PanelSystem.Controls.Add(Me.GroupPanel1)
        Me.PanelSystem.Controls.Add(Me.txtBackup)
        Me.PanelSystem.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelSystem.Location = New System.Drawing.Point(235, 100)
        Me.PanelSystem.Name = "PanelSystem"
        Me.PanelSystem.Size = New System.Drawing.Size(481, 446)
        '
        '
        '
        Me.PanelSystem.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelSystem.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelSystem.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelSystem.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelSystem.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelSystem.Style.GradientAngle = 90
        Me.PanelSystem.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelSystem.TabIndex = 28
        Me.PanelSystem.Text = "System Tools"
        '
        'GroupPanel4
        '
        Me.GroupPanel4.BackColor = System.Drawing.Color.White
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.PictureBox2)
        Me.GroupPanel4.Controls.Add(Me.cboThemes)
        Me.GroupPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel4.Location = New System.Drawing.Point(33, 19)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(416, 93)
        '
        '
        '
        Me.GroupPanel4.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel4.Style.BackColorGradientAngle = 90
        Me.GroupPanel4.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderBottomWidth = 1
        Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderLeftWidth = 1
        Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderRightWidth = 1
        Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTopWidth = 1
        Me.GroupPanel4.Style.CornerDiameter = 4
        Me.GroupPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel4.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.TabIndex = 31
        Me.GroupPanel4.Text = "App Theme"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.ForeColor = System.Drawing.Color.Black
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(68, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 31
        Me.PictureBox2.TabStop = False
        '
        'cboThemes
        '
        Me.cboThemes.DisplayMember = "Text"
        Me.cboThemes.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboThemes.ForeColor = System.Drawing.Color.Black
        Me.cboThemes.FormattingEnabled = True
        Me.cboThemes.ItemHeight = 14
        Me.cboThemes.Location = New System.Drawing.Point(150, 24)
        Me.cboThemes.Name = "cboThemes"
        Me.cboThemes.Size = New System.Drawing.Size(197, 20)
        Me.cboThemes.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cboThemes.TabIndex = 30
        '
        'GroupPanel3
        '
        Me.GroupPanel3.BackColor = System.Drawing.Color.White
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.PanelEx10)
        Me.GroupPanel3.Controls.Add(Me.txtNewExt)
        Me.GroupPanel3.Controls.Add(Me.cmdDeleteExt)
        Me.GroupPanel3.Controls.Add(Me.cmdAddExt)
        Me.GroupPanel3.Controls.Add(Me.cboTypes)
        Me.GroupPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel3.Location = New System.Drawing.Point(32, 290)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(417, 124)
        '
        '
        '
        Me.GroupPanel3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 30
        Me.GroupPanel3.Text = "Preview File Types"
        '
        'PanelEx10
        '
        Me.PanelEx10.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx10.Controls.Add(Me.Label1)
        Me.PanelEx10.Controls.Add(Me.ReflectionImage2)
        Me.PanelEx10.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx10.Location = New System.Drawing.Point(21, 50)
        Me.PanelEx10.Name = "PanelEx10"
        Me.PanelEx10.Size = New System.Drawing.Size(372, 49)
        '
        '
        '
        Me.PanelEx10.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx10.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx10.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx10.Style.GradientAngle = 90
        Me.PanelEx10.TabIndex = 34
        Me.PanelEx10.Text = "  "
    End Sub

End Class
