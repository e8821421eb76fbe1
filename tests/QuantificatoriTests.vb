''' <summary>
''' Plays the quantifier trial through: five rounds about hats of a colour, answered TUTTI, ALCUNI
''' or NESSUNO, then five about stones, answered TANTE, POCHE or UNA. Private fields read through
''' Campo give the hats, their colour images and sottotipo, the number of the right button from 1 to
''' 3. Before the rounds, the test waits for a hat pixel to reach the screen, and the first round is
''' answered wrong once.
''' </summary>
Public Class QuantificatoriTests

    <Fact>
    Sub HatsThenStonesRightButtonScoresTenPointsPass()
        RunUi(Sub()
                  Dim f = Forms.FrmQuantificatori
                  f.Show()
                  f.BtnVia.PerformClick()
                  Dim bottoni = {f.BtnScelta1, f.BtnScelta2, f.BtnScelta3}
                  Dim cappelli = CType(Campo(f, "cappelli"), PictureBox()).Take(8)
                  Dim colori = CType(Campo(f, "cappellocolorato"), Image())
                  ' The hats are drawn, not only placed: Mono draws nothing of an RGB picture shown at its own size.
                  Dim cappello = cappelli.First(Function(c) c.Visible)
                  Dim tinta = CType(cappello.BackgroundImage, Bitmap).GetPixel(52, 62)
                  Using schermo As New Bitmap(1, 1), g = Graphics.FromImage(schermo)
                      Assert.True(PumpUntil(Function()
                                                g.CopyFromScreen(cappello.PointToScreen(New Point(52, 62)), Point.Empty, New Size(1, 1))
                                                Return schermo.GetPixel(0, 0) = tinta
                                            End Function, 5000))
                  End Using
                  For punti = 0 To 9
                      Dim sottotipo = CInt(Campo(f, "sottotipo"))
                      If punti = 0 Then
                          ' sottotipo Mod 3 is always a wrong index: 1 gives 1, 2 gives 2 and 3
                          ' gives 0, while the right one is sottotipo - 1.
                          bottoni(sottotipo Mod 3).PerformClick()
                          Assert.True(PumpUntil(Function() f.BtnScelta1.Enabled))
                          Assert.Equal(0, CInt(Campo(f, "punti")))
                          sottotipo = CInt(Campo(f, "sottotipo"))
                      End If
                      If punti < 5 Then
                          Assert.Equal("TUTTI|ALCUNI|NESSUNO", String.Join("|", bottoni.Select(Function(b) b.Text)))
                          ' The answer counts the hats of the colour the question names.
                          Dim colore = Array.IndexOf({"ROSSI", "BLU", "VERDI"}, f.LblInfo3.Text.Split(" "c)(3))
                          Dim n = cappelli.Count(Function(c) c.Visible AndAlso c.BackgroundImage Is colori(colore))
                          ' For example, three matching hats of eight give ALCUNI, 2; all eight
                          ' give TUTTI, 1; none gives NESSUNO, 3.
                          Assert.Equal(sottotipo, If(n = 8, 1, If(n = 0, 3, 2)))
                      Else
                          Assert.Equal("TANTE|POCHE|UNA", String.Join("|", bottoni.Select(Function(b) b.Text)))
                          Dim pietre = f.PanelPietre.Controls.Count
                          ' Fifteen or more stones are TANTE, two to fourteen are POCHE, and one
                          ' is UNA.
                          Assert.Equal(sottotipo, If(pietre >= 15, 1, If(pietre > 1, 2, 3)))
                          Assert.InRange(pietre, 1, 20)
                      End If
                      bottoni(sottotipo - 1).PerformClick()
                      Assert.Equal(punti + 1, CInt(Campo(f, "punti")))
                      If punti < 9 Then Assert.True(PumpUntil(Function() f.BtnScelta1.Enabled))
                  Next
                  Assert.True(PumpUntil(Function() f.LblProvaSuperata.Visible AndAlso f.BtnMarket.Visible))
                  Assert.Contains("PRIMA PROVA!", f.LblProvaSuperata.Text)
                  Assert.True(Module1.provasuperataquantificatori)
              End Sub)
    End Sub

End Class
