' Declares the main window's controls and the form-level state its handlers share: SQL text for
' the Documents table, data views, the current file and folder, and per-tab preview flags. The
' constructor builds the controls, and Dispose releases the component container before the base
' form is torn down.
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Imports DevComponents.Exchange
Imports System.Data.SQLite
Imports System.Net.IPAddress
Imports System.IO
Imports DevComponents.DotNetBar.Charting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtNewExt As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmdDeleteExt As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdAddExt As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cboTypes As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cboThemes As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelWorking As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnFileCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelFindWorking As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnFindCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ProgBar As DevComponents.DotNetBar.ProgressBarItem
    Friend WithEvents WBHelp As System.Windows.Forms.WebBrowser

    Dim sSQL As String
    Dim lDocUID As Long
    Dim sFileName As String
    Dim dv As DataView
    Dim fdv As DataView
    Dim wdv As DataView
    Dim fwdv As DataView
    Dim sExt As String
    Dim oImage As Image
    Dim sMyDocuments As String
    Dim sLastFolder As String
    Public iLoopCount As Integer
    Public adv As New DataView
    Public bCancelAuto As Boolean = False
    Dim sIsImage As String = "JPGJPEGBMPTIFFGIFICOPNGMP3"
    Dim iCurrentRow As Integer

    Public tDv As DataView
    Dim bFindPreview As Boolean = True
    Dim bFilePreview As Boolean = True
    Dim bScanPreview As Boolean = True
    Dim sScanFile As String

    Dim sFileNotFound As String = "Could not find selected file!"
    ''' <summary>
    ''' In VB the doubled quotes become single double-quote characters in the SQL, so replace
    ''' removes every double quote from Title and Filename, and the aliases keep the column names
    ''' readers expect.
    ''' </summary>
    Dim sSQLBase As String = "SELECT DocumentUID,replace(Title,'""','') as title, replace(Filename,'""','') as Filename, Type, Added FROM Documents"
    ''' <summary>
    ''' Field initializers run in declaration order, so sSQLBase must stay above this line. The
    ''' filter keeps only documents whose Added date equals SQLite's current date.
    ''' </summary>
    Dim sFileSQL As String = sSQLBase & " WHERE Date(Added)= Date('NOW')"

    ''' <summary>
    ''' The field initializers above have already run when InitializeComponent creates and lays out
    ''' the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if releasing the container throws. The
        ' container is Nothing when no components were added to it.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
