' A teller's login for a venue of the selected group.
Public Class formTellerLogin

    Private Sub formTellerLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = cmy & "  SETUP TELLER  " & grp
        ' The list keeps the order of the group's venues, so SelectedIndex indexes the same ven
        ' array in btnSave_Click.
        For Each v In cy.org(odx).grp(gdx).ven
            lstVen.Items.Add(v.ven)
        Next
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' No selection would give index -1, so the save stops here.
        If lstVen.SelectedIndex < 0 Then
            labResult.Text = "SELECT A VENUE"
            Exit Sub
        End If
        Try
            ' Shows whatever text the service returns, whether it is a success or a refusal.
            labResult.Text = wsd.SetTeller(cy.org(odx).grp(gdx).ven(lstVen.SelectedIndex).lid, txtName.Text, txtPass.Text)
        Catch ex As Exception
            labResult.Text = ex.Message
        End Try
    End Sub
End Class
