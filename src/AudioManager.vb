''' <summary>
''' The reading aid. Each form registers its texts and buttons with a function that returns the
''' clip to speak at that moment, or Nothing while the aid is off. When the pointer rests on a
''' registered control for the hover delay, the function is asked then and its clip is played
''' through My.Computer.Audio, so the forms' My.Computer.Audio.Stop() calls silence it too.
''' </summary>
Public Class AudioManager

    Private Class Registration
        Public Clip As Func(Of IO.Stream)
        Public LoopClip As Boolean
        Public StopOnLeave As Boolean
        Public LastStart As Date = Date.MinValue
    End Class

    Private ReadOnly repeatIntervalMs As Integer
    Private ReadOnly registrations As New Dictionary(Of Control, Registration)
    Private WithEvents hoverTimer As New Timer()
    ''' <summary>
    ''' The control the pointer rests on while the hover delay runs; Nothing once it has left.
    ''' </summary>
    Private hovered As Control
    Private playingControl As Control

    ''' <param name="hoverDelayMs">How long the pointer must rest on a control before its clip
    ''' starts.</param>
    ''' <param name="repeatIntervalMs">How long after a control's clip started before resting on
    ''' the same control starts it again.</param>
    Public Sub New(hoverDelayMs As Integer, repeatIntervalMs As Integer)
        hoverTimer.Interval = hoverDelayMs
        Me.repeatIntervalMs = repeatIntervalMs
    End Sub

    ''' <param name="loopClip">Play the clip in a loop until it is stopped.</param>
    ''' <param name="stopOnLeave">Stop the control's clip when the pointer leaves it.</param>
    Public Sub Register(ctrl As Control, clip As Func(Of IO.Stream), loopClip As Boolean, stopOnLeave As Boolean)
        registrations(ctrl) = New Registration With {.Clip = clip, .LoopClip = loopClip, .StopOnLeave = stopOnLeave}
        AddHandler ctrl.MouseEnter, AddressOf Control_MouseEnter
        AddHandler ctrl.MouseLeave, AddressOf Control_MouseLeave
    End Sub

    Private Sub Control_MouseEnter(sender As Object, e As EventArgs)
        hovered = CType(sender, Control)
        hoverTimer.Stop()
        hoverTimer.Start()
    End Sub

    Private Sub Control_MouseLeave(sender As Object, e As EventArgs)
        If hovered Is sender Then
            hoverTimer.Stop()
            hovered = Nothing
        End If
        If playingControl Is sender AndAlso registrations(playingControl).StopOnLeave Then
            My.Computer.Audio.Stop()
            playingControl = Nothing
        End If
    End Sub

    Private Sub HoverTimer_Tick(sender As Object, e As EventArgs) Handles hoverTimer.Tick
        hoverTimer.Stop()
        If hovered Is Nothing Then Exit Sub
        Dim reg = registrations(hovered)
        If (Date.Now - reg.LastStart).TotalMilliseconds < repeatIntervalMs Then Exit Sub
        Dim clip = reg.Clip()
        If clip Is Nothing Then Exit Sub
        My.Computer.Audio.Play(clip, If(reg.LoopClip, AudioPlayMode.BackgroundLoop, AudioPlayMode.Background))
        reg.LastStart = Date.Now
        playingControl = hovered
    End Sub

End Class
