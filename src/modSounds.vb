' Plays game sounds: files through NAudio, one at a time unless told to overlap, and embedded
' resources through a separate SoundPlayer. PlayAudio and PlayList each build a new WaveOutEvent
' and keep it in the shared outputDevice. PlayAudioLoop and PlayAudio read outputDevice to skip or
' wait while something plays, and StopAudio stops it. Each device carries OnPlaybackStopped plus a
' lambda, so once playback ends the device and its file readers are disposed.
Imports System.IO
Imports System.Media
Imports NAudio.Wave
Imports NAudio.Wave.SampleProviders

Module modSounds

    Private outputDevice As WaveOutEvent

    ' Create an instance of the SoundPlayer class
    Private soundPlayer As New SoundPlayer()

    Friend Sub PlayAudioLoop(filename As String, LoopCount As Integer, Optional PlayOver As Boolean = False)

        ' Unless PlayOver is set, the whole loop is abandoned when a sound is already playing.
        If IsNothing(outputDevice) = False And PlayOver = False Then

            If outputDevice.PlaybackState = PlaybackState.Playing Then Exit Sub

        End If

        ' Each pass waits for the previous sound to stop, pumping window messages meanwhile.
        ' PlayAudio returns once playback starts and would skip the next pass while the device
        ' still plays. A LoopCount of zero or less plays nothing.
        For loop1 As Integer = 1 To LoopCount

            If IsNothing(outputDevice) = False Then
                If outputDevice.PlaybackState = PlaybackState.Playing Then
                    Do While outputDevice.PlaybackState <> PlaybackState.Stopped

                        Application.DoEvents()

                    Loop
                End If
            End If

            PlayAudio(filename, False)

        Next

    End Sub

    Friend Sub PlayAudioFromResources(audioResource As UnmanagedMemoryStream)

        ' Load a sound from the resource
        soundPlayer.Stream = audioResource

        ' Load and optionally play the sound (e.g., PlaySync() or Play())
        soundPlayer.Play()


    End Sub

    Friend Sub StopAudio()

        If IsNothing(outputDevice) = True Then Exit Sub

        ' Only the latest device is stopped; a device replaced by a PlayOver call is no longer
        ' referenced here and plays on until it ends.
        outputDevice?.Stop()

        RemoveHandler outputDevice.PlaybackStopped, AddressOf OnPlaybackStopped
    End Sub

    ''' <summary>
    ''' Disposes the device that stopped, which a newer sound may already have replaced.
    ''' </summary>
    Private Sub OnPlaybackStopped(sender As Object, e As EventArgs)
        Dim device As WaveOutEvent = sender

        device.Dispose()

        RemoveHandler device.PlaybackStopped, AddressOf OnPlaybackStopped
    End Sub

    Friend Async Function PlayList(first As String, second As String, third As String) As Task

        Dim audioFile1 As AudioFileReader
        Dim audioFile2 As AudioFileReader
        Dim concatenated As ConcatenatingSampleProvider
        Dim audioFile3 As AudioFileReader

        ' At least two names are needed. An empty first returns before anything is opened, and an
        ' empty second disposes the first reader and returns. The third is optional.
        If first <> "" Then
            audioFile1 = New AudioFileReader(first)
        Else
            Exit Function
        End If

        If second <> "" Then
            audioFile2 = New AudioFileReader(second)

            concatenated = CType(audioFile1.FollowedBy(audioFile2), ConcatenatingSampleProvider)

        Else
            audioFile1.Dispose()
            Exit Function
        End If

        If third <> "" Then
            audioFile3 = New AudioFileReader(third)

            ' Rebuilds the chain from the first reader so the three play in order, discarding the
            ' two-part provider built above.
            concatenated = CType(audioFile1.FollowedBy(audioFile2).FollowedBy(audioFile3), ConcatenatingSampleProvider)

        End If

        outputDevice = New WaveOutEvent()

        ' Once the list has played, the device and its readers are released.
        AddHandler outputDevice.PlaybackStopped, AddressOf OnPlaybackStopped
        AddHandler outputDevice.PlaybackStopped, Sub()
                                                     audioFile1.Dispose()
                                                     audioFile2.Dispose()
                                                     audioFile3?.Dispose()
                                                 End Sub

        outputDevice.Init(concatenated)
        outputDevice.Play()

    End Function

    Friend Async Sub PlayAudio(filename As String, Optional PlayOver As Boolean = False)

        If My.Settings.soundEnabled = False Then Exit Sub

        ' Mono's File.Exists does not read "\" as a separator (not even with MONO_IOMAP=all).
        filename = filename.Replace("\"c, IO.Path.DirectorySeparatorChar)
        If IO.File.Exists(filename) = False Then Exit Sub

        If IsNothing(outputDevice) = False And PlayOver = False Then

            If outputDevice.PlaybackState = PlaybackState.Playing Then Exit Sub

        End If

        Dim audioFile As AudioFileReader = Nothing

        ' With PlayOver the earlier device is overwritten while still playing; its own handlers
        ' still dispose it when it ends.
        outputDevice = New WaveOutEvent()

        ' Once the sound has played, the device and its reader are released.
        AddHandler outputDevice.PlaybackStopped, AddressOf OnPlaybackStopped
        ' The lambda captures the variable rather than its current Nothing value, so it disposes
        ' the reader created below.
        AddHandler outputDevice.PlaybackStopped, Sub() audioFile.Dispose()

        If audioFile Is Nothing Then
            audioFile = New AudioFileReader(filename)
            outputDevice.Init(audioFile)
        End If

        outputDevice.Play()

    End Sub
End Module
