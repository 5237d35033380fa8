' The time since this program's last keyboard or mouse input, seen through a message filter.
Public Class cIdleTime
    Implements IMessageFilter

    Private lastInput As Date = Date.Now

    Public Sub New()
        Application.AddMessageFilter(Me)
    End Sub

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        ' WM_KEYDOWN to WM_UNICHAR, and WM_MOUSEMOVE to WM_MOUSEHWHEEL
        If (m.Msg >= &H100 AndAlso m.Msg <= &H109) OrElse (m.Msg >= &H200 AndAlso m.Msg <= &H20E) Then lastInput = Date.Now
        Return False
    End Function

    Public Function GetInactiveTime() As TimeSpan?
        Return Date.Now - lastInput
    End Function
End Class
