' Stand-in for the Windows Media Player ActiveX control (AxWMPLib), which this machine lacks.
' It plays nothing: play() reports "playing" (3) and, a short time later on the UI thread,
' "media ended" (8), so the forms' own PlayStateChange handlers build their end screens.

Public Class _WMPOCXEvents_PlayStateChangeEvent
    Public newState As Integer

    Public Sub New(newState As Integer)
        Me.newState = newState
    End Sub
End Class

Public Delegate Sub _WMPOCXEvents_PlayStateChangeEventHandler(sender As Object, e As _WMPOCXEvents_PlayStateChangeEvent)

Public Class AxWindowsMediaPlayer
    Inherits Control
    Implements ISupportInitialize

    Public Event PlayStateChange As _WMPOCXEvents_PlayStateChangeEventHandler

    Private WithEvents mediaEndTimer As New Timer With {.Interval = 200}

    Public Property OcxState As AxHost.State
    Public Property uiMode As String = "full"
    Public Property URL As String = ""
    Public Property stretchToFit As Boolean
    Public ReadOnly Property settings As New PlayerSettings
    Public ReadOnly Property Ctlcontrols As PlayerControls

    Public Sub New()
        Ctlcontrols = New PlayerControls(Me)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

    Public Sub close()
        mediaEndTimer.Stop()
    End Sub

    Private Sub ChangeState(state As Integer)
        RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(state))
    End Sub

    Private Sub MediaEndTimer_Tick(sender As Object, e As EventArgs) Handles mediaEndTimer.Tick
        mediaEndTimer.Stop()
        ChangeState(8)
    End Sub

    Public Class PlayerSettings
        Public Property volume As Integer = 50
        Public Property mute As Boolean
    End Class

    Public Class PlayerControls
        Private ReadOnly player As AxWindowsMediaPlayer

        Friend Sub New(player As AxWindowsMediaPlayer)
            Me.player = player
        End Sub

        Public Sub play()
            player.ChangeState(3)
            player.mediaEndTimer.Start()
        End Sub

        ''' <summary>
        ''' This only cancels the pending state 8 and raises no PlayStateChange, whereas the real
        ''' control reports its stopped state to the handlers.
        ''' </summary>
        Public Sub [stop]()
            player.mediaEndTimer.Stop()
        End Sub
    End Class
End Class
