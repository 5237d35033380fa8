' Finished by its own issue.
Public Class Results
    Inherits Form
    Public rcs As Integer, rce As Integer, race As Integer, edate As String, track As String
End Class
