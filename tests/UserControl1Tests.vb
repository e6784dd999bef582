' Clicks UserControl1's picture boxes in a form, as a user does.
Public Class UserControl1Tests
    Implements IDisposable

    Private ReadOnly form As New Form()
    Private ReadOnly control As New MetroMusicPlayer.UserControl1()
    ''' <summary>
    ''' Each test instance gets its own new temporary folder for song files, and Dispose deletes it
    ''' with everything written there.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Public Sub New()
        form.Controls.Add(control)
        ' Showing the form creates the window handles before any click is sent.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(folder, True)
    End Sub

    Private Shared Sub ClickOn(ByVal box As PictureBox)
        ' OnClick is protected on Control, so reflection calls it to raise the box's Click event
        ' without a mouse.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {EventArgs.Empty})
    End Sub

    ' Clicks PP; in the dialog that opens, types these new files' names and presses Open, or Cancel when there are none.
    Private Function ClickPlayAndPick(ByVal ParamArray names As String()) As String()
        Dim paths As String() = names.Select(Function(name) Path.Combine(folder, name)).ToArray()
        For Each songPath As String In paths
            ' Empty files are enough, since the open dialog by default only needs the named files
            ' to exist.
            File.WriteAllText(songPath, "")
        Next
        ' The click below opens a modal dialog and does not return until it closes, so this timer,
        ' ticking inside the dialog's message loop on the same thread, fills it in and closes it.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' Stopping first keeps the handler from running a second time.
                                   timer.Stop()
                                   ' The dialog is taken as the most recently opened form.
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().Last()
                                   ' Several names go in the editable file-name box as quoted
                                   ' paths joined by spaces, e.g. one.mp3 and two.mp3 become
                                   ' "folder\one.mp3" "folder\two.mp3".
                                   dialog.Controls.OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = String.Join(" ", paths.Select(Function(songPath) """" & songPath & """"))
                                   dialog.Controls.OfType(Of Button)().First(Function(button) button.Text = If(paths.Length = 0, "Cancel", "Open")).PerformClick()
                               End Sub
        timer.Start()
        ' Returns only once the dialog has closed and the control has handled the choice.
        ClickOn(control.PP)
        timer.Dispose()
        Return paths
    End Function

    <Fact>
    Public Sub PlayPausePicksAndPlaysThenPausesAndPlays()
        Dim song As String = ClickPlayAndPick("song.mp3")(0)
        Dim player = control.AxWindowsMediaPlayer1
        Assert.Equal(song, player.currentMedia.sourceURL)
        ' In the player's playState, 3 means playing and 2 means paused.
        Assert.Equal(3, player.playState)
        Assert.Same(MetroMusicPlayer.My.Resources.pause, control.PP.Image)
        ClickOn(control.PP)
        Assert.Equal(2, player.playState)
        Assert.Same(MetroMusicPlayer.My.Resources.play, control.PP.Image)
        ClickOn(control.PP)
        Assert.Equal(3, player.playState)
        Assert.Same(MetroMusicPlayer.My.Resources.pause, control.PP.Image)
    End Sub

    <Fact>
    Public Sub CancellingTheDialogPlaysNothingAndTheNextClickOpensItAgain()
        ClickPlayAndPick()
        Assert.Null(control.AxWindowsMediaPlayer1.currentMedia)
        ' The player may be stopped or untouched, so only playing is ruled out.
        Assert.NotEqual(3, control.AxWindowsMediaPlayer1.playState)
        Dim song As String = ClickPlayAndPick("song.mp3")(0)
        Assert.Equal(song, control.AxWindowsMediaPlayer1.currentMedia.sourceURL)
        Assert.Equal(3, control.AxWindowsMediaPlayer1.playState)
    End Sub

    <Fact>
    Public Sub NextAndBackMoveThroughThePickedSongs()
        Dim songs As String() = ClickPlayAndPick("one.mp3", "two.mp3", "three.mp3")
        Dim player = control.AxWindowsMediaPlayer1
        ' With three songs starting at index 0, Next moves to 1, then 2, then wraps to 0.
        For Each expected As Integer In {1, 2, 0}
            ClickOn(control.Next_btn)
            Assert.Equal(songs(expected), player.currentMedia.sourceURL)
        Next
        ' From the first song, back is expected to wrap to the last, index 2.
        ClickOn(control.back_btn)
        Assert.Equal(songs(2), player.currentMedia.sourceURL)
        Assert.Equal(3, player.playState)
    End Sub

    <Fact>
    Public Sub VolumeButtonsMoveItBy30()
        Dim settings = control.AxWindowsMediaPlayer1.settings
        ' The player's volume starts at 50, so moving 30 either way stays inside its 0 to 100
        ' clamp.
        Dim before As Integer = settings.volume
        ClickOn(control.moreVolume)
        Assert.Equal(before + 30, settings.volume)
        ClickOn(control.LessVolume)
        ClickOn(control.LessVolume)
        ' Two decreases from before + 30 end at before - 30, e.g. 50, 80, 50, 20.
        Assert.Equal(before - 30, settings.volume)
    End Sub
End Class
