' The prices of a race, fetched as the race changes between rcs and rce.
Public Class Results
    Public rcs As Integer, rce As Integer, race As Integer, edate As String, track As String

    Private Sub Results_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = cmy & "  RACE PRICES"
        labTrack.Text = track & "   " & edate
        ' wsd is shared, so this handler is removed again in FormClosed. Otherwise a closed form
        ' would keep receiving results.
        AddHandler wsd.GetRaceResultCompleted, AddressOf wsd_GetRaceResultCompleted
        ' Minimum and Maximum are set before Value, because a Value outside the range throws. race
        ' must lie between rcs and rce.
        numRace.Minimum = rcs
        numRace.Maximum = rce
        numRace.Value = race
        ' Attached only after Value is set, so the initial value does not fetch the prices a
        ' second time.
        AddHandler numRace.ValueChanged, AddressOf numRace_ValueChanged
        getPrices()
    End Sub

    Private Sub Results_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler wsd.GetRaceResultCompleted, AddressOf wsd_GetRaceResultCompleted
    End Sub

    Private Sub numRace_ValueChanged(sender As Object, e As EventArgs)
        race = CInt(numRace.Value)
        getPrices()
    End Sub

    Private Sub getPrices()
        lstPrices.Items.Clear()
        labError.Text = "RACE " & race
        ' The race number goes along as the user state, which lets the completed handler tell
        ' stale answers apart.
        wsd.GetRaceResultAsync(track, race, edate, race)
    End Sub

    Private Sub wsd_GetRaceResultCompleted(sender As Object, e As VELBERO.GetRaceResultCompletedEventArgs)
        ' the answer for a race since left is passed over
        If Not race.Equals(e.UserState) Then Exit Sub
        lstPrices.Items.Clear()
        Try
            Dim r = e.Result
            ' The label stays empty on "success". Otherwise it shows the service's reason.
            labError.Text = If(r.exm = "success", Nothing, r.exm)
            ' A null price list shows as an empty list.
            For Each p In If(r.prc, New VELBERO.Price() {})
                lstPrices.Items.Add(New ListViewItem({p.pol, p.cmb, p.amt.ToString("N2")}))
            Next
        Catch ex As Exception
            ' Shows the inner exception's message when there is one.
            labError.Text = If(ex.InnerException, ex).Message
        End Try
    End Sub
End Class
