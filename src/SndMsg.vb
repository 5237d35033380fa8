''' <summary>
''' A message form: on load it adds a NewsTicker control and shows cmy, org, grp and ven, with NONE
''' or ALL for empty values. Preview copies the trimmed text to the ticker. Send asks for
''' confirmation, then passes lid, grp, ven and the reworked text to wsd.SendMessage and shows the
''' result in SL. Closing disposes the ticker and saves settings.
''' </summary>
Public Class SndMsg
	Private tic As NewsTicker
	Private Sub SndMsg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' tic is created only in Load, so this relies on Load having run first.
        tic.Dispose()
        My.Settings.Save()
	End Sub

	Private Sub SndMsg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Text = cmy + "  MESSAGE CENTER"
        Me.Location = New Point(600, 90)

		tic = New NewsTicker()
		Me.Controls.Add(tic)
		tic.Location = New Point(10, 130)
		tic.Size = New Size(Me.Width - 30, 30)
		tic.Font = New Font("Arial", 14, FontStyle.Regular)
		tic.ForeColor = Color.Black
		' When cmy is empty, the org, grp and ven labels keep their designer text.
		If cmy = "" Then
			labCmy.Text = "NONE"
		Else
			labCmy.Text = cmy
            If org = "" Then labOrg.Text = "ALL" Else labOrg.Text = org
            If grp = "" Then labGrp.Text = "ALL" Else labGrp.Text = grp
            If ven = "" Then labVen.Text = "ALL" Else labVen.Text = ven

		End If

	End Sub

	Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearText.Click
		txtMessage.Text = Nothing
	End Sub

	Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        sendMessage()
	End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
	Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
		tic.Text = txtMessage.Text.Trim
	End Sub

	Private Sub sendMessage()
		If MessageBox.Show("Do you want to send the text", cmy + "  Ticker Text", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
			' Line breaks become two spaces and each single quote is doubled, so it's becomes
			' it''s.
			SL.Text = wsd.SendMessage(lid, grp, ven, txtMessage.Text.Replace(vbCrLf, "  ").Replace("'", "''"))
		End If
	End Sub
	Private Sub txtMessage_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMessage.TextChanged
		labCharacterCount.Text = "Message Length:- " + txtMessage.Text.Length.ToString
	End Sub
End Class
