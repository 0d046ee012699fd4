Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar.Controls

Partial Class frmMain
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    Friend WithEvents AndOr2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents txtKWord2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents AndOr1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents txtFolder As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmdAutoFile As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cboTitle As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdCopy As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtGoogle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ComboItem12 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelFiled As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelFiledKeyWords As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelFindKeyWords As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelFound As DevComponents.DotNetBar.PanelEx
    Friend WithEvents DataGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents chkSoundsLike As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelSystem As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents FindPreviewPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents WB As System.Windows.Forms.WebBrowser
    Friend WithEvents FilePreviewPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents WBF As System.Windows.Forms.WebBrowser
    Friend WithEvents txtMatches As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents FileDataGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents dgKeyWords As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Word As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgFileKeyWords As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkSubs As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cmdDeleteFolder As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdAddFolder As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cboAuto As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents chkSubFolders As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents radShutDown As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents radStartUp As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblMessage As DevComponents.DotNetBar.LabelItem
    Friend WithEvents cmdUpdateNow As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx8 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx9 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents PB As System.Windows.Forms.PictureBox
    Friend WithEvents PBF As System.Windows.Forms.PictureBox
    Friend WithEvents txtFind As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtFind2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtKWord1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtFilePreview As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents txtPreview As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents BalloonTip1 As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents WBScan As System.Windows.Forms.WebBrowser
    Friend WithEvents cmdScanPreview As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdFindPreview As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdFilePreview As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents PanelEx10 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ReflectionImage2 As DevComponents.DotNetBar.Controls.ReflectionImage
End Class
