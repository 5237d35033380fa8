Public Class Question
    Public commOut As String, userOut As String, passOut As String

    ' Mode 0 asks community, user and password; the others show the text, "|" breaking the lines.
    Public Function message(mode As Integer, title As String, text As String) As Boolean
        Me.Text = title
        labText.Text = text.Replace("|", vbCrLf)
        pnlLogin.Visible = (mode = 0)
        commOut = Nothing
        userOut = Nothing
        passOut = Nothing
        txtPass.Text = ""
        If ShowDialog() <> DialogResult.OK Then Return False
        If mode = 0 Then
            commOut = txtComm.Text
            userOut = txtUser.Text
            passOut = txtPass.Text
        End If
        Return True
    End Function
End Class
