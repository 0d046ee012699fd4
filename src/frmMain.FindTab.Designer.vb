Partial Class frmMain
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'txtFindTitle
        '
        Me.BalloonTip1.SetBalloonText(Me.txtFindTitle, "Edit description")
        '
        '
        '
        Me.txtFindTitle.Border.Class = "TextBoxBorder"
        Me.txtFindTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtFindTitle.DisabledBackColor = System.Drawing.Color.White
        Me.txtFindTitle.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFindTitle, True)
        Me.txtFindTitle.Location = New System.Drawing.Point(552, 203)
        Me.txtFindTitle.Name = "txtFindTitle"
        Me.txtFindTitle.PreventEnterBeep = True
        Me.txtFindTitle.Size = New System.Drawing.Size(292, 20)
        Me.txtFindTitle.TabIndex = 41
        Me.txtFindTitle.TabStop = False
        Me.txtFindTitle.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonInteractive
        Me.txtFindTitle.WatermarkText = "Document description"
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdDelete, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdDelete, "Delete selected file(s)")
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdDelete.Enabled = False
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdDelete.Location = New System.Drawing.Point(850, 167)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 24)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdDelete.TabIndex = 34
        Me.cmdDelete.TabStop = False
        Me.cmdDelete.Text = "Delete"
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdSave, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdSave, "Save edited description")
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdSave.Enabled = False
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdSave.Location = New System.Drawing.Point(850, 201)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 24)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSave.TabIndex = 39
        Me.cmdSave.TabStop = False
        Me.cmdSave.Text = "Save"
        '
        'PanelFindKeyWords
        '
        Me.PanelFindKeyWords.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelFindKeyWords.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelFindKeyWords.Controls.Add(Me.txtNewWord)
        Me.PanelFindKeyWords.Controls.Add(Me.PanelEx9)
        Me.PanelFindKeyWords.Controls.Add(Me.cmdAddKeyWord)
        Me.PanelFindKeyWords.Controls.Add(Me.cmdDeleteKeyWord)
        Me.PanelFindKeyWords.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelFindKeyWords.Location = New System.Drawing.Point(10, 15)
        Me.PanelFindKeyWords.Name = "PanelFindKeyWords"
        Me.PanelFindKeyWords.Size = New System.Drawing.Size(173, 216)
        '
        '
        '
        Me.PanelFindKeyWords.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelFindKeyWords.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelFindKeyWords.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelFindKeyWords.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelFindKeyWords.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelFindKeyWords.Style.GradientAngle = 90
        Me.PanelFindKeyWords.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelFindKeyWords.TabIndex = 10122
        Me.PanelFindKeyWords.Text = "Key Words"
        '
        'txtNewWord
        '
        Me.txtNewWord.AcceptsReturn = True
        Me.txtNewWord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtNewWord.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtNewWord.Border.Class = "TextBoxBorder"
        Me.txtNewWord.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNewWord.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNewWord.DisabledBackColor = System.Drawing.Color.White
        Me.txtNewWord.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNewWord, True)
        Me.txtNewWord.Location = New System.Drawing.Point(36, 153)
        Me.txtNewWord.MaxLength = 20
        Me.txtNewWord.Name = "txtNewWord"
        Me.txtNewWord.PreventEnterBeep = True
        Me.txtNewWord.Size = New System.Drawing.Size(100, 20)
        Me.txtNewWord.TabIndex = 31
        Me.txtNewWord.TabStop = False
        Me.txtNewWord.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonInteractive
        Me.txtNewWord.WatermarkText = "New key word..."
        '
        'PanelEx9
        '
        Me.PanelEx9.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx9.Controls.Add(Me.dgKeyWords)
        Me.PanelEx9.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx9.Location = New System.Drawing.Point(6, 21)
        Me.PanelEx9.Name = "PanelEx9"
        Me.PanelEx9.Padding = New System.Windows.Forms.Padding(1)
        Me.PanelEx9.Size = New System.Drawing.Size(161, 126)
        '
        '
        '
        Me.PanelEx9.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx9.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx9.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx9.Style.GradientAngle = 90
        Me.PanelEx9.TabIndex = 10124
        '
        'dgKeyWords
        '
        Me.dgKeyWords.AllowUserToAddRows = False
        Me.dgKeyWords.AllowUserToDeleteRows = False
        Me.dgKeyWords.AllowUserToResizeColumns = False
        Me.dgKeyWords.AllowUserToResizeRows = False
        Me.dgKeyWords.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgKeyWords.BackgroundColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.dgKeyWords, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.dgKeyWords, "Selected files key words")
        Me.dgKeyWords.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgKeyWords.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgKeyWords.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgKeyWords.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Word})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgKeyWords.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgKeyWords.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgKeyWords.EnableHeadersVisualStyles = False
        Me.dgKeyWords.GridColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.dgKeyWords.Location = New System.Drawing.Point(1, 1)
        Me.dgKeyWords.Name = "dgKeyWords"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgKeyWords.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgKeyWords.RowHeadersVisible = False
        Me.dgKeyWords.Size = New System.Drawing.Size(159, 124)
        Me.dgKeyWords.TabIndex = 34
        '
        'Word
        '
        Me.Word.DataPropertyName = "Word"
        Me.Word.HeaderText = "Word"
        Me.Word.Name = "Word"
        '
        'cmdAddKeyWord
        '
        Me.cmdAddKeyWord.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAddKeyWord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAddKeyWord.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdAddKeyWord, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdAddKeyWord, "Add key word to selected file")
        Me.cmdAddKeyWord.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdAddKeyWord.Enabled = False
        Me.cmdAddKeyWord.Image = CType(resources.GetObject("cmdAddKeyWord.Image"), System.Drawing.Image)
        Me.cmdAddKeyWord.ImageFixedSize = New System.Drawing.Size(18, 18)
        Me.cmdAddKeyWord.Location = New System.Drawing.Point(6, 186)
        Me.cmdAddKeyWord.Name = "cmdAddKeyWord"
        Me.cmdAddKeyWord.Size = New System.Drawing.Size(75, 23)
        Me.cmdAddKeyWord.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdAddKeyWord.TabIndex = 32
        Me.cmdAddKeyWord.TabStop = False
        Me.cmdAddKeyWord.Text = "Add"
        '
        'cmdDeleteKeyWord
        '
        Me.cmdDeleteKeyWord.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDeleteKeyWord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDeleteKeyWord.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdDeleteKeyWord, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdDeleteKeyWord, "Delete selected key word")
        Me.cmdDeleteKeyWord.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdDeleteKeyWord.Enabled = False
        Me.cmdDeleteKeyWord.Image = CType(resources.GetObject("cmdDeleteKeyWord.Image"), System.Drawing.Image)
        Me.cmdDeleteKeyWord.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdDeleteKeyWord.Location = New System.Drawing.Point(92, 185)
        Me.cmdDeleteKeyWord.Name = "cmdDeleteKeyWord"
        Me.cmdDeleteKeyWord.Size = New System.Drawing.Size(75, 24)
        Me.cmdDeleteKeyWord.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdDeleteKeyWord.TabIndex = 33
        Me.cmdDeleteKeyWord.TabStop = False
        Me.cmdDeleteKeyWord.Text = "Delete"
        '
        'cmdDetailsFind
        '
        Me.cmdDetailsFind.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDetailsFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDetailsFind.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdDetailsFind, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdDetailsFind, "View file details...")
        Me.cmdDetailsFind.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdDetailsFind.Enabled = False
        Me.cmdDetailsFind.Image = CType(resources.GetObject("cmdDetailsFind.Image"), System.Drawing.Image)
        Me.cmdDetailsFind.ImageFixedSize = New System.Drawing.Size(18, 18)
        Me.cmdDetailsFind.Location = New System.Drawing.Point(850, 45)
        Me.cmdDetailsFind.Name = "cmdDetailsFind"
        Me.cmdDetailsFind.Size = New System.Drawing.Size(75, 24)
        Me.cmdDetailsFind.TabIndex = 38
        Me.cmdDetailsFind.TabStop = False
        Me.cmdDetailsFind.Text = "Details"
        '
        'cmdReplace
        '
        Me.cmdReplace.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdReplace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdReplace.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdReplace, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdReplace, "Replace selected file...")
        Me.cmdReplace.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdReplace.Enabled = False
        Me.cmdReplace.Image = CType(resources.GetObject("cmdReplace.Image"), System.Drawing.Image)
        Me.cmdReplace.ImageFixedSize = New System.Drawing.Size(18, 18)
        Me.cmdReplace.Location = New System.Drawing.Point(850, 75)
        Me.cmdReplace.Name = "cmdReplace"
        Me.cmdReplace.Size = New System.Drawing.Size(75, 24)
        Me.cmdReplace.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdReplace.TabIndex = 37
        Me.cmdReplace.TabStop = False
        Me.cmdReplace.Text = "Replace"
        '
        'cmdCopy
        '
        Me.cmdCopy.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCopy.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdCopy, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdCopy, "Copy selected file(s)...")
        Me.cmdCopy.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdCopy.Enabled = False
        Me.cmdCopy.Image = CType(resources.GetObject("cmdCopy.Image"), System.Drawing.Image)
        Me.cmdCopy.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdCopy.Location = New System.Drawing.Point(850, 134)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(75, 24)
        Me.cmdCopy.TabIndex = 10118
        Me.cmdCopy.TabStop = False
        Me.cmdCopy.Text = "Copy"
        '
        'cmdView
        '
        Me.cmdView.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdView.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdView, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdView, "Open selected file...")
        Me.cmdView.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdView.Enabled = False
        Me.cmdView.Image = CType(resources.GetObject("cmdView.Image"), System.Drawing.Image)
        Me.cmdView.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdView.Location = New System.Drawing.Point(850, 15)
        Me.cmdView.Name = "cmdView"
        Me.cmdView.Size = New System.Drawing.Size(75, 24)
        Me.cmdView.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdView.TabIndex = 36
        Me.cmdView.TabStop = False
        Me.cmdView.Text = "Open"
        '
        'cmdGoTo
        '
        Me.cmdGoTo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdGoTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BalloonTip1.SetBalloonCaption(Me.cmdGoTo, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdGoTo, "Go to selected file in Exploerer")
        Me.cmdGoTo.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdGoTo.Enabled = False
        Me.cmdGoTo.Image = CType(resources.GetObject("cmdGoTo.Image"), System.Drawing.Image)
        Me.cmdGoTo.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdGoTo.Location = New System.Drawing.Point(850, 105)
        Me.cmdGoTo.Name = "cmdGoTo"
        Me.cmdGoTo.Size = New System.Drawing.Size(75, 23)
        Me.cmdGoTo.TabIndex = 10112
        Me.cmdGoTo.TabStop = False
        Me.cmdGoTo.Text = "Go To"
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.chkSoundsLike)
        Me.PanelEx1.Controls.Add(Me.txtGoogle)
        Me.PanelEx1.Controls.Add(Me.txtMatches)
        Me.PanelEx1.Controls.Add(Me.LabelX5)
        Me.PanelEx1.Controls.Add(Me.txtID)
        Me.PanelEx1.Controls.Add(Me.cmdNew)
        Me.PanelEx1.Controls.Add(Me.cmdFind)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(6, 6)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(936, 74)
        '
        '
        '
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx1.TabIndex = 10120
        Me.PanelEx1.Text = "Search Criteria"
        '
        'chkSoundsLike
        '
        Me.chkSoundsLike.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.chkSoundsLike.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.BalloonTip1.SetBalloonCaption(Me.chkSoundsLike, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.chkSoundsLike, "Sounds like search")
        Me.chkSoundsLike.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.chkSoundsLike, True)
        Me.chkSoundsLike.Location = New System.Drawing.Point(557, 29)
        Me.chkSoundsLike.Name = "chkSoundsLike"
        Me.chkSoundsLike.Size = New System.Drawing.Size(88, 23)
        Me.chkSoundsLike.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkSoundsLike.TabIndex = 47
        Me.chkSoundsLike.Text = "Sounds Like"
        '
        'txtGoogle
        '
        Me.txtGoogle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGoogle.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.BalloonTip1.SetBalloonCaption(Me.txtGoogle, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtGoogle, "Free form query")
        Me.txtGoogle.Border.Class = "TextBoxBorder"
        Me.txtGoogle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.txtGoogle.ButtonCustom.Image = CType(resources.GetObject("txtGoogle.ButtonCustom.Image"), System.Drawing.Image)
        Me.txtGoogle.ButtonCustom.Visible = True
        Me.txtGoogle.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGoogle.DisabledBackColor = System.Drawing.Color.White
        Me.txtGoogle.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGoogle, True)
        Me.txtGoogle.Location = New System.Drawing.Point(10, 29)
        Me.txtGoogle.Name = "txtGoogle"
        Me.txtGoogle.PreventEnterBeep = True
        Me.txtGoogle.Size = New System.Drawing.Size(387, 22)
        Me.txtGoogle.TabIndex = 0
        Me.txtGoogle.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonInteractive
        Me.txtGoogle.WatermarkText = "Enter your query"
        '
        'txtMatches
        '
        Me.txtMatches.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMatches.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.BalloonTip1.SetBalloonCaption(Me.txtMatches, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtMatches, "Number of files found")
        Me.txtMatches.Border.Class = "TextBoxBorder"
        Me.txtMatches.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMatches.DisabledBackColor = System.Drawing.Color.White
        Me.txtMatches.Enabled = False
        Me.txtMatches.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMatches.ForeColor = System.Drawing.Color.Black
        Me.txtMatches.Location = New System.Drawing.Point(738, 29)
        Me.txtMatches.Name = "txtMatches"
        Me.txtMatches.PreventEnterBeep = True
        Me.txtMatches.Size = New System.Drawing.Size(100, 23)
        Me.txtMatches.TabIndex = 10127
        Me.txtMatches.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMatches.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonInteractive
        Me.txtMatches.WatermarkText = "Matches..."
        '
        'LabelX5
        '
        Me.LabelX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX5.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.LabelX5.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(403, 30)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(48, 20)
        Me.LabelX5.TabIndex = 46
        Me.LabelX5.Text = "OR"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtID
        '
        Me.txtID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtID.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.BalloonTip1.SetBalloonCaption(Me.txtID, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtID, "Search by Document#")
        Me.txtID.Border.Class = "TextBoxBorder"
        Me.txtID.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtID.DisabledBackColor = System.Drawing.Color.White
        Me.txtID.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtID, True)
        Me.txtID.Location = New System.Drawing.Point(457, 30)
        Me.txtID.Name = "txtID"
        Me.txtID.PreventEnterBeep = True
        Me.txtID.Size = New System.Drawing.Size(90, 20)
        Me.txtID.TabIndex = 1
        Me.txtID.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonInteractive
        Me.txtID.WatermarkText = "Document#"
        '
        'cmdNew
        '
        Me.cmdNew.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdNew, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdNew, "Start new search")
        Me.cmdNew.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdNew.Location = New System.Drawing.Point(850, 28)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(75, 24)
        Me.cmdNew.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdNew.TabIndex = 35
        Me.cmdNew.TabStop = False
        Me.cmdNew.Text = "New"
        '
        'cmdFind
        '
        Me.cmdFind.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFind.BackColor = System.Drawing.Color.White
        Me.BalloonTip1.SetBalloonCaption(Me.cmdFind, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdFind, "Click to search...")
        Me.cmdFind.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdFind.Image = CType(resources.GetObject("cmdFind.Image"), System.Drawing.Image)
        Me.cmdFind.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdFind.Location = New System.Drawing.Point(651, 28)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(75, 24)
        Me.cmdFind.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdFind.TabIndex = 5
        Me.cmdFind.Text = "Find"
        '
        'tabFind
        '
        Me.tabFind.AttachedControl = Me.SuperTabControlPanel1
        Me.tabFind.GlobalItem = False
        Me.tabFind.Image = CType(resources.GetObject("tabFind.Image"), System.Drawing.Image)
        Me.tabFind.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleLeft
        Me.tabFind.Name = "tabFind"
        Me.tabFind.Text = "Find"
        Me.tabFind.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.PanelEx5)
        Me.SuperTabControlPanel2.Controls.Add(Me.PanelFiled)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(57, 0)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(951, 685)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.tabFile
        '
        'PanelEx5
        '
        Me.PanelEx5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Controls.Add(Me.chkSubs)
        Me.PanelEx5.Controls.Add(Me.txtTitle)
        Me.PanelEx5.Controls.Add(Me.txtFile)
        Me.PanelEx5.Controls.Add(Me.txtKeyWord1)
        Me.PanelEx5.Controls.Add(Me.cmdFileFile)
        Me.PanelEx5.Controls.Add(Me.txtKeyWord4)
        Me.PanelEx5.Controls.Add(Me.LabelX8)
        Me.PanelEx5.Controls.Add(Me.txtFolder)
        Me.PanelEx5.Controls.Add(Me.txtKeyWord3)
        Me.PanelEx5.Controls.Add(Me.LabelX9)
        Me.PanelEx5.Controls.Add(Me.cmdAutoFile)
        Me.PanelEx5.Controls.Add(Me.txtKeyWord2)
        Me.PanelEx5.Controls.Add(Me.cboTitle)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Location = New System.Drawing.Point(6, 6)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(936, 74)
        '
        '
        '
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx5.TabIndex = 10118
        Me.PanelEx5.Text = "File/Auto-File Folder"
        '
        'chkSubs
        '
        '
        '
        '
        Me.chkSubs.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.BalloonTip1.SetBalloonCaption(Me.chkSubs, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.chkSubs, "Check to include all sub-folders")
        Me.chkSubs.ForeColor = System.Drawing.Color.Black
        Me.chkSubs.Location = New System.Drawing.Point(310, 46)
        Me.chkSubs.Name = "chkSubs"
        Me.chkSubs.Size = New System.Drawing.Size(119, 23)
        Me.chkSubs.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkSubs.TabIndex = 10109
        Me.chkSubs.Text = "Include Sub Folders"
        '
        'txtTitle
        '
        Me.txtTitle.AcceptsReturn = True
        Me.txtTitle.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.BalloonTip1.SetBalloonCaption(Me.txtTitle, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtTitle, "Description for new file")
        Me.txtTitle.Border.Class = "TextBoxBorder"
        Me.txtTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTitle.DisabledBackColor = System.Drawing.Color.White
        Me.txtTitle.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTitle, True)
        Me.txtTitle.Location = New System.Drawing.Point(309, 19)
        Me.txtTitle.MaxLength = 80
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.PreventEnterBeep = True
        Me.txtTitle.Size = New System.Drawing.Size(322, 20)
        Me.txtTitle.TabIndex = 10097
        Me.txtTitle.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonInteractive
        Me.txtTitle.WatermarkText = "Description..."
        '
        'txtFile
        '
        Me.txtFile.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.BalloonTip1.SetBalloonCaption(Me.txtFile, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtFile, "Select file...")
        Me.txtFile.Border.Class = "TextBoxBorder"
        Me.txtFile.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.txtFile.ButtonCustom.Image = CType(resources.GetObject("txtFile.ButtonCustom.Image"), System.Drawing.Image)
        Me.txtFile.ButtonCustom.Visible = True
        Me.txtFile.DisabledBackColor = System.Drawing.Color.White
        Me.txtFile.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFile, True)
        Me.txtFile.Location = New System.Drawing.Point(9, 18)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(286, 22)
        Me.txtFile.TabIndex = 10095
        Me.txtFile.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonInteractive
        Me.txtFile.WatermarkText = "Source file..."
        '
        'txtKeyWord1
        '
        Me.txtKeyWord1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKeyWord1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.BalloonTip1.SetBalloonCaption(Me.txtKeyWord1, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtKeyWord1, "Optional Key Word #1")
        Me.txtKeyWord1.Border.Class = "TextBoxBorder"
        Me.txtKeyWord1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKeyWord1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKeyWord1.DisabledBackColor = System.Drawing.Color.White
        Me.txtKeyWord1.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtKeyWord1, True)
        Me.txtKeyWord1.Location = New System.Drawing.Point(640, 19)
        Me.txtKeyWord1.Name = "txtKeyWord1"
        Me.txtKeyWord1.Size = New System.Drawing.Size(100, 20)
        Me.txtKeyWord1.TabIndex = 10099
        Me.txtKeyWord1.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonInteractive
        Me.txtKeyWord1.WatermarkText = "Key Word #1"
        '
        'cmdFileFile
        '
        Me.cmdFileFile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdFileFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BalloonTip1.SetBalloonCaption(Me.cmdFileFile, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdFileFile, "File new file")
        Me.cmdFileFile.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdFileFile.Image = CType(resources.GetObject("cmdFileFile.Image"), System.Drawing.Image)
        Me.cmdFileFile.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdFileFile.Location = New System.Drawing.Point(852, 18)
        Me.cmdFileFile.Name = "cmdFileFile"
        Me.cmdFileFile.Size = New System.Drawing.Size(75, 23)
        Me.cmdFileFile.SubItemsExpandWidth = 20
        Me.cmdFileFile.TabIndex = 10103
        Me.cmdFileFile.TabStop = False
        Me.cmdFileFile.Text = "File"
        '
        'txtKeyWord4
        '
        Me.txtKeyWord4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKeyWord4.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.BalloonTip1.SetBalloonCaption(Me.txtKeyWord4, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtKeyWord4, "Optional Key Word# 4")
        Me.txtKeyWord4.Border.Class = "TextBoxBorder"
        Me.txtKeyWord4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKeyWord4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKeyWord4.DisabledBackColor = System.Drawing.Color.White
        Me.txtKeyWord4.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtKeyWord4, True)
        Me.txtKeyWord4.Location = New System.Drawing.Point(746, 47)
        Me.txtKeyWord4.Name = "txtKeyWord4"
        Me.txtKeyWord4.Size = New System.Drawing.Size(100, 20)
        Me.txtKeyWord4.TabIndex = 10102
        Me.txtKeyWord4.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonInteractive
        Me.txtKeyWord4.WatermarkText = "Key Word #4"
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = True
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.ForeColor = System.Drawing.Color.Black
        Me.LabelX8.Location = New System.Drawing.Point(309, 12)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(8, 15)
        Me.LabelX8.TabIndex = 10098
        Me.LabelX8.Text = " "
        '
        'txtFolder
        '
        Me.txtFolder.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.BalloonTip1.SetBalloonCaption(Me.txtFolder, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtFolder, "Select Folder")
        Me.txtFolder.Border.Class = "TextBoxBorder"
        Me.txtFolder.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.txtFolder.ButtonCustom.Image = CType(resources.GetObject("txtFolder.ButtonCustom.Image"), System.Drawing.Image)
        Me.txtFolder.ButtonCustom.Visible = True
        Me.txtFolder.DisabledBackColor = System.Drawing.Color.White
        Me.txtFolder.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFolder, True)
        Me.txtFolder.Location = New System.Drawing.Point(9, 46)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.Size = New System.Drawing.Size(286, 22)
        Me.txtFolder.TabIndex = 10105
        Me.txtFolder.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonInteractive
        Me.txtFolder.WatermarkText = "Source folder..."
        '
        'txtKeyWord3
        '
        Me.txtKeyWord3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKeyWord3.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.BalloonTip1.SetBalloonCaption(Me.txtKeyWord3, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtKeyWord3, "Optional Key Word# 3")
        Me.txtKeyWord3.Border.Class = "TextBoxBorder"
        Me.txtKeyWord3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKeyWord3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKeyWord3.DisabledBackColor = System.Drawing.Color.White
        Me.txtKeyWord3.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtKeyWord3, True)
        Me.txtKeyWord3.Location = New System.Drawing.Point(746, 19)
        Me.txtKeyWord3.Name = "txtKeyWord3"
        Me.txtKeyWord3.Size = New System.Drawing.Size(100, 20)
        Me.txtKeyWord3.TabIndex = 10101
        Me.txtKeyWord3.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonInteractive
        Me.txtKeyWord3.WatermarkText = "Key Word #3"
        '
        'LabelX9
        '
        Me.LabelX9.AutoSize = True
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.ForeColor = System.Drawing.Color.Black
        Me.LabelX9.Location = New System.Drawing.Point(17, 12)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(8, 15)
        Me.LabelX9.TabIndex = 10096
        Me.LabelX9.Text = " "
        '
        'cmdAutoFile
        '
        Me.cmdAutoFile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAutoFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BalloonTip1.SetBalloonCaption(Me.cmdAutoFile, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.cmdAutoFile, "Click to auto file...")
        Me.cmdAutoFile.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdAutoFile.Image = Global.ezFiler.My.Resources.Resources.process
        Me.cmdAutoFile.ImageFixedSize = New System.Drawing.Size(22, 22)
        Me.cmdAutoFile.Location = New System.Drawing.Point(852, 46)
        Me.cmdAutoFile.Name = "cmdAutoFile"
        Me.cmdAutoFile.Size = New System.Drawing.Size(75, 23)
        Me.cmdAutoFile.SubItemsExpandWidth = 20
        Me.cmdAutoFile.TabIndex = 10107
        Me.cmdAutoFile.TabStop = False
        Me.cmdAutoFile.Text = "Auto File"
        '
        'txtKeyWord2
        '
        Me.txtKeyWord2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKeyWord2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.BalloonTip1.SetBalloonCaption(Me.txtKeyWord2, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.txtKeyWord2, "Optional Key Word# 2")
        Me.txtKeyWord2.Border.Class = "TextBoxBorder"
        Me.txtKeyWord2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKeyWord2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKeyWord2.DisabledBackColor = System.Drawing.Color.White
        Me.txtKeyWord2.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txtKeyWord2, True)
        Me.txtKeyWord2.Location = New System.Drawing.Point(640, 47)
        Me.txtKeyWord2.Name = "txtKeyWord2"
    End Sub

End Class
