' Finished by its own issue.
Public Class exportFile
    Inherits Form
End Class
