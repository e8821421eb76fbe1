''' <summary>
''' Plays the comparison trial: six rounds of choosing the pen with more or fewer animals, then
''' rounds that add one animal per wizard, ten points in all. The loop reads the points from the
''' form after each round, so a round first answered wrong is played again before punti moves. A
''' second test shrinks a pen to check that the right answer follows the animals actually placed.
''' </summary>
Public Class ConfrontoTests

    Private Shared Function Visibili(pannello As Control) As Integer
        Return pannello.Controls.Cast(Of Control)().Count(Function(c) c.Visible)
    End Function

    <Fact>
    Sub PensThenOneAnimalPerWizardTenPointsPass()
        RunUi(Sub()
                  Dim f = Forms.FrmConfronto
                  f.Show()
                  f.BtnVia.PerformClick()
                  Dim punti = 0
                  Dim provatoRecinto = False, provatoMaghetti = False
                  Do While punti < 10
                      If punti < 6 Then
                          ' The door of the pen with more, or fewer, animals as drawn.
                          Dim piu = f.LblInfo.Text.Contains("PIÙ")
                          ' Control counts stand for the animals. With 5 against 3 and a question
                          ' asking for fewer, primo is True and piu is False, so BtnScelta2 is
                          ' right.
                          Dim primo = f.PanelRecinto1.Controls.Count > f.PanelRecinto2.Controls.Count
                          Dim giusto = If(primo = piu, f.BtnScelta1, f.BtnScelta2)
                          Dim sbagliato = If(primo = piu, f.BtnScelta2, f.BtnScelta1)
                          If provatoRecinto Then giusto.PerformClick() Else sbagliato.PerformClick()
                          ' A second click while the result shows counts nothing.
                          giusto.PerformClick()
                      Else
                          Dim maghetti = Visibili(f.PanelMaghetti)
                          ' Add then remove: back to none, and removing at none does nothing.
                          f.BtnAnimale.PerformClick()
                          f.BtnCancella.PerformClick()
                          f.BtnCancella.PerformClick()
                          Assert.Equal(0, Visibili(f.PanelAnimali))
                          ' The first wizard round adds one animal too few to provoke the wrong
                          ' count; later rounds add exactly one per visible wizard.
                          For i = 1 To If(provatoMaghetti, maghetti, maghetti - 1)
                              f.BtnAnimale.PerformClick()
                          Next
                          f.BtnOk.PerformClick()
                          If Not provatoMaghetti Then
                              ' A wrong count keeps the round and its animals.
                              provatoMaghetti = True
                              Assert.True(PumpUntil(Function() f.BtnOk.Enabled))
                              Assert.Equal("CORREGGI L'ERRORE", f.LblInfo.Text)
                              Assert.Equal(maghetti, Visibili(f.PanelMaghetti))
                              f.BtnAnimale.PerformClick()
                              f.BtnOk.PerformClick()
                          End If
                      End If
                      ' A pen round scores only once provatoRecinto is set, because the first pen
                      ' round was answered wrong; wizard rounds always end on a right count.
                      Dim atteso = If(punti >= 6 OrElse provatoRecinto, punti + 1, punti)
                      provatoRecinto = True
                      punti = CInt(Campo(f, "punti"))
                      Assert.Equal(atteso, punti)
                      ' The test waits for the result picture to hide before reading the next
                      ' round's pens.
                      If punti < 10 Then Assert.True(PumpUntil(Function() Not f.PicEsito.Visible))
                  Loop
                  Assert.True(PumpUntil(Function() f.LblProvaSuperata.Visible AndAlso f.BtnMarket.Visible))
                  Assert.Contains("PRIMA PROVA!", f.LblProvaSuperata.Text)
                  Assert.True(Module1.provasuperatacorrispondenza)
              End Sub)
    End Sub

    <Fact>
    Sub PenWithNoRoomForItsAnimalsIsJudgedByWhatItShows()
        RunUi(Sub()
                  Dim f = Forms.FrmConfronto
                  f.Show()
                  f.BtnVia.PerformClick()
                  For giro = 1 To 8
                      ' Room for one animal only: the copies that do not fit are dropped.
                      f.PanelRecinto1.Size = f.PicAnimale1.Size + New Size(1, 1)
                      f.NuovoOggetto()
                      Assert.Equal(1, f.PanelRecinto1.Controls.Count)
                      Assert.True(f.PanelRecinto2.Controls.Count > 1)
                      Dim piu = f.LblInfo.Text.Contains("PIÙ")
                      ' Pen 1 shows one animal and pen 2 shows more, so pen 2 is right for a PIÙ
                      ' question and pen 1 otherwise, whatever counts were drawn.
                      Assert.Equal(If(piu, 2, 1), CInt(Campo(f, "recintogiusto")))
                  Next
              End Sub)
    End Sub

End Class
