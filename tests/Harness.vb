Imports System.Net
Imports System.Reflection
Imports System.Xml.Linq

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs the program's forms against a fresh web service stand-in, and answers the program's
' dialogs in turn as a user would.
Public Module Harness
    Private port As Integer = 18765
    Public svc As WebService.Service

    ' A new stand-in with the shipped data, reached through the proxy as the program is.
    Public Sub NewService()
        ' the opened reports go to no viewer
        Environment.SetEnvironmentVariable("BROWSER", "true")
        port += 1
        svc = New WebService.Service(XDocument.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data.xml")))
        WebService.Server.Start(port, svc)
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
    End Sub

    ' Shows the main form; the login dialog gets the answers given.
    Public Function Start(ParamArray answers() As Action(Of Form)) As TermGrpsMain
        NewService()
        Dim f As New TermGrpsMain
        Using New Dialogs(answers)
            f.Show()
        End Using
        Return f
    End Function

    ' The program as a process of its own, through the stand-in; the login gets the xdotool keys
    ' given, and the last key apart.
    Public Function Program(keys As String, lastKey As String) As Diagnostics.Process
        Dim psi As New Diagnostics.ProcessStartInfo("mono", "TermGrpsDORLERIA.exe") With {.UseShellExecute = False, .RedirectStandardError = True, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        psi.EnvironmentVariables("http_proxy") = DirectCast(WebRequest.DefaultWebProxy, WebProxy).Address.ToString
        Dim p = Diagnostics.Process.Start(psi)
        Diagnostics.Process.Start("xdotool", "search --sync --onlyvisible --name ""TermGrps LOGIN"" windowfocus --sync " & keys).WaitForExit(30000)
        Diagnostics.Process.Start("xdotool", "key " & lastKey).WaitForExit()
        Return p
    End Function

    Public Function Login(cmy As String, user As String, pass As String) As Action(Of Form)
        Return Sub(d)
                   Dim q = DirectCast(d, Question)
                   q.txtComm.Text = cmy
                   q.txtUser.Text = user
                   q.txtPass.Text = pass
                   q.btnOK.PerformClick()
               End Sub
    End Function

    ' Clicks the dialog's button of that text, after noting the dialog's text.
    Public Function Press(button As String, Optional seen As List(Of String) = Nothing) As Action(Of Form)
        Return Sub(d)
                   seen?.Add(String.Join("|", All(d).Select(Function(c) c.Text)))
                   All(d).OfType(Of Button).First(Function(b) b.Text.Replace("&", "").ToUpper = button.ToUpper).PerformClick()
               End Sub
    End Function

    Public Function Dates(sDate As Date, eDate As Date) As Action(Of Form)
        Return Sub(d)
                   Dim c = DirectCast(d, Calendar)
                   c.dtpStart.Value = sDate
                   c.dtpEnd.Value = eDate
                   c.btnOK.PerformClick()
               End Sub
    End Function

    Public Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    ' A click as the user makes it, for controls that have no PerformClick.
    Public Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ' Selects the track of that row alone and clicks the list, as the user does.
    Public Sub SelectTrack(f As TermGrpsMain, index As Integer)
        f.lstTid.SelectedItems.Clear()
        f.lstTid.Items(index).Selected = True
        Click(f.lstTid)
    End Sub

    ' Lets the form's timers run for a while.
    Public Sub Pump(ms As Integer)
        Dim t = Date.Now.AddMilliseconds(ms)
        Do While Date.Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Public Class Dialogs
        Implements IDisposable
        Private ReadOnly answers As New Queue(Of Action(Of Form))
        Private WithEvents tmr As New Timer With {.Interval = 50}
        Private ReadOnly answered As New HashSet(Of Form)

        Public Sub New(ParamArray steps() As Action(Of Form))
            For Each s In steps
                answers.Enqueue(s)
            Next
            tmr.Start()
        End Sub

        Private Sub tmr_Tick(sender As Object, e As EventArgs) Handles tmr.Tick
            Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not answered.Contains(x))
            If f Is Nothing OrElse answers.Count = 0 Then Exit Sub
            ' A dialog shown again is answered again.
            answered.Add(f)
            AddHandler f.VisibleChanged, Sub() answered.Remove(f)
            ' Answered from the dialog's own loop, so that this timer can answer a dialog the answer opens.
            Dim answer = answers.Dequeue()
            f.BeginInvoke(Sub() answer(f))
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            tmr.Dispose()
            Assert.Empty(answers)
        End Sub
    End Class
End Module
