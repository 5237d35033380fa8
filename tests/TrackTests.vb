Imports System.Reflection
Imports System.Xml.Linq

Public Class TrackTests

    <Fact>
    Public Sub ResetTrackSetsTheCurrentRaceBack()
        Dim f = Start(Login("VELBERO", "ANA", "ana1"))
        ' Before a track is chosen, reset only writes SELECT TRACK.
        f.btnReset.PerformClick()
        Assert.Equal("SELECT TRACK", f.labError.Text)
        SelectTrack(f, 0)
        Assert.Equal(3D, f.numRace.Value)
        Using New Dialogs(Press("OK"))
            f.btnReset.PerformClick()
        End Using
        ' The reset, confirmed by OK, sets the crc attribute of the first track in the service
        ' data to 1.
        Assert.Equal("1", svc.data.<track>.First.@crc)
        ' Selecting another track and then AQU again reads the reset race back into txtRace.
        SelectTrack(f, 1)
        SelectTrack(f, 0)
        Assert.Equal("1", f.txtRace.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub NotifyRaceOfficial()
        Dim f = Start(Login("VELBERO", "ANA", "ana1"))
        f.btnRof.PerformClick()
        Assert.Equal("PLEASE SELECT A TRACK FIRST", f.labError.Text)
        SelectTrack(f, 0)
        Using New Dialogs(Press("OK"))
            f.btnRof.PerformClick()
        End Using
        ' The notice is sent for the race in txtRace, here 3, and is shown as
        ' community-track-race.
        Assert.Equal("NOTIFY RACE OFFICIAL    VELBERO-AQU-3 CONFIRMED", f.labError.Text)
        Assert.Equal("3", svc.data.<track>.First.<notice>.Single.@race)
        ' AQU has no race 14, so the service refuses it and the reason follows on the same line.
        f.txtRace.Text = "14"
        Using New Dialogs(Press("OK"))
            f.btnRof.PerformClick()
        End Using
        Assert.Equal("NOTIFY RACE OFFICIAL    VELBERO-AQU-14 REFUSED, AQU HAS NO RACE 14", f.labError.Text)
        f.Close()
    End Sub

    ' The error line's chime, which Mono loads on a thread of its own, leaves the program running:
    ' NOTIFY RACE OFFICIAL with no track, clicked in the program run as a process of its own.
    <Fact>
    Public Sub ErrorLineChimeLeavesTheProgramRunning()
        Dim f = Start(Login("VELBERO", "ANA", "ana1"))
        ' The point 20,20 inside btnRof, in form coordinates, is where the click lands in the
        ' other process's window.
        Dim at = f.PointToClient(f.btnRof.PointToScreen(New Drawing.Point(20, 20)))
        f.Close()
        Pump(500)
        ' Community, teller and password are typed with Tab between them, then Return, into the
        ' login of the new process.
        Using p = Program("type --delay 20 ""VELBERO" & vbTab & "ANA" & vbTab & "ana1""", "Return")
            Diagnostics.Process.Start("xdotool", $"search --sync --onlyvisible --name ""TermGrps WASP"" mousemove --window %1 {at.X} {at.Y} click 1").WaitForExit(30000)
            Dim ended = p.WaitForExit(3000)
            If Not ended Then p.Kill()
            ' The program must still be running after 3 seconds; its error output becomes the
            ' failure message.
            Assert.False(ended, p.StandardError.ReadToEnd)
        End Using
    End Sub

    <Fact>
    Public Sub BankBalanceShowsAndRefreshes()
        Dim f = Start(Login("VELBERO", "ANA", "ana1"))
        Pump(1500)
        ' The N format follows the current culture, so the expected text is formatted the same
        ' way.
        Assert.Equal(152340.75D.ToString("N"), f.labBankBalance.Text)
        Assert.Equal(60000, f.balanceTimer.Interval)
        svc.data...<org>.First.@bal = "1000.5"
        ' OnTick is not public, so reflection runs the refresh at once instead of waiting the
        ' 60000 ms, or 60 seconds, of the interval.
        Dim tick = GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance)
        tick.Invoke(f.balanceTimer, {EventArgs.Empty})
        Assert.Equal(1000.5D.ToString("N"), f.labBankBalance.Text)
        ' a network failure goes to the error line, and the program goes on
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:1")
        tick.Invoke(f.balanceTimer, {EventArgs.Empty})
        ' The failed refresh writes its error to the error line, and the form stays open for the
        ' later checks.
        Assert.Contains("ConnectFailure", f.labError.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub InactivityShowsThenAsksTheLoginAgain()
        ' the pointer away from the window, which would move over it as it opens
        Diagnostics.Process.Start("xdotool", "mousemove 1390 990").WaitForExit()
        Dim f = Start(Login("VELBERO", "ANA", "ana1"))
        Dim idle = GetType(TermGrpsMain).GetField("_inactiveTimeRetriever", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
        Dim last = GetType(cIdleTime).GetField("lastInput", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Setting the idle reader's last input 61 seconds back makes the next check show the idle
        ' time, which starts with 6.
        last.SetValue(idle, Date.Now.AddSeconds(-61))
        Pump(1200)
        Assert.StartsWith("Inactive 6", f.labInactive.Text)
        ' a real mouse move over the window
        Dim p = f.PointToScreen(New Drawing.Point(200, 200))
        Diagnostics.Process.Start("xdotool", $"mousemove {p.X} {p.Y} mousemove {p.X + 5} {p.Y + 5}").WaitForExit()
        Pump(1200)
        ' A real pointer move over the form clears the inactive label.
        Assert.Equal("", f.labInactive.Text)
        ' NORTE-A logs out after 2 minutes
        last.SetValue(idle, Date.Now.AddSeconds(-121))
        ' 121 seconds is past the two-minute limit, so the login comes back; CARLA answers it, and
        ' the same form reloads for VELSUR.
        Using New Dialogs(Login("VELBERO", "CARLA", "carla3"))
            Pump(1500)
        End Using
        Assert.Contains("Organization:-VELSUR", f.Text)
        Assert.Equal("LA PLAZA", f.lstVen.Items(0))
        f.Close()
    End Sub
End Class
