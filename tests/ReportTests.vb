''' <summary>
''' Runs each report button of the main form and checks, as text, the PDF that the button writes.
''' Main saves the report mode before the login and points pdfPath at a new temp folder, so each
''' test finds only its own file. Report clicks the button while Dialogs answers the date picker or
''' message boxes. It then turns the one PDF into text with pdftotext and drops blank lines and runs
''' of spaces, so rows can be matched as plain strings. days answers the date picker with the range
''' from two days ago to today.
''' </summary>
Public Class ReportTests
    Private ReadOnly today As Date = Date.Today
    ''' <summary>
    ''' It is built once per test instance, so every report in a test uses the same three-day range.
    ''' </summary>
    Private ReadOnly days As Action(Of Form) = Dates(today.AddDays(-2), today)

    Private Function Main(mode As Integer) As TermGrpsMain
        TermGrpsDORLERIA.My.MySettings.Default.reportMode = mode
        ' A GUID-named folder for each call keeps PDFs from other tests out of GetFiles.
        pdfPath = IO.Path.Combine(IO.Path.GetTempPath, "termgrps-" & Guid.NewGuid.ToString("N"))
        Return Start(Login("VELBERO", "ANA", "ana1"))
    End Function

    ' Clicks the report button, answers its dialogs, and gives the text of the PDF it made.
    Private Function Report(f As TermGrpsMain, button As String, ParamArray answers() As Action(Of Form)) As String
        Using New Dialogs(answers)
            All(f).OfType(Of Button).First(Function(b) b.Text = button).PerformClick()
        End Using
        ' When no PDF is found, the report was refused or cancelled and Nothing is returned;
        ' SingleOrDefault throws if there is more than one.
        Dim pdf = IO.Directory.GetFiles(pdfPath, "*.pdf").SingleOrDefault
        If pdf Is Nothing Then Return Nothing
        Dim p = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text = p.StandardOutput.ReadToEnd
        ' Deleting the PDF lets a later Report call on the same form find only its own file.
        IO.File.Delete(pdf)
        ' A row laid out as "LA ESQUINA     T05" comes back as "LA ESQUINA T05", and lines holding
        ' only blanks are dropped.
        Return String.Join(vbLf, text.Split(vbLf).Where(Function(l) l.Trim <> "").Select(Function(l) System.Text.RegularExpressions.Regex.Replace(l, " +", " ").Trim))
    End Function

    Private Function Day(offset As Integer) As String
        Return today.AddDays(offset).ToString("yyyy-MM-dd")
    End Function

    <Fact>
    Public Sub TransactionsListEveryTicketUnderTheHeading()
        Dim text = Report(Main(0), "TRANSACTIONS", days)
        Assert.StartsWith("TRANSACTIONS" & vbLf & "COMMUNITY VELBERO ORGANIZATION VELNORTE" & vbLf & "GROUP NORTE-A VENUE ALL" & vbLf &
                          $"DATES {Day(-2)} TO {Day(0)}" & vbLf & "REPORT SOURCE" & vbLf & "TICKET DATE VENUE TELLER TYPE TRACK RACE POOL SELECTION AMOUNT", text)
        ' Ticket rows are counted by their 1000 prefix: 45 tickets over the three days.
        Assert.Equal(45, text.Split(vbLf).Count(Function(l) l.StartsWith("1000")))
        Assert.Contains($"100015 {Day(0)} LA ESQUINA T05 PAY AQU 2 EXA 3-5 31.00", text)
    End Sub

    <Fact>
    Public Sub VenueListOfEveryGroupForVelbero()
        Dim text = Report(Main(0), "VENUE LIST")
        Assert.Contains("NORTE-A 1103 LA ESQUINA" & vbLf & "NORTE-B 1201 EL PUERTO", text)
    End Sub

    <Fact>
    Public Sub DateSummary()
        Dim text = Report(Main(0), "DATE SUMMARY", days)
        ' In each row the last figure is the first less the second and the third, for example
        ' 221.00 - 15.00 - 74.40 = 131.60.
        Assert.Contains($"{Day(-2)} 221.00 15.00 74.40 131.60" & vbLf & $"{Day(-1)} 138.00 15.00 87.40 35.60" & vbLf & $"{Day(0)} 191.00 15.00 52.00 124.00", text)
    End Sub

    <Fact>
    Public Sub CashReportAndCashSummaryNeedAGroup()
        Dim f = Main(0)
        Assert.Contains("CAFE MIRADOR 173.00 15.00 65.00 93.00", Report(f, "CASH REPORT", days))
        Assert.Contains("T05 9.00 0.00 93.00 -84.00", Report(f, "CASH SUMMARY", days))
        ' With gdx at -1, both cash reports show a GROUP REQUIRED box instead of writing a PDF.
        gdx = -1
        Dim seen As New List(Of String)
        Assert.Null(Report(f, "CASH REPORT", Press("OK", seen)))
        Assert.Null(Report(f, "CASH SUMMARY", Press("OK", seen)))
        Assert.All(seen, Sub(s) Assert.StartsWith("GROUP REQUIRED!", s))
    End Sub

    <Fact>
    Public Sub DayReportPerDateAndVenue()
        Assert.Contains($"{Day(-1)} LA ESQUINA 9.00 5.00 31.00 -27.00", Report(Main(0), "DAY REPORT", days))
    End Sub

    <Fact>
    Public Sub VenueSummaryPerVenueAndPool()
        Assert.Contains("BAR CENTRAL EXA 17.00 0.00 55.80 -38.80" & vbLf & "BAR CENTRAL PLC 7.00", Report(Main(0), "VENUE SUMMARY", days))
    End Sub

    <Fact>
    Public Sub BetViewShowsTheBetsAlone()
        Dim text = Report(Main(0), "BETVIEW", days)
        Assert.Contains($"100007 {Day(0)} CAFE MIRADOR GPX 6 WIN 3 50.00", text)
        ' BETVIEW lists fewer ticket rows than the 45 of TRANSACTIONS, since it shows the bets
        ' alone.
        Assert.Equal(27, text.Split(vbLf).Count(Function(l) l.StartsWith("1000")))
    End Sub

    <Fact>
    Public Sub VenTotalsOfTheChosenVenueInUsDollar()
        ' Mode 2 is saved before the login, which gives the US DOLLAR heading.
        Dim f = Main(2)
        f.lstVen.SelectedIndex = 0
        Click(f.lstVen)
        Dim text = Report(f, "VEN TOTALS", days)
        Assert.Contains("VENUE BAR CENTRAL" & vbLf, text)
        Assert.Contains("REPORT US DOLLAR", text)
        ' 9.03 - 0.84 - 3.06 = 5.13, and the total equals the venue's row because one venue is
        ' chosen.
        Assert.Contains("BAR CENTRAL 9.03 0.84 3.06 5.13" & vbLf & "TOTAL 9.03 0.84 3.06 5.13", text)
    End Sub

    <Fact>
    Public Sub EntriesOfTheSelectedTrack()
        Dim f = Main(0)
        tid = ""
        f.btnEntries.PerformClick()
        Assert.Equal("SELECT TRACK", f.labError.Text)
        SelectTrack(f, 0)
        Assert.Contains("3 4 FAST LANE", Report(f, "ENTRIES", Dates(today, today)))
        ' The day before has no entries, so no PDF is written and the reason goes to the error
        ' line.
        Assert.Null(Report(f, "ENTRIES", Dates(today.AddDays(-1), today)))
        Assert.Equal($"NO ENTRIES FOR AQU ON {Day(-1)}", f.labError.Text)
    End Sub

    <Fact>
    Public Sub CancelInTheCalendarMakesNoReport()
        ' Cancel in the date picker stops the report before any PDF is made.
        Assert.Null(Report(Main(0), "DAY REPORT", Press("CANCEL")))
    End Sub
End Class
