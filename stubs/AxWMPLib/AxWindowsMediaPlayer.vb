' Stand-in for Windows Media Player's ActiveX control (AxWMPLib.AxWindowsMediaPlayer), which needs COM and wmp.dll
' and cannot run here. It keeps the player's state with only the members that MetroMusicPlayer calls, and writes a
' line to standard output where the real control would sound. No audio.
Public Class AxWindowsMediaPlayer
    Inherits System.Windows.Forms.Control
    Implements System.ComponentModel.ISupportInitialize

    Friend currentIndex As Integer

    Public Property OcxState As System.Windows.Forms.AxHost.State
    Public Property currentPlaylist As New Playlist()
    Public ReadOnly Property Ctlcontrols As New PlayerControls(Me)
    Public ReadOnly Property settings As New PlayerSettings()
    ' 1 stopped, 2 paused, 3 playing
    Public Property playState As Integer

    ' The current playlist becomes this one item.
    Public WriteOnly Property URL As String
        Set(ByVal value As String)
            currentPlaylist = New Playlist()
            currentPlaylist.appendItem(newMedia(value))
            currentIndex = 0
            playState = 1
        End Set
    End Property

    Public ReadOnly Property currentMedia As Media
        Get
            Return If(currentIndex < currentPlaylist.items.Count, currentPlaylist.items(currentIndex), Nothing)
        End Get
    End Property

    Public Function newMedia(ByVal url As String) As Media
        Return New Media With {.sourceURL = url}
    End Function

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class Media
    Public Property sourceURL As String
End Class

Public Class Playlist
    Friend ReadOnly items As New List(Of Media)

    Public Sub appendItem(ByVal item As Media)
        items.Add(item)
    End Sub
End Class

Public Class PlayerControls
    Private ReadOnly player As AxWindowsMediaPlayer

    Friend Sub New(ByVal player As AxWindowsMediaPlayer)
        Me.player = player
    End Sub

    Public Sub play()
        If player.currentMedia Is Nothing Then Return
        player.playState = 3
        Console.WriteLine("playing " & player.currentMedia.sourceURL)
    End Sub

    Public Sub pause()
        If player.playState <> 3 Then Return
        player.playState = 2
        Console.WriteLine("paused " & player.currentMedia.sourceURL)
    End Sub

    Public Sub [next]()
        MoveBy(1)
    End Sub

    Public Sub previous()
        MoveBy(-1)
    End Sub

    ' From the last item to the first and back; a player that was playing plays the new current item.
    Private Sub MoveBy(ByVal steps As Integer)
        Dim count As Integer = player.currentPlaylist.items.Count
        If count = 0 Then Return
        player.currentIndex = (player.currentIndex + steps + count) Mod count
        If player.playState = 3 Then play()
    End Sub
End Class

Public Class PlayerSettings
    Private level As Integer = 50

    ' 0 to 100
    Public Property volume As Integer
        Get
            Return level
        End Get
        Set(ByVal value As Integer)
            level = Math.Max(0, Math.Min(100, value))
            Console.WriteLine("volume " & level)
        End Set
    End Property
End Class
