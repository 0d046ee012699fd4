''' <summary>
''' A balloon-style alert that puts focus on ButtonX1 when it loads and closes itself when either
''' ButtonX1 or cmdOK is clicked.
''' </summary>
Public Class Alert
    Inherits DevComponents.DotNetBar.Balloon

#Region "Form Methods"

    Private Sub Alert_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Focus goes to the close button so the balloon can be dismissed from the keyboard.
        ButtonX1.Focus()

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()

    End Sub

#End Region

End Class
