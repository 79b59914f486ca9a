' Plays named .wav clips from folders under the application's startup folder. Each method builds
' the path from the startup folder, a folder name and the clip name plus ".wav", then checks that
' the file exists. If it does, the file goes to a player field or to My.Computer.Audio; if not, a
' line stamped HH:mm:ss is written to ЗаписьВотчёт. WMP_1, WMP_2, WMP_3, WMP_F and WMP_CH each
' hold their own URL, so a new clip replaces only what that player was playing. Play_wait_ГРОМКО
' and Pause block the caller until playback ends.
Imports System.IO

Public Class PLRs
    Public Sub PlaySound2(ByVal SoundName2 As String, ByVal Sposob As String)
        ' With SoundName2 = "beep" this gives StartupPath\SOUNDs\beep.wav; ".wav" is always
        ' appended, so callers pass the name without an extension.
        Dim filename As String = (Application.StartupPath & "\" & "SOUNDs" & "\" & SoundName2 & ".wav")
        ' A missing file is only logged and the URL is left alone, so whatever WMP_2 is playing
        ' keeps going.
        If File.Exists(filename) = True Then
            WMP_2.URL = filename
            WMP_2.Ctlcontrols.play()
        Else
            ЗаписьВотчёт.ЗаписатьВотчёт(Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00") _
                         & "            Файл " & SoundName2 & ".wav не может быть воспроизведён, т.к. его нет.")
        End If
    End Sub

    ''' <summary>
    ''' This works the same way as PlaySound2 but uses WMP_3, so a clip here leaves WMP_2's clip
    ''' playing.
    ''' </summary>
    Public Sub PlaySound3(ByVal SoundName3 As String, ByVal Sposob As String)
        Dim filename As String = (Application.StartupPath & "\" & "SOUNDs" & "\" & SoundName3 & ".wav")
        If File.Exists(filename) = True Then
            WMP_3.URL = filename
            WMP_3.Ctlcontrols.play()
        Else
            ЗаписьВотчёт.ЗаписатьВотчёт(Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00") _
                          & "            Файл " & SoundName3 & ".wav не может быть воспроизведён, т.к. его нет.")
        End If
    End Sub

    Public Sub PlaySoundF(ByVal SoundName As String, ByVal Papka As String)
        ' Unlike PlaySound2 and PlaySound3, the folder comes from the caller as Papka, relative to
        ' the startup folder.
        Dim filename As String = (Application.StartupPath & "\" & Papka & "\" & SoundName & ".wav")
        If File.Exists(filename) = True Then
            WMP_F.URL = filename
            WMP_F.Ctlcontrols.play()
        Else
            ЗаписьВотчёт.ЗаписатьВотчёт(Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00") _
                         & "            Файл " & SoundName & ".wav не может быть воспроизведён, т.к. его нет.")
        End If
    End Sub


    Public Sub PlaySoundCH(ByVal CHANNELname As String, ByVal Sposob As String)
        ' Channel clips come from the fixed folder Рстанции and play on WMP_CH.
        Dim filename As String = (Application.StartupPath & "\" & "Рстанции" & "\" & CHANNELname & ".wav")
        If File.Exists(filename) = True Then
            WMP_CH.URL = filename
            WMP_CH.Ctlcontrols.play()
        Else
            ЗаписьВотчёт.ЗаписатьВотчёт(Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00") _
                         & "            Файл " & CHANNELname & ".wav не может быть воспроизведён, т.к. его нет.")
        End If
    End Sub

    Public Sub Play_wait_ГРОМКО(ByVal Папка As String, ByVal SoundName As String)
        Dim filename As String = (Application.StartupPath & "\" & Папка & "\" & SoundName & ".wav")
        If File.Exists(filename) = True Then
            ' WaitToComplete blocks the calling thread until the clip ends, so the caller resumes
            ' only after it has played.
            My.Computer.Audio.Play(filename, AudioPlayMode.WaitToComplete)
        Else
            ЗаписьВотчёт.ЗаписатьВотчёт(Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00") _
                         & "            Файл " & SoundName & ".wav не может быть воспроизведён, т.к. его нет.")
        End If
    End Sub

    Public Sub Play_BG_тише(ByVal Папка As String, ByVal SoundName As String)
        Dim filename As String = (Application.StartupPath & "\" & Папка & "\" & SoundName & ".wav")
        If File.Exists(filename) = True Then
            ' Background clips have their own player, so PlaySoundF does not cut them off.
            WMP_1.URL = filename
            WMP_1.Ctlcontrols.play()
        Else
            ЗаписьВотчёт.ЗаписатьВотчёт(Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00") _
                         & "            Файл " & SoundName & ".wav не может быть воспроизведён, т.к. его нет.")
        End If
    End Sub


    Public Sub Pause(ByVal Раз_по_01 As Short)
        ' Pause measures time in plays of SOUNDs\01.wav, not with a timer.
        Dim filename As String = (Application.StartupPath & "\" & "SOUNDs" & "\" & "01.wav")
        If File.Exists(filename) = True Then
            Dim i As Integer
            ' Each pass blocks until 01.wav ends, so Pause(3) waits three clip lengths; a count of
            ' 0 or less skips the loop and returns at once.
            For i = 1 To Раз_по_01
                My.Computer.Audio.Play(filename, AudioPlayMode.WaitToComplete)
            Next
        Else
            ЗаписьВотчёт.ЗаписатьВотчёт(Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00") & ":" & Format(Now.Second, "00") _
                          & "            Файл 01.wav не может быть воспроизведён, т.к. его нет.")
        End If
    End Sub


End Class
