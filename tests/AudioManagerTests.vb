Public Class AudioManagerTests

    Private Shared Function Contenuto(clip As IO.Stream) As Byte()
        If clip Is Nothing Then Return Nothing
        Dim copia As New IO.MemoryStream()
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
                  Dim am = Campo(f, "AM")
                  Dim suonata = Function() Contenuto(CType(Campo(am, "playingClip"), IO.Stream))

                  ' Before VIA the trial's instructions, and only once the pointer has rested.
                  Raise(f.LblInfo, "OnMouseEnter", EventArgs.Empty)
                  Pump(200)
                  Assert.Null(suonata())
                  Assert.True(PumpUntil(Function() suonata() IsNot Nothing, 2000))
                  Assert.Equal(Contenuto(MathMagicSchool.My.Resources.consegnaprova), suonata())
                  Raise(f.LblInfo, "OnMouseLeave", EventArgs.Empty)
                  Assert.Null(suonata())

                  ' After VIA the question of the round on screen.
                  f.BtnVia.PerformClick()
                  Pump(1100)
                  Raise(f.LblInfo, "OnMouseEnter", EventArgs.Empty)
                  Assert.True(PumpUntil(Function() suonata() IsNot Nothing, 2000))
                  Assert.Equal(Contenuto(MathMagicSchool.My.Resources.consegnascopa), suonata())
                  Raise(f.LblInfo, "OnMouseLeave", EventArgs.Empty)

                  ' Leaving before the delay leaves no clip to start later.
                  Pump(1100)
                  Raise(f.LblInfo, "OnMouseEnter", EventArgs.Empty)
                  Pump(100)
                  Raise(f.LblInfo, "OnMouseLeave", EventArgs.Empty)
                  Pump(800)
                  Assert.Null(suonata())

                  ' With the reading aid off nothing plays.
                  Module1.aiutolettura = False
                  Raise(f.LblInfo, "OnMouseEnter", EventArgs.Empty)
                  Pump(800)
                  Assert.Null(suonata())
              End Sub)
    End Sub

End Class
