''' <summary>
''' Checks the hover reading aid on FrmTopologico by finding which stream My.Computer.Audio last
''' handed to its SoundPlayer and comparing its bytes with the expected resource. UltimaClip and
''' Contenuto are shared with TopologicoTests. The single test runs its cases in order on one form,
''' and each case starts from the clip the case before left.
''' </summary>
Public Class AudioManagerTests

    ''' <summary>The clip My.Computer.Audio last started, read from Mono's Audio.</summary>
    Friend Shared Function UltimaClip() As IO.Stream
        Dim audio = MathMagicSchool.My.MyProject.Computer.Audio
        ' m_Player is a private field read by reflection; the ?. below gives Nothing when no
        ' player is held yet.
        Dim player = CType(audio.GetType().GetField("m_Player", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(audio), Media.SoundPlayer)
        Return player?.Stream
    End Function

    Friend Shared Function Contenuto(clip As IO.Stream) As Byte()
        Dim copia As New IO.MemoryStream()
        ' The stream is rewound first, since a played stream may no longer stand at its start, so
        ' it must support seeking.
        clip.Position = 0
        clip.CopyTo(copia)
        Return copia.ToArray()
    End Function

    <Fact>
    Sub RestingOnTheQuestionPlaysTheClipOfTheMoment()
        RunUi(Sub()
                  Module1.aiutolettura = True
                  Dim f = Forms.FrmTopologico
                  f.Show()
                  Dim prima = UltimaClip()

                  ' Before VIA the trial's instructions, and only once the pointer has rested.
                  Raise(f.LblInfo, "OnMouseEnter", EventArgs.Empty)
                  ' The test expects 200 ms to be shorter than the form's hover delay, so no clip
                  ' has started yet.
                  Pump(200)
                  Assert.Same(prima, UltimaClip())
                  Assert.True(PumpUntil(Function() UltimaClip() IsNot prima, 2000))
                  Assert.Equal(Contenuto(MathMagicSchool.My.Resources.consegnaprova), Contenuto(UltimaClip()))
                  Raise(f.LblInfo, "OnMouseLeave", EventArgs.Empty)

                  ' After VIA the question of the round on screen.
                  f.BtnVia.PerformClick()
                  ' This waits past a repeat interval of up to 1100 ms from the clip started
                  ' above, so resting on the same label can start a clip again.
                  Pump(1100)
                  prima = UltimaClip()
                  Raise(f.LblInfo, "OnMouseEnter", EventArgs.Empty)
                  Assert.True(PumpUntil(Function() UltimaClip() IsNot prima, 2000))
                  Assert.Equal(Contenuto(MathMagicSchool.My.Resources.consegnascopa), Contenuto(UltimaClip()))
                  Raise(f.LblInfo, "OnMouseLeave", EventArgs.Empty)

                  ' Leaving before the delay leaves no clip to start later.
                  Pump(1100)
                  prima = UltimaClip()
                  Raise(f.LblInfo, "OnMouseEnter", EventArgs.Empty)
                  Pump(100)
                  ' Leaving clears the hovered control and stops the timer, so the 800 ms wait
                  ' passes with no clip started.
                  Raise(f.LblInfo, "OnMouseLeave", EventArgs.Empty)
                  Pump(800)
                  Assert.Same(prima, UltimaClip())

                  ' With the reading aid off nothing plays.
                  Module1.aiutolettura = False
                  ' The test expects the registered function to return Nothing now, so
                  ' HoverTimer_Tick exits before playing.
                  Raise(f.LblInfo, "OnMouseEnter", EventArgs.Empty)
                  Pump(800)
                  Assert.Same(prima, UltimaClip())
              End Sub)
    End Sub

End Class
