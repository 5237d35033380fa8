Imports System.Xml.Linq

Public Class MessageTests

    <Fact>
    Public Sub MessageCenterPreviewsSendsAndKeepsTheText()
        Dim f = Start(Login("VELBERO", "ANA", "ana1"))
        Dim seen As New List(Of String)
        ' Dialogs gives its handlers to the windows as they open: the first drives the message
        ' form, then Yes and No answer the confirmations that the two sends raise.
        Using New Dialogs(
            Sub(d)
                Dim m = DirectCast(d, SndMsg)
                seen.Add(m.labCmy.Text & " " & m.labOrg.Text & " " & m.labGrp.Text & " " & m.labVen.Text)
                m.txtMessage.Text = " GATES OPEN" & vbCrLf & "AT 5 "
                ' The count includes the outer blanks and the line break: 11 for " GATES OPEN", 2
                ' for the line break and 5 for "AT 5 " make 18.
                seen.Add(m.labCharacterCount.Text)
                m.btnPreview.PerformClick()
                ' The preview ticker shows the text without its outer blanks.
                seen.Add(m.Controls.OfType(Of NewsTicker).Single.Text)
                m.btnSend.PerformClick()
                seen.Add(m.SL.Text)
                m.SL.Text = ""
                m.btnSend.PerformClick()
                seen.Add(m.SL.Text)
                m.btnClose.PerformClick()
            End Sub, Press("Yes"), Press("No"))
            f.btnSendMessage.PerformClick()
        End Using
        Assert.Equal({"VELBERO VELNORTE NORTE-A ALL", "Message Length:- 18", "GATES OPEN" & vbCrLf & "AT 5", "MESSAGE SENT TO 3 VENUES", ""}, seen)
        ' The service stores the text with the line break turned into two blanks, and the outer
        ' blanks kept.
        Assert.Equal(" GATES OPEN  AT 5 ", svc.data...<grp>.First.<ven>(2).<msg>.Single.Value)
        ' Mono's settings file keeps the text but for its outer blanks.
        TermGrpsDORLERIA.My.MySettings.Default.Reload()
        Assert.Equal("GATES OPEN" & vbCrLf & "AT 5", TermGrpsDORLERIA.My.MySettings.Default.messageText.Trim)
        f.Close()
    End Sub
End Class
