' Finished by the reports issue.
Public Class Reports
    Public Sub displayTransactions(sDate As Date, eDate As Date)
    End Sub
    Public Sub displayTellerTransactions(sDate As Date, eDate As Date)
    End Sub
    Public Sub displayVenueList(all As Boolean)
    End Sub
    Public Sub displayTransactionDate(sDate As Date, eDate As Date)
    End Sub
    Public Sub displayCashReport(sDate As Date, eDate As Date)
    End Sub
    Public Sub displayTellerCashReport(sDate As Date, eDate As Date)
    End Sub
    Public Sub displayTellerCashSummary(sDate As Date, eDate As Date)
    End Sub
    Public Sub displayDayReport(sDate As Date, eDate As Date)
    End Sub
    Public Sub displayTransactionsVenue(sDate As Date, eDate As Date)
    End Sub
    Public Sub displayBetView(sDate As Date, eDate As Date)
    End Sub
    Public Function displayEntries(eDate As Date) As String
        Return ""
    End Function
    Public Sub displayVenTotalsPDF(sDate As Date, eDate As Date)
    End Sub
End Class
