' Finished by its own issue.
Public Class passwords
    Inherits Form
End Class
