' Stand-in for My.Computer.Audio.Play of Visual Basic's run-time: Mono's loads the file on a
' thread of its own, where a missing file ends the program. This one plays the wave file where
' it exists and passes over a missing one.
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Audio As New MyAudio
    End Class

    Friend Class MyAudio
        Public Sub Play(location As String)
            If IO.File.Exists(location) Then Call New Media.SoundPlayer(location).Play()
        End Sub
    End Class
End Namespace
