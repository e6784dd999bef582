''' <summary>
''' Wraps a Windows Media Player control: the play/pause button picks files on first use and then
''' toggles playback, other buttons step through the playlist or shift volume by 30. PPfirst and
''' PPClickTime keep the play button's state between clicks.
''' </summary>
Public Class UserControl1
    Public Sub New()
        ' 此调用是必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
    End Sub
    ''' <summary>
    ''' Stays 0 until files are chosen, so a cancelled dialog makes the next click ask again.
    ''' </summary>
    Dim PPfirst As Integer = 0
    Dim PPClickTime As Integer = 0
    Private Sub PP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PP.Click
        If PPfirst = 0 Then
            If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            AxWindowsMediaPlayer1.URL = OpenFileDialog1.FileName
            ' The first chosen file becomes the URL, and the rest are appended to its playlist.
            For Each fileName As String In OpenFileDialog1.FileNames.Skip(1)
                AxWindowsMediaPlayer1.currentPlaylist.appendItem(AxWindowsMediaPlayer1.newMedia(fileName))
            Next
            PP.Image = My.Resources.pause
            PPfirst = 1
            AxWindowsMediaPlayer1.Ctlcontrols.play()
        End If
        ' This also runs on the loading click, which plays and leaves PPClickTime at 1, so the
        ' next click pauses.
        Select Case PPClickTime
            Case 0
                PP.Image = My.Resources.pause
                PPClickTime = 1
                PPfirst = 1
                AxWindowsMediaPlayer1.Ctlcontrols.play()
            Case 1
                PP.Image = My.Resources.play
                PPClickTime = 0
                AxWindowsMediaPlayer1.Ctlcontrols.pause()
        End Select

    End Sub

    Private Sub back_btn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles back_btn.Click
        AxWindowsMediaPlayer1.Ctlcontrols.previous()
    End Sub

    Private Sub Next_btn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Next_btn.Click
        AxWindowsMediaPlayer1.Ctlcontrols.next()
    End Sub

    Private Sub LessVolume_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LessVolume.Click
        AxWindowsMediaPlayer1.settings.volume = AxWindowsMediaPlayer1.settings.volume - 30
    End Sub

    Private Sub moreVolume_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles moreVolume.Click
        AxWindowsMediaPlayer1.settings.volume = AxWindowsMediaPlayer1.settings.volume + 30
    End Sub
End Class
