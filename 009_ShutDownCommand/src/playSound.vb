' Plays .wav sounds, from a file or from a resource embedded in this assembly. One sound plays at a
' time, so PlayPathSound.Stop ends whichever of the two started it.
Namespace Global.playSound
    Public Class PlayPathSound
        Private Shared objPlayer As System.Media.SoundPlayer

        Public Shared Sub Play(ByVal strPath As String, ByVal blnLoop As Boolean)
            Start(New System.Media.SoundPlayer(strPath), blnLoop)
        End Sub

        Friend Shared Sub Start(ByVal objNew As System.Media.SoundPlayer, ByVal blnLoop As Boolean)
            [Stop]()
            objPlayer = objNew
            If blnLoop Then
                objPlayer.PlayLooping()
            Else
                objPlayer.Play()
            End If
        End Sub

        Public Shared Sub [Stop]()
            If objPlayer IsNot Nothing Then objPlayer.Stop()
        End Sub
    End Class

    Public Class PlayEmbeddedSound
        Public Shared Sub Play(ByVal strResourceName As String, ByVal blnLoop As Boolean)
            PlayPathSound.Start(New System.Media.SoundPlayer(GetType(PlayEmbeddedSound).Assembly.GetManifestResourceStream(strResourceName)), blnLoop)
        End Sub
    End Class
End Namespace
