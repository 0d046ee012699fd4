''' <summary>
''' Yes/No dialog: each button stores the answer in bYes and then closes the form, so the answer
''' stays readable on the instance after it closes.
''' </summary>
Public Class Question

    ''' <summary>
    ''' Defaults to False, so closing the form without either button leaves it False unless it was
    ''' set earlier.
    ''' </summary>
    Public bYes As Boolean
    Public bCaution As Boolean


    Private Sub cmdYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdYes.Click
        Me.bYes = True

        Me.Close()
    End Sub

    Private Sub cmdNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNo.Click
        Me.bYes = False
        Me.Close()
    End Sub

    Private Sub Question_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If bCaution = True Then
        End If
    End Sub
End Class
