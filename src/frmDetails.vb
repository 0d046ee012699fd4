' Shows the name, folder, size and creation time of the file whose full path the caller puts in
' sFile before the form loads. It also offers buttons to open that file or to reveal it in
' Explorer, so every handler depends on sFile being set first.
Imports System.IO
Imports ID3TagLibrary

Public Class frmDetails
    Public sFile As String

    Private Sub frmDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fInfo As New FileInfo(sFile)

        txtFileName.Text = Path.GetFileName(sFile)
        txtFolder.Text = Path.GetDirectoryName(sFile)
        txtSize.Text = FormatFileSize(fInfo.Length)
        txtDate.Text = fInfo.CreationTime
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Picks the largest 1024-based unit that keeps the value at least 1 and rounds to a whole
    ''' number, e.g. 3000 bytes gives 2.93, shown as "3 KB".
    ''' </summary>
    Private Function FormatFileSize(ByVal byteLenght As Long) As String
        Select Case byteLenght
            Case Is < 1024
                Return byteLenght.ToString("0 bytes")
            Case 1024 To 1048575
                Return (byteLenght / 1024).ToString("0 KB")
            Case 1048576 To 1073741823
                Return (byteLenght / 1048576).ToString("0 MB")
            Case Else
                Return (byteLenght / 1073741824).ToString("0 GB")
        End Select
    End Function

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        Process.Start(sFile)
    End Sub

    Private Sub cmdGoTo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdGoTo.Click
        ' The "/select," switch makes Explorer open the containing folder with this file
        ' highlighted.
        Process.Start("explorer.exe", "/select," & sFile)
    End Sub
End Class
