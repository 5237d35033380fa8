' The group's tickets of the dates as a CSV file in pdfPath.
Public Class exportFile

    Private Sub exportFile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = cmy & "  EXPORT REPORT"
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            ' Uses the same query as the PDF reports, so it follows the same organization, group,
            ' venue and report mode.
            Dim t = New Reports().tickets(dtpStart.Value.Date, dtpEnd.Value.Date)
            ' The first line holds the column names, followed by one line per ticket.
            Dim lines = {String.Join(",", t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))}.Concat(
                t.Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray.Select(Function(v) csv(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))))))
            ' The same date range always gives the same file name, so a later export overwrites an
            ' earlier one.
            Dim file = IO.Path.Combine(pdfPath, "Export_" & dtpStart.Value.ToString("yyyyMMdd") & "_" & dtpEnd.Value.ToString("yyyyMMdd") & ".csv")
            IO.File.WriteAllLines(file, lines)
            labResult.Text = file
        Catch ex As Exception
            labResult.Text = ex.Message
        End Try
    End Sub

    Private Function csv(value As String) As String
        ' A value with a comma or a quote is wrapped in quotes, with each quote doubled: a"b
        ' becomes "a""b".
        If value.Contains(",") OrElse value.Contains("""") Then Return """" & value.Replace("""", """""") & """"
        Return value
    End Function

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
