' Finished by its own issue.
Public Class formTellerLogin
    Inherits Form
End Class
