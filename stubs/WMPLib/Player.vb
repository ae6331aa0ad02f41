' A stand-in for the Windows Media Player control's media, controls and settings (see AxWindowsMediaPlayer.vb).
Namespace WMPLib
    Public Class Media
        Public Property duration As Double ' seconds
    End Class

    Public Class PlayerSettings
        Public Property volume As Integer
        Public Property balance As Integer
    End Class

    ' While playing, the position follows the clock from where play started; at the duration the media has
    ' ended and stops.
    Public Class PlayerControls
        Private ReadOnly Loaded As Media
        Private StartPosition As Double
        Private StartedAt As Date
        Private CurrentState As Integer = 1

        Friend Sub New(ByVal media As Media)
            Loaded = media
        End Sub

        Friend ReadOnly Property State As Integer
            Get
                Position()
                Return CurrentState
            End Get
        End Property

        Private Function Position() As Double
            If CurrentState = 3 Then
                Dim playing As Double = StartPosition + (Date.Now - StartedAt).TotalSeconds
                If playing < Loaded.duration Then Return playing
                ' Reaching the duration sends this stub straight to stopped, state 1 at position
                ' 0, whereas the Windows Media Player control first reports media ended, playState
                ' 8.
                [stop]()
            End If
            Return StartPosition
        End Function

        Public Property currentPosition As Double
            Get
                Return Position()
            End Get
            Set(ByVal value As Double)
                StartPosition = value
                StartedAt = Date.Now
            End Set
        End Property

        Public ReadOnly Property currentPositionString As String
            Get
                Dim seconds As Integer = CInt(Math.Floor(Position()))
                Return (seconds \ 60).ToString("00") & ":" & (seconds Mod 60).ToString("00")
            End Get
        End Property

        Public Sub play()
            If CurrentState <> 3 Then
                StartedAt = Date.Now
                CurrentState = 3
            End If
        End Sub

        Public Sub pause()
            StartPosition = Position()
            If CurrentState = 3 Then CurrentState = 2
        End Sub

        Public Sub [stop]()
            CurrentState = 1
            StartPosition = 0
        End Sub
    End Class
End Namespace
