' The selected group's new password, typed twice.
Public Class passwords

    Private Sub passwords_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = cmy & "  GROUP PASSWORD  " & grp
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The comparison is case-sensitive. Empty but equal passwords still go to the service.
        If txtPass1.Text <> txtPass2.Text Then
            labResult.Text = "THE PASSWORDS DIFFER"
            Exit Sub
        End If
        Try
            ' Shows whatever text the service returns.
            labResult.Text = wsd.SetPassword(org, grp, txtPass1.Text)
        Catch ex As Exception
            labResult.Text = ex.Message
        End Try
    End Sub
End Class
