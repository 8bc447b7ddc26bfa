''' <summary>
''' Plays a wav file without waiting for it to end. An empty name plays nothing, which is how the
''' mute options pass. Each sound plays on a thread of its own, so a slow sound device holds up
''' neither the window nor the thread pool that the splash timer ticks on.
''' </summary>
Public Class SoundClass

    Public Sub PlaySoundFile(ByVal FileName As String)
        If FileName = "" Then Exit Sub
        Dim Player As New System.Media.SoundPlayer(FileName)
        Dim Playing As New System.Threading.Thread(AddressOf Player.PlaySync)
        Playing.IsBackground = True
        Playing.Start()
    End Sub

End Class
