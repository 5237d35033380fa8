''' <summary>
''' Drives the login from end to end and checks what it fills into the main window: its title, venue
''' list, info list, group box captions and track list. Each fact queues one or more Login answers
''' for Start, and the answers are used in turn until a login is accepted. Module-level values such
''' as grp, lid and ReportMode are read after the form has acted on them. Every form a test opens is
''' closed at its end. The last fact runs the program as a process of its own, because it ends
''' itself with End.
''' </summary>
Public Class LoginTests

    <Fact>
    Public Sub LoginFillsTheMainWindow()
        Dim f = Start(Login("velbero", "ANA", "ana1"))
        Assert.Contains(" DEVELOMPMENT", f.Text)
        Assert.Contains("Community:-VELBERO Organization:-VELNORTE", f.Text)
        Assert.Equal({"BAR CENTRAL", "CAFE MIRADOR", "LA ESQUINA"}, f.lstVen.Items.Cast(Of String))
        ' Column 1 of the info list holds community, organization, group and venue; the venue row
        ' stays empty until a venue is picked.
        Assert.Equal({"VELBERO", "VELNORTE", "NORTE-A", ""}, f.lstInfo.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
        ' The format gives the month both as a number and as a name, then the day number and the
        ' weekday name.
        Assert.Equal("MEETING DATE  " & Date.Today.ToString("yyyy-MM-MMMM-dd-dddd"), f.grpSelections.Text)
        Assert.Equal("AVAILABLE TRACKS    " & Date.Today.ToString("yyyy-MM-dd"), f.grpTracks.Text)
        Assert.Equal(3, f.lstTid.Items.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub SolAndThePostService()
        Dim f = Start(Login("SOL", "ELSA", "elsa2"))
        Assert.Contains("Community:-SOL Organization:-SOLOESTE", f.Text)
        Assert.Equal("OCASO", f.lstVen.Items(0))
        f.Close()
        ' With the POKER password under VELBERO, the title shows the POST community while the
        ' organization stays VELNORTE.
        f = Start(Login("VELBERO", "ANA", "POKER"))
        Assert.Contains("Community:-POST Organization:-VELNORTE", f.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub LevelFiveAndWrongPasswordAreAskedAgain()
        Dim seen As New List(Of String)
        ' a community that the service doesn't know is asked again, not taken for the one before
        Dim f = Start(Login("VELBERO", "ZOE", "zoe5"), Press("OK", seen), Login("VELBERO", "ANA", "nope"), Login("POST", "ANA", "POKER"), Login("VELBERO", "BRUNO", "bruno2"))
        Assert.Contains("UNATHORIZED USER" & vbCrLf & vbCrLf & "LEVEL 5", seen(0))
        Assert.Contains("Organization:-VELNORTE", f.Text)
        ' grp is read after the login, so it holds the group of the last accepted user.
        Assert.Equal("NORTE-B", grp)
        f.Close()
    End Sub

    <Fact>
    Public Sub VenueAndTrackSelection()
        Dim f = Start(Login("VELBERO", "ANA", "ana1"))
        f.lstVen.SelectedIndex = 1
        Click(f.lstVen)
        Assert.Equal("CAFE MIRADOR", f.lstInfo.Items(3).SubItems(1).Text)
        ' Picking the second venue sets lid to its id; the group button then clears both the venue
        ' row and lid.
        Assert.Equal(1102L, lid)
        f.btnGrp.PerformClick()
        Assert.Equal("", f.lstInfo.Items(3).SubItems(1).Text)
        Assert.Equal(0L, lid)
        Assert.Equal(3, f.lstVen.Items.Count)
        ' The venue is renamed by its id, in place, so the list keeps its order and its count of
        ' 3.
        f.updateListVenues(1102, "CAFE NUEVO")
        Assert.Equal({"BAR CENTRAL", "CAFE NUEVO", "LA ESQUINA"}, f.lstVen.Items.Cast(Of String))

        SelectTrack(f, 2)
        Assert.Equal("GPX", f.txtTid.Text)
        Assert.Equal("12", f.labNrs.Text)
        Assert.Equal(6D, f.numRace.Value)
        Assert.Equal(12D, f.numRace.Maximum)
        f.Close()
    End Sub

    <Fact>
    Public Sub ReportModeCyclesAndIsKeptByClose()
        Dim f = Start(Login("VELBERO", "ANA", "ana1"))
        Dim seen As New List(Of String)
        ' The three clicks must give three different text and colour pairs; the fourth click is
        ' not recorded, and its mode is the one btnClose must save.
        For i = 0 To 2
            f.btnReport.PerformClick()
            seen.Add(f.btnReport.Text & " " & f.btnReport.BackColor.Name)
        Next
        f.btnReport.PerformClick()
        Dim mode = ReportMode
        Assert.Equal(3, seen.Distinct.Count)
        Assert.Contains("REPORT SOURCE Green", seen)
        Assert.Contains("REPORT LOCAL Indigo", seen)
        Assert.Contains("REPORT US DOLLAR Gold", seen)
        f.btnClose.PerformClick()
        Assert.True(f.IsDisposed)
        ' Reload drops the in-memory values, so the assert reads what closing wrote to the
        ' settings file.
        TermGrpsDORLERIA.My.MySettings.Default.Reload()
        Assert.Equal(mode, TermGrpsDORLERIA.My.MySettings.Default.reportMode)
    End Sub
    ' The program ends itself (End), so it runs here as a process of its own, typed into by xdotool.
    <Fact>
    Public Sub UnknownCommunityAndCancelEndTheProgram()
        NewService()
        ' lets this process's closed windows go from the screen
        Pump(500)
        ' The first run types an unknown community and presses Return; the second types nothing
        ' and presses Escape to cancel the login.
        For Each keys In {"type --delay 20 NOWHERE", ""}
            Using p = Program(keys, If(keys = "", "Escape", "Return"))
                ' the unknown community's error stays until its OK
                If keys <> "" Then
                    ' If the process is still running after 3 seconds, the error box is still
                    ' waiting; xdotool then finds the login window and presses Return on it.
                    Assert.False(p.WaitForExit(3000))
                    Diagnostics.Process.Start("xdotool", "search --sync --onlyvisible --name ""TermGrps LOGIN"" windowfocus --sync key Return").WaitForExit(30000)
                End If
                Dim ended = p.WaitForExit(30000)
                ' Killing a hung process before the assert keeps it from outliving the test.
                If Not ended Then p.Kill()
                Assert.True(ended, keys)
                ' and ends with no fault on its console (Mono's X11 input may add a line of its own)
                Assert.DoesNotContain("Exception", p.StandardError.ReadToEnd)
            End Using
        Next
    End Sub
End Class
