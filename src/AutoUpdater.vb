' Scans each configured folder through the main form once the timer fires, and stops early when
' the cancel button sets the shared bCancelAuto flag.
Imports DevComponents.DotNetBar
Public Class AutoUpdater
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        oMain.bCancelAuto = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turning the timer off first makes the scan run only once per form.
        Timer1.Enabled = False

        oMain.iLoopCount = 0
        For i As Integer = 0 To oMain.cboAuto.Items.Count - 1
            oMain.FindAllFiles(oMain.adv(i).Item("FolderName").ToString(), CBool(oMain.adv(i).Item("SubFolders")))
            If oMain.bCancelAuto Then Exit For
            ' Between folders it calls Wait(100) 31 times and checks for cancel before each call.
            For j As Integer = 0 To 30
                If oMain.bCancelAuto Then Exit For
                Wait(100)
            Next

        Next
        ShowMessage("")
        Me.Close()
    End Sub
End Class
