' Stand-in for the Windows Media Player ActiveX control (AxWMPLib, WMPLib), which does not exist on this
' platform. It plays no sound: it only keeps the state that BelvaNo sets and reads, and reports buffering
' when an address opens.
Namespace Global.WMPLib
    Public Enum WMPPlayState
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
        wmppsScanForward = 4
        wmppsScanReverse = 5
        wmppsWaiting = 7
        wmppsMediaEnded = 8
        wmppsTransitioning = 9
    End Enum
End Namespace

Namespace Global.AxWMPLib
    Public Class _WMPOCXEvents_BufferingEvent
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private _url As String
        Public Property OcxState As AxHost.State
        Public Property playState As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsStopped
        Public ReadOnly Property settings As New PlayerSettings
        Public ReadOnly Property network As New PlayerNetwork
        Public ReadOnly Property Ctlcontrols As PlayerControls
        Public Event Buffering(sender As Object, e As _WMPOCXEvents_BufferingEvent)

        Public Sub New()
            Ctlcontrols = New PlayerControls(Me)
        End Sub

        ' Setting the address opens it, buffers it and starts playing, as the control does.
        Public Property URL As String
            Get
                Return _url
            End Get
            Set(value As String)
                _url = value
                network.bufferingProgress = If(String.IsNullOrEmpty(value), 0, 100)
                playState = WMPLib.WMPPlayState.wmppsPlaying
                RaiseEvent Buffering(Me, New _WMPOCXEvents_BufferingEvent())
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PlayerSettings
        Public Property volume As Integer = 50
        Public Property mute As Boolean
    End Class

    Public Class PlayerNetwork
        Public Property bufferingProgress As Integer
    End Class

    Public Class PlayerControls
        Private ReadOnly player As AxWindowsMediaPlayer

        Public Sub New(owner As AxWindowsMediaPlayer)
            player = owner
        End Sub

        Public Sub play()
            player.playState = WMPLib.WMPPlayState.wmppsPlaying
        End Sub

        Public Sub [stop]()
            player.playState = WMPLib.WMPPlayState.wmppsStopped
        End Sub
    End Class
End Namespace
