<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDetails
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetails))
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.txtID = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTitle = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAdded = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtType = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtFolder = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDate = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSize = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.txtFileName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.cmdOpen = New DevComponents.DotNetBar.ButtonX()
        Me.cmdGoTo = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(18, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "ID#:"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(18, 44)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "Description:"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(18, 78)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(75, 23)
        Me.LabelX3.TabIndex = 2
        Me.LabelX3.Text = "Added:"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(18, 116)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(75, 23)
        Me.LabelX4.TabIndex = 3
        Me.LabelX4.Text = "Type:"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(18, 221)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(75, 23)
        Me.LabelX5.TabIndex = 4
        Me.LabelX5.Text = "File Date:"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(18, 257)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(75, 23)
        Me.LabelX6.TabIndex = 5
        Me.LabelX6.Text = "File Size:"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(18, 185)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(75, 23)
        Me.LabelX7.TabIndex = 6
        Me.LabelX7.Text = "Folder:"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtID
        '
        Me.txtID.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtID.Border.Class = "TextBoxBorder"
        Me.txtID.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtID.DisabledBackColor = System.Drawing.Color.White
        Me.txtID.ForeColor = System.Drawing.Color.Black
        Me.txtID.Location = New System.Drawing.Point(99, 6)
        Me.txtID.Name = "txtID"
        Me.txtID.PreventEnterBeep = True
        Me.txtID.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(48, 22)
        Me.txtID.TabIndex = 7
        Me.txtID.TabStop = False
        '
        'txtTitle
        '
        Me.txtTitle.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtTitle.Border.Class = "TextBoxBorder"
        Me.txtTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTitle.DisabledBackColor = System.Drawing.Color.White
        Me.txtTitle.ForeColor = System.Drawing.Color.Black
        Me.txtTitle.Location = New System.Drawing.Point(99, 44)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.PreventEnterBeep = True
        Me.txtTitle.ReadOnly = True
        Me.txtTitle.Size = New System.Drawing.Size(347, 22)
        Me.txtTitle.TabIndex = 8
        Me.txtTitle.TabStop = False
        '
        'txtAdded
        '
        Me.txtAdded.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtAdded.Border.Class = "TextBoxBorder"
        Me.txtAdded.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAdded.DisabledBackColor = System.Drawing.Color.White
        Me.txtAdded.ForeColor = System.Drawing.Color.Black
        Me.txtAdded.Location = New System.Drawing.Point(99, 78)
        Me.txtAdded.Name = "txtAdded"
        Me.txtAdded.PreventEnterBeep = True
        Me.txtAdded.ReadOnly = True
        Me.txtAdded.Size = New System.Drawing.Size(122, 22)
        Me.txtAdded.TabIndex = 9
        Me.txtAdded.TabStop = False
        '
        'txtType
        '
        Me.txtType.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtType.Border.Class = "TextBoxBorder"
        Me.txtType.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtType.DisabledBackColor = System.Drawing.Color.White
        Me.txtType.ForeColor = System.Drawing.Color.Black
        Me.txtType.Location = New System.Drawing.Point(99, 116)
        Me.txtType.Name = "txtType"
        Me.txtType.PreventEnterBeep = True
        Me.txtType.ReadOnly = True
        Me.txtType.Size = New System.Drawing.Size(48, 22)
        Me.txtType.TabIndex = 10
        Me.txtType.TabStop = False
        '
        'txtFolder
        '
        Me.txtFolder.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtFolder.Border.Class = "TextBoxBorder"
        Me.txtFolder.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtFolder.DisabledBackColor = System.Drawing.Color.White
        Me.txtFolder.ForeColor = System.Drawing.Color.Black
        Me.txtFolder.Location = New System.Drawing.Point(99, 185)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.PreventEnterBeep = True
        Me.txtFolder.ReadOnly = True
        Me.txtFolder.Size = New System.Drawing.Size(517, 22)
        Me.txtFolder.TabIndex = 11
        Me.txtFolder.TabStop = False
        '
        'txtDate
        '
        Me.txtDate.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtDate.Border.Class = "TextBoxBorder"
        Me.txtDate.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDate.DisabledBackColor = System.Drawing.Color.White
        Me.txtDate.ForeColor = System.Drawing.Color.Black
        Me.txtDate.Location = New System.Drawing.Point(99, 221)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.PreventEnterBeep = True
        Me.txtDate.ReadOnly = True
        Me.txtDate.Size = New System.Drawing.Size(122, 22)
        Me.txtDate.TabIndex = 12
        Me.txtDate.TabStop = False
        '
        'txtSize
        '
        Me.txtSize.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSize.Border.Class = "TextBoxBorder"
        Me.txtSize.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSize.DisabledBackColor = System.Drawing.Color.White
        Me.txtSize.ForeColor = System.Drawing.Color.Black
        Me.txtSize.Location = New System.Drawing.Point(99, 257)
        Me.txtSize.Name = "txtSize"
        Me.txtSize.PreventEnterBeep = True
        Me.txtSize.ReadOnly = True
        Me.txtSize.Size = New System.Drawing.Size(87, 22)
        Me.txtSize.TabIndex = 13
        Me.txtSize.TabStop = False
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.ImageFixedSize = New System.Drawing.Size(18, 18)
        Me.ButtonX1.Location = New System.Drawing.Point(551, 285)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(75, 23)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 14
        Me.ButtonX1.Text = "OK"
        '
        'txtFileName
        '
        Me.txtFileName.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtFileName.Border.Class = "TextBoxBorder"
        Me.txtFileName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtFileName.DisabledBackColor = System.Drawing.Color.White
        Me.txtFileName.ForeColor = System.Drawing.Color.Black
        Me.txtFileName.Location = New System.Drawing.Point(99, 144)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.PreventEnterBeep = True
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.Size = New System.Drawing.Size(347, 22)
        Me.txtFileName.TabIndex = 16
        Me.txtFileName.TabStop = False
        '
        'LabelX8
        '
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(18, 144)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(75, 23)
        Me.LabelX8.TabIndex = 15
        Me.LabelX8.Text = "File Name:"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmdOpen
        '
        Me.cmdOpen.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOpen.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdOpen.Image = CType(resources.GetObject("cmdOpen.Image"), System.Drawing.Image)
        Me.cmdOpen.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.cmdOpen.Location = New System.Drawing.Point(459, 285)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(75, 23)
        Me.cmdOpen.TabIndex = 10110
        Me.cmdOpen.TabStop = False
        Me.cmdOpen.Text = "Open"
        '
        'cmdGoTo
        '
        Me.cmdGoTo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdGoTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGoTo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdGoTo.Image = CType(resources.GetObject("cmdGoTo.Image"), System.Drawing.Image)
        Me.cmdGoTo.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.cmdGoTo.Location = New System.Drawing.Point(371, 285)
        Me.cmdGoTo.Name = "cmdGoTo"
        Me.cmdGoTo.Size = New System.Drawing.Size(75, 23)
        Me.cmdGoTo.TabIndex = 10111
        Me.cmdGoTo.TabStop = False
        Me.cmdGoTo.Text = "Go To"
        '
        'frmDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(647, 317)
        Me.Controls.Add(Me.cmdGoTo)
        Me.Controls.Add(Me.cmdOpen)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.txtSize)
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.txtFolder)
        Me.Controls.Add(Me.txtType)
        Me.Controls.Add(Me.txtAdded)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "File/Document Details"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtAdded As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtType As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtFolder As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtDate As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSize As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtFileName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdOpen As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdGoTo As DevComponents.DotNetBar.ButtonX
End Class
