' Plays the game's interface and in-game WAV files through sndPlaySound. Each full path is built
' by appending a relative path constant to the application directory. No routine plays or stops
' sound while the global g_iSound is 0.
Option Strict Off
Option Explicit On
Module modAudio

    ''' <summary>
    ''' Flag values for sndPlaySound; only SND_AYSNC and SND_NODEFAULT are passed by the routines
    ''' below.
    ''' </summary>
    Public Const SND_SYNC As Long = &H0
    Public Const SND_AYSNC As Long = &H1
    Public Const SND_NODEFAULT As Long = &H2
    Public Const SND_LOOP As Long = &H8
    Public Const SND_NOSTOP As Long = &H10

    Public Const SND_NOWAIT As Long = &H2000
    Public Const SND_ALIAS As Long = &H10000

    ''' <summary>
    ''' Each path begins with a backslash so it can be appended straight to the application
    ''' directory; interface sounds and in-game sounds sit in separate folders.
    ''' </summary>
    Public Const BEEP_SOUND = "\audio\interface\beep.wav"
    Public Const CHIME_SOUND = "\audio\interface\chime.wav"
    Public Const EMAIL_SOUND = "\audio\interface\email.wav"
    Public Const PHONEANSWER_SOUND = "\audio\interface\pickup.wav"
    Public Const PHONEHANGUP_SOUND = "\audio\interface\hangup.wav"
    Public Const PHONEWAIT_SOUND = "\audio\interface\tone.wav"
    Public Const PHONERING_SOUND = "\audio\interface\phone.wav"
    Public Const AUDIENCE_SOUND = "\audio\interface\ambience.wav"

    Public Const AMBIENCE_SOUND = "\audio\ingame\ambience.wav"
    Public Const BUZZER_SOUND = "\audio\ingame\buzzer.wav"
    Public Const HORN_SOUND = "\audio\ingame\horn.wav"
    Public Const WHISTLE_SOUND = "\audio\ingame\whistle.wav"
    Public Const CHANT1_SOUND = "\audio\ingame\chant1.wav"
    Public Const CHANT2_SOUND = "\audio\ingame\chant2.wav"
    Public Const CHANT3_SOUND = "\audio\ingame\chant3.wav"
    Public Const CHANT4_SOUND = "\audio\ingame\chant4.wav"

    Public Const CHEERS_SOUND = "\audio\ingame\cheers1.wav"
    Public Const BOOS_SOUND = "\audio\ingame\boos1.wav"

    Public Const DUNK_SOUND = "\audio\ingame\dunk.wav"
    Public Const LAYUP_SOUND = "\audio\ingame\dunk.wav"
    Public Const MADE_SOUND = "\audio\ingame\made1.wav"
    Public Const MISS_SOUND = "\audio\ingame\miss1.wav"
    Public Const FTMADE_SOUND = "\audio\ingame\ftmade.wav"
    Public Const FTMISS_SOUND = "\audio\ingame\ftmiss.wav"
    Public Const DEFENSE_SOUND = "\audio\ingame\defense.wav"
    Public Const OHH_SOUND = "\audio\ingame\ohh.wav"


    Public Sub PlayNonLoopSound(ByVal bInterrupt As Boolean, ByVal sPath As String)

        ' The e-mail popup is shown and focused before the sound setting is checked, so it still
        ' appears when sound is off.
        If sPath = EMAIL_SOUND Then
            frmEmailPopup.Show()
            frmEmailPopup.Focus()
        End If

        If g_iSound = 0 Then Exit Sub
        ' SND_AYSNC makes the call return as soon as playback starts, and a new sound replaces one
        ' already playing.
        sndPlaySound(My.Application.Info.DirectoryPath & sPath, SND_AYSNC)

    End Sub

    Public Sub PlayInGameNonLoopSound(ByVal bInterrupt As Boolean, ByVal sPath As String)

        If g_iSound = 0 Then Exit Sub
        sndPlaySound(My.Application.Info.DirectoryPath & sPath, SND_AYSNC)

    End Sub

    Public Sub PlayLoopSound(ByVal bInterrupt As Boolean, ByVal sPath As String)

        If g_iSound = 0 Then Exit Sub

    End Sub

    Public Sub StopLoopSound()

        If g_iSound = 0 Then Exit Sub
        ' A null file name stops any sound that is playing, and no default sound plays in its place.
        sndPlaySound(Nothing, SND_NODEFAULT)

    End Sub

    Public Sub StopGameSounds()

        If g_iSound = 0 Then Exit Sub
        ' Same call as StopLoopSound, so it ends any sound currently playing, not only in-game
        ' ones.
        sndPlaySound(Nothing, SND_NODEFAULT)

    End Sub

End Module
