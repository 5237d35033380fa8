' Finished by its own issue.
Public Class formPoolTotals
    Inherits Form
    Public xid As String, xrc As Integer
End Class
