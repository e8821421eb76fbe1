''' <summary>
''' Plays the topology trial through: ten points, two for each of five kinds of round in order, with
''' a wrong answer tried first and the reading aid checked on the rope round. Campo reads the
''' round's type and, for each type, a field holding the right button, 1 or 2. The end screen waits
''' on the media player raising its end state after play.
''' </summary>
Public Class TopologicoTests

    <Fact>
    Sub FiveRoundTypesTwoPointsEachThenTheEndScreen()
        RunUi(Sub()
                  Dim f = Forms.FrmTopologico
                  f.Show()
                  f.BtnVia.PerformClick()
                  Dim testi = {"IN ALTO|IN BASSO", "SOPRA|SOTTO", "DENTRO|FUORI", "DAVANTI|DIETRO", "APERTA|CHIUSA"}
                  Dim risposte = {"altobasso", "soprasotto", "dentrofuori", "davantidietro", "apertochiuso"}
                  For punti = 0 To 9
                      ' punti 0 and 1 give type 1, and so on up to punti 8 and 9, which give type
                      ' 5.
                      Dim tipo = punti \ 2 + 1
                      Assert.Equal(tipo, CInt(Campo(f, "tipo")))
                      Assert.Equal(testi(tipo - 1), f.BtnScelta1.Text & "|" & f.BtnScelta2.Text)
                      Dim giusta = CInt(Campo(f, risposte(tipo - 1)))
                      If tipo <= 2 Then
                          ' The object stands in the half that the right answer names.
                          Assert.Equal(giusta = 1, f.PicOggetto.Top < f.Contenitore.Height \ 2)
                      End If
                      If punti = 8 Then
                          ' The reading aid reads the question of the round: the rope.
                          Module1.aiutolettura = True
                          Dim prima = AudioManagerTests.UltimaClip()
                          Raise(f.LblInfo, "OnMouseEnter", EventArgs.Empty)
                          Assert.True(PumpUntil(Function() AudioManagerTests.UltimaClip() IsNot prima, 2000))
                          Assert.Equal(AudioManagerTests.Contenuto(MathMagicSchool.My.Resources.consegnacorda), AudioManagerTests.Contenuto(AudioManagerTests.UltimaClip()))
                          Raise(f.LblInfo, "OnMouseLeave", EventArgs.Empty)
                      End If
                      If punti = 0 Then
                          ' A wrong answer scores nothing and a new round follows.
                          If giusta = 1 Then f.BtnScelta2.PerformClick() Else f.BtnScelta1.PerformClick()
                          Assert.True(PumpUntil(Function() f.BtnScelta1.Visible))
                          Assert.Equal(0, CInt(Campo(f, "punti")))
                          ' The wrong answer brought a new round, still of type 1, so its right
                          ' button is read again.
                          giusta = CInt(Campo(f, risposte(0)))
                      End If
                      If giusta = 1 Then f.BtnScelta1.PerformClick() Else f.BtnScelta2.PerformClick()
                      Assert.Equal(punti + 1, CInt(Campo(f, "punti")))
                      ' The buttons showing again mark the next round.
                      If punti < 9 Then Assert.True(PumpUntil(Function() f.BtnScelta1.Visible))
                  Next
                  ' The reward video plays and, when it ends, the end screen shows.
                  Assert.True(PumpUntil(Function() f.LblProvaSuperata.Visible AndAlso f.BtnMarket.Visible))
                  ' The player has been hidden again by the time the end screen shows.
                  Assert.False(f.AxWindowsMediaPlayer1.Visible)
                  Assert.Contains("PRIMA PROVA!", f.LblProvaSuperata.Text)
                  Assert.True(Module1.provasuperatatopologia)
              End Sub)
    End Sub

End Class
