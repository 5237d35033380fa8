Imports System.Xml.Linq

Public Class SetupTests

    <Fact>
    Public Sub SetupTellerKeepsTheTellerOfTheVenue()
        Dim f = Start(Login("VELBERO", "ANA", "ana1"))
        ' With gdx at -1, the button only writes the group error; at 0 it opens the teller form
        ' listing that group's venues.
        gdx = -1
        f.btnTellerVenue.PerformClick()
        Assert.Equal("SELECT AN GROUP FIRST.!", f.labError.Text)
        gdx = 0
        f.btnTellerVenue.PerformClick()
        Assert.Equal({"BAR CENTRAL", "CAFE MIRADOR", "LA ESQUINA"}, mfm.lstVen.Items.Cast(Of String))
        mfm.lstVen.SelectedIndex = 1
        mfm.txtName.Text = "T09"
        mfm.txtPass.Text = "nine"
        ' Saving sets the teller's password on the service element of the chosen venue, the one
        ' with lid 1102.
        mfm.btnSave.PerformClick()
        Assert.Equal("TELLER T09 SAVED FOR CAFE MIRADOR", mfm.labResult.Text)
        Assert.Equal("nine", svc.data...<ven>.Single(Function(v) v.@lid = "1102").<teller>.Single.@pwd)
        mfm.txtName.Text = ""
        ' An empty teller name is refused, and the refusal is shown in labResult.
        mfm.btnSave.PerformClick()
        Assert.Equal("REFUSED, TELLER NAME REQUIRED", mfm.labResult.Text)
        f.btnTellerVenue.PerformClick()
        Assert.False(mfm.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub GroupPasswordIsSentWhenBothEntriesAgree()
        Dim f = Start(Login("VELBERO", "BRUNO", "bruno2"))
        f.btnResetGrpPassword.PerformClick()
        epw.txtPass1.Text = "abc"
        epw.txtPass2.Text = "abd"
        ' Entries that differ are refused, and the group element still has no pwd attribute
        ' afterwards.
        epw.btnSave.PerformClick()
        Assert.Equal("THE PASSWORDS DIFFER", epw.labResult.Text)
        Dim group = svc.data...<grp>.Single(Function(g) g.@grp = "NORTE-B")
        Assert.Null(group.@pwd)
        epw.txtPass2.Text = "abc"
        epw.btnSave.PerformClick()
        Assert.Equal("PASSWORD SAVED FOR GROUP NORTE-B", epw.labResult.Text)
        ' The element fetched before the save shows the new password, so the save changes that
        ' element's attribute.
        Assert.Equal("abc", group.@pwd)
        f.btnResetGrpPassword.PerformClick()
        Assert.False(epw.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub ExportWritesTheTicketsAsCsv()
        ' The CSV is written under pdfPath, and labResult then holds the file's path for
        ' ReadAllLines.
        pdfPath = IO.Path.GetTempPath
        Dim f = Start(Login("VELBERO", "ANA", "ana1"))
        ReportMode = 0
        f.btnExportReport.PerformClick()
        Dim x = Application.OpenForms.OfType(Of exportFile).Last
        x.dtpStart.Value = Date.Today.AddDays(-1)
        x.dtpEnd.Value = Date.Today
        x.btnExport.PerformClick()
        Dim lines = IO.File.ReadAllLines(x.labResult.Text)
        Assert.Equal("tkt,dat,ven,tel,typ,tid,rce,pol,sel,amt", lines(0))
        ' 31 lines are the header plus 30 tickets from yesterday and today.
        Assert.Equal(31, lines.Length)
        Assert.Contains($"100033,{Date.Today.AddDays(-1):yyyy-MM-dd},CAFE MIRADOR,T03,PAY,AQU,2,EXA,3-5,44.00", lines)
        ' A range in the future has no tickets, so the file holds the header line alone.
        x.dtpStart.Value = Date.Today.AddDays(5)
        x.dtpEnd.Value = Date.Today.AddDays(6)
        x.btnExport.PerformClick()
        Assert.Single(IO.File.ReadAllLines(x.labResult.Text))
        x.btnClose.PerformClick()
        Assert.True(x.IsDisposed)
        f.Close()
    End Sub
End Class
