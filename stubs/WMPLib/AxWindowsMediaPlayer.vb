' A stand-in for the Windows Media Player control, which needs COM and Windows: a dark surface that
' renders nothing, reads the media's duration with TagLibSharp and keeps the play position on the clock.
Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly RepaintTimer As New Timer With {.Interval = 250, .Enabled = True}
        Private FileUrl As String = ""

        Public Property OcxState As AxHost.State
        Public Property stretchToFit As Boolean
        Public ReadOnly Property currentMedia As New WMPLib.Media
        Public ReadOnly Property settings As New WMPLib.PlayerSettings
        Public ReadOnly Property Ctlcontrols As WMPLib.PlayerControls

        Public Sub New()
            BackColor = Color.Black
            Ctlcontrols = New WMPLib.PlayerControls(currentMedia)
            AddHandler RepaintTimer.Tick, AddressOf RepaintTimer_Tick
        End Sub

        ' Setting URL loads the file and, as autoStart does, plays it from the start.
        Public Property URL As String
            Get
                Return FileUrl
            End Get
            Set(ByVal value As String)
                FileUrl = value
                currentMedia.duration = ReadDuration(value)
                Ctlcontrols.stop()
                If value <> "" Then Ctlcontrols.play()
            End Set
        End Property

        ' 1 stopped, 2 paused, 3 playing.
        Public ReadOnly Property playState As Integer
            Get
                Return Ctlcontrols.State
            End Get
        End Property

        Private Shared Function ReadDuration(ByVal path As String) As Double
            Try
                Using file As TagLib.File = TagLib.File.Create(path)
                    Return file.Properties.Duration.TotalSeconds
                End Using
            Catch ex As Exception
                Return 0 ' TagLibSharp cannot read it
            End Try
        End Function

        ' A video surface repaints itself while it plays.
        Private Sub RepaintTimer_Tick(ByVal sender As Object, ByVal e As EventArgs)
            If playState = 3 Then Invalidate()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then RepaintTimer.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
