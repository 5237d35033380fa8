Imports PdfSharpCore.Drawing
Imports PdfSharpCore.Pdf

' Each report as a PDF in pdfPath, opened when written.
Public Class Reports
    ''' <summary>
    ''' Indexed by ReportMode, so ReportMode must be 0, 1 or 2.
    ''' </summary>
    Private ReadOnly modes() As String = {"REPORT SOURCE", "REPORT LOCAL", "REPORT US DOLLAR"}
    Private ReadOnly ticket() As String = {"TICKET", "DATE", "VENUE", "TELLER", "TYPE", "TRACK", "RACE", "POOL", "SELECTION", "AMOUNT"}
    Private ReadOnly sums() As String = {"SALES", "CANCELS", "PAYOUTS", "NET"}

    Public Sub displayTransactions(sDate As Date, eDate As Date)
        ' Takes the first ten columns of the service table by position, sorted by ticket, so their
        ' order must match the ticket headings.
        write("TRANSACTIONS", sDate, eDate, ticket, rows(tickets(sDate, eDate), "tkt", ticket.Length))
    End Sub

    Public Sub displayTellerTransactions(sDate As Date, eDate As Date)
        ' Sorted by teller first and then by ticket.
        write("TELLER TRANSACTIONS", sDate, eDate, ticket, rows(tickets(sDate, eDate), "tel, tkt", ticket.Length))
    End Sub

    Public Sub displayVenueList(all As Boolean)
        ' With all False, only the current group is listed. odx must already index an
        ' organization.
        Dim groups = cy.org(odx).grp.Where(Function(g) all OrElse g.grp = grp)
        ' The dates are passed as Nothing, so the heading has no dates line.
        write("VENUE LIST", Nothing, Nothing, {"GROUP", "ID", "VENUE"},
              groups.SelectMany(Function(g) g.ven.Select(Function(v) {g.grp, v.lid.ToString, v.ven})))
    End Sub

    Public Sub displayTransactionDate(sDate As Date, eDate As Date)
        ' Gives one row per date, and the yyyy-MM-dd text sorts in date order.
        write("DATE SUMMARY", sDate, eDate, {"DATE"}.Concat(sums).ToArray, summary(tickets(sDate, eDate), "dat"))
    End Sub

    Public Sub displayCashReport(sDate As Date, eDate As Date)
        write("CASH REPORT", sDate, eDate, {"VENUE"}.Concat(sums).ToArray, summary(tickets(sDate, eDate), "ven"))
    End Sub

    Public Sub displayTellerCashReport(sDate As Date, eDate As Date)
        write("CASH REPORT", sDate, eDate, {"VENUE", "TELLER"}.Concat(sums).ToArray, summary(tickets(sDate, eDate), "ven", "tel"))
    End Sub

    Public Sub displayTellerCashSummary(sDate As Date, eDate As Date)
        write("CASH SUMMARY", sDate, eDate, {"TELLER"}.Concat(sums).ToArray, summary(tickets(sDate, eDate), "tel"))
    End Sub

    Public Sub displayDayReport(sDate As Date, eDate As Date)
        write("DAY REPORT", sDate, eDate, {"DATE", "VENUE"}.Concat(sums).ToArray, summary(tickets(sDate, eDate), "dat", "ven"))
    End Sub

    Public Sub displayTransactionsVenue(sDate As Date, eDate As Date)
        write("VENUE SUMMARY", sDate, eDate, {"VENUE", "POOL"}.Concat(sums).ToArray, summary(tickets(sDate, eDate), "ven", "pol"))
    End Sub

    Public Sub displayBetView(sDate As Date, eDate As Date)
        Dim t = tickets(sDate, eDate)
        ' Keeps only sales. ToTable then copies just the named columns, in the order of the
        ' headings, so rows can read them by position.
        t.DefaultView.RowFilter = "typ = 'BET'"
        write("BETVIEW", sDate, eDate, {"TICKET", "DATE", "VENUE", "TRACK", "RACE", "POOL", "SELECTION", "AMOUNT"},
              rows(t.DefaultView.ToTable(False, "tkt", "dat", "ven", "tid", "rce", "pol", "sel", "amt"), "tkt", 8))
    End Sub

    ' The selected track's runners per race on the date; "success", else the reason.
    Public Function displayEntries(eDate As Date) As String
        Dim t = wsd.GetEntries(tid, eDate).Tables(0)
        ' An empty day writes no PDF and returns the reason instead.
        If t.Rows.Count = 0 Then Return "NO ENTRIES FOR " & tid & " ON " & eDate.ToString("yyyy-MM-dd")
        write("ENTRIES " & tid, eDate, eDate, {"RACE", "PROGRAM", "RUNNER", "JOCKEY"}, rows(t, "rce, pgm", 4))
        Return "success"
    End Function

    Public Sub displayVenTotalsPDF(sDate As Date, eDate As Date)
        Dim t = tickets(sDate, eDate)
        ' The total comes from summary with no keys, which puts all rows in one group with an
        ' empty key. The split drops that key, so the row is just the four sums after "TOTAL".
        ' With no tickets at all, no total row is written.
        write("VEN TOTALS", sDate, eDate, {"VENUE"}.Concat(sums).ToArray,
              summary(t, "ven").Concat(summary(t).Select(Function(r) {"TOTAL"}.Concat(r).ToArray)))
    End Sub

    ' The group's tickets in the dates, of the venue alone when one is chosen, in the report mode.
    Public Function tickets(sDate As Date, eDate As Date) As DataTable
        ' Called before and after the query. The second call sits in Finally, so it runs even when
        ' the service throws.
        TermGrpsMain.showWaiting()
        Try
            Return wsd.GetTransactions(org, grp, lid, sDate, eDate, ReportMode).Tables(0)
        Finally
            TermGrpsMain.showWaiting()
        End Try
    End Function

    Private Function rows(t As DataTable, sort As String, columns As Integer) As IEnumerable(Of String())
        ' An empty filter selects every row, in the order given by the sort expression. Each row
        ' then gives its first columns as text.
        Return t.Select("", sort).Select(Function(r) Enumerable.Range(0, columns).Select(Function(i) cell(r(i))).ToArray)
    End Function

    Private Function cell(value As Object) As String
        ' Decimals show two places with group separators in the current culture. DBNull shows as
        ' empty text.
        If TypeOf value Is Decimal Then Return CDec(value).ToString("N2")
        Return value.ToString
    End Function

    ' Sales (BET), cancels (CANCEL), payouts (PAY) and net per key, in the keys' order.
    Private Function summary(t As DataTable, ParamArray keys() As String) As IEnumerable(Of String())
        ' Rows are grouped on their key values joined by tabs, and the groups are ordered by that
        ' joined text.
        Return t.Rows.Cast(Of DataRow).GroupBy(Function(r) String.Join(vbTab, keys.Select(Function(k) r(k).ToString))).OrderBy(Function(g) g.Key).Select(
            Function(g)
                Dim s = total(g, "BET"), c = total(g, "CANCEL"), p = total(g, "PAY")
                ' The key's parts come first, then the sums. For example, sales 100, cancels 10
                ' and payouts 30 give a net of 60.00.
                Return g.Key.Split({vbTab}, StringSplitOptions.RemoveEmptyEntries).Concat({s, c, p, s - c - p}.Select(Function(x) x.ToString("N2"))).ToArray
            End Function)
    End Function

    Private Function total(rows As IEnumerable(Of DataRow), typ As String) As Decimal
        ' Rows of any other type count in none of the sums.
        Return rows.Where(Function(r) r("typ").ToString = typ).Sum(Function(r) CDec(r("amt")))
    End Function

    ' Writes any table under the report's heading as a PDF into pdfPath, and opens it.
    Private Sub write(report As String, sDate As Date?, eDate As Date?, head() As String, body As IEnumerable(Of String()))
        ' An empty ven shows as ALL. The last heading line is the amount mode of ReportMode.
        Dim heading = {report, "COMMUNITY " & cmy & "    ORGANIZATION " & org, "GROUP " & grp & "    VENUE " & If(ven = "", "ALL", ven),
                       If(sDate Is Nothing, "", "DATES " & sDate.Value.ToString("yyyy-MM-dd") & " TO " & eDate.Value.ToString("yyyy-MM-dd")), modes(ReportMode)}
        Dim font As New XFont("DejaVu Sans", 8), bold As New XFont("DejaVu Sans", 8, XFontStyle.Bold)
        Dim doc As New PdfDocument, gfx As XGraphics = Nothing, y As Double = 0
        Dim table = body.ToList
        ' each column as wide as its longest text
        Dim x = head.Select(Function(h, i) 10 + 5 * table.Select(Function(r) r(i).Length).Concat({h.Length}).Max).ToArray
        ' Runs backwards, so x.Take(i) still holds widths that have not yet been turned into
        ' positions. Widths 50, 40, 60 become left edges 30, 80, 120.
        For i = x.Length - 1 To 0 Step -1
            x(i) = 30 + x.Take(i).Sum
        Next
        ' The leading Nothing makes the first page and its headings get drawn even when the table
        ' is empty.
        For Each row In New String()() {Nothing}.Concat(table)
            ' A new page, with the headings again, starts once y passes 800 points.
            If gfx Is Nothing OrElse y > 800 Then
                gfx = XGraphics.FromPdfPage(doc.AddPage)
                y = 40
                For Each line In heading
                    gfx.DrawString(line, bold, XBrushes.Black, 30, y)
                    y += 13
                Next
                For i = 0 To head.Length - 1
                    gfx.DrawString(head(i), bold, XBrushes.Black, x(i), y + 10)
                Next
                y += 26
            End If
            ' The Nothing row only triggers the first page and draws nothing itself.
            If row Is Nothing Then Continue For
            For i = 0 To row.Length - 1
                gfx.DrawString(row(i), font, XBrushes.Black, x(i), y)
            Next
            y += 12
        Next
        ' The name is the report name without spaces plus _yyyyMMdd_HHmmss, so reports written in
        ' the same second overwrite each other.
        Dim file = System.IO.Path.Combine(pdfPath, report.Replace(" ", "") & Date.Now.ToString("_yyyyMMdd_HHmmss") & ".pdf")
        doc.Save(file)
        Try
            ' Opens the PDF in the system's default viewer. A Win32Exception falls back to
            ' xdg-open.
            Process.Start(file)
        Catch ex As ComponentModel.Win32Exception
            ' Mono 6 opens no document by itself; xdg-open does.
            Process.Start("xdg-open", """" & file & """")
        End Try
    End Sub
End Class
