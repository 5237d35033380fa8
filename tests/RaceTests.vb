''' <summary>
''' Checks the result-price and pool-total windows opened from the main form. Both refuse with
''' SELECT TRACK until a track is chosen, then fill from the service for the current race and
''' refresh when the race number changes. A second click on the same button hides the open window.
''' Prices turns each row of the result window's price list into one space-joined string, so that
''' whole rows can be compared.
''' </summary>
Public Class RaceTests

    Private Function Prices() As String()
        Return rfm.lstPrices.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray
    End Function

    <Fact>
    Public Sub RacePricesFollowTheRace()
        Dim f = Start(Login("VELBERO", "ANA", "ana1"))
        f.btnResult.PerformClick()
        Assert.Equal("SELECT TRACK", f.labError.Text)
        SelectTrack(f, 0)
        f.btnResult.PerformClick()
        ' Pump gives the result window time to load before its labels are read.
        Pump(1000)
        Assert.Equal("AQU   " & Date.Today.ToString("yyyy-MM-dd"), rfm.labTrack.Text)
        Assert.Equal({"WIN 4 5.00", "PLC 4 4.40", "EXA 4-6 64.80"}, Prices())
        rfm.numRace.Value = 4
        Pump(1000)
        Assert.Empty(Prices())
        Assert.Equal("NO RESULT YET FOR AQU RACE 4", rfm.labError.Text)
        ' a call that fails shows its error
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:9")
        rfm.numRace.Value = 2
        Pump(1000)
        Assert.Contains("refused", rfm.labError.Text.ToLower)
        f.btnResult.PerformClick()
        Assert.False(rfm.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub PoolTotalsOfTheSelectedRace()
        Dim f = Start(Login("VELBERO", "ANA", "ana1"))
        ' tid is cleared first, so the first click sees no track.
        tid = ""
        f.btnPoolTotals.PerformClick()
        Assert.Equal("SELECT TRACK", f.labError.Text)
        SelectTrack(f, 0)
        f.btnPoolTotals.PerformClick()
        Assert.Equal("AQU   RACE 3", fod.labTrack.Text)
        Assert.Equal("EXA 17.00", String.Join(" ", fod.lstPools.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)))
        f.btnPoolTotals.PerformClick()
        Assert.False(fod.Visible)
        f.numRace.Value = 4
        f.btnPoolTotals.PerformClick()
        Assert.Equal("AQU   RACE 4", fod.labTrack.Text)
        Assert.Equal(0, fod.lstPools.Items.Count)
        f.Close()
    End Sub
End Class
