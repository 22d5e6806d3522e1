''' <summary>
''' Plays the named wave file asynchronously, returning before playback ends.
''' </summary>
Public Class SoundClass

    Public Sub PlaySoundFile(ByVal fileName As String)
        Dim objPlayer As New System.Media.SoundPlayer(fileName)
        objPlayer.Play()
    End Sub

End Class
