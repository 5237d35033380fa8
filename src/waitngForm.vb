''' <summary>
''' Declares the type of Globals' wgm field; this body adds no members.
''' </summary>
Public Class waitngForm
End Class
