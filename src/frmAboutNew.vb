''' <summary>
''' A form whose exit button click handler simply closes it.
''' </summary>
Public Class frmAboutNew

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

End Class
