' The total of each pool of race xrc at track xid.
Public Class formPoolTotals
    ''' <summary>
    ''' Both must be set before the form loads, because Load reads them.
    ''' </summary>
    Public xid As String, xrc As Integer

    Private Sub formPoolTotals_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = cmy & "  POOL TOTALS"
        labTrack.Text = xid & "   RACE " & xrc
        Try
            ' Expects the first table to have pol and amt columns. Any failure, including a bad
            ' amt, is shown in labError.
            For Each r As DataRow In wsd.GetPoolTotals(xid, xrc).Tables(0).Rows
                lstPools.Items.Add(New ListViewItem({r("pol").ToString, CDec(r("amt")).ToString("N2")}))
            Next
        Catch ex As Exception
            labError.Text = ex.Message
        End Try
    End Sub
End Class
