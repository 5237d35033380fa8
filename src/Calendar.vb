''' <summary>
''' Keeps the picked start and end dates, without their times, when OK is clicked.
''' </summary>
Public Class Calendar
    Public sDate As Date, eDate As Date

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        sDate = dtpStart.Value.Date
        eDate = dtpEnd.Value.Date
    End Sub
End Class
