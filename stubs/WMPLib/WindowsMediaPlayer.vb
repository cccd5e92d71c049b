' Stand-in for Windows Media Player's COM interop (WMPLib), which cannot be had here.
' It plays nothing: it writes one line to standard output for each play, stop and volume set,
' so that a run shows what the program asked of the player.
Public Class WindowsMediaPlayer
    Public URL As String
    Public ReadOnly settings As New PlayerSettings
    Public ReadOnly controls As New PlayerControls(Me)

    Public Class PlayerSettings
        Public WriteOnly Property volume() As Integer
            Set(ByVal value As Integer)
                Console.WriteLine("WMPLib: volume " & value)
            End Set
        End Property
    End Class

    Public Class PlayerControls
        Private ReadOnly owner As WindowsMediaPlayer
        Public Sub New(ByVal player As WindowsMediaPlayer)
            owner = player
        End Sub
        Public Sub play()
            Console.WriteLine("WMPLib: play " & owner.URL)
        End Sub
        Public Sub [stop]()
            Console.WriteLine("WMPLib: stop")
        End Sub
    End Class
End Class
