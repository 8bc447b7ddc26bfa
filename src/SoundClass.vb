''' <summary>
''' Plays a wav file without waiting for it to end. An empty name plays nothing, which is how the
''' mute options pass.
''' </summary>
Public Class SoundClass

    Public Sub PlaySoundFile(ByVal FileName As String)
        If FileName = "" Then Exit Sub
        Dim Player As New System.Media.SoundPlayer(FileName)
        Player.Play()
    End Sub

End Class
