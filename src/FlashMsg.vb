' Shows sMsg briefly: callers set the public fields before showing it, Load applies them, and
' Activated waits iDelay and then closes.
Imports DevComponents.DotNetBar
Public Class FlashMsg
    Public sMsg As String
    Public bErr As Boolean
    Public bCaution As Boolean
    Public iDelay As Integer = 800
    Private Sub FlashMsg_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Wait(iDelay)
        Me.Close()
    End Sub
    Private Sub FlashMsg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblMsg.Text = sMsg
        ' bErr wins over bCaution, and with neither flag set the image is left as it was.
        If bErr Then
            rInfo.Image = My.Resources.error32
        ElseIf bCaution Then
            rInfo.Image = My.Resources.Alert32
        End If

    End Sub
End Class
