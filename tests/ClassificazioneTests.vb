''' <summary>
''' Plays the classification trial through: 24 correct drops, sorted by colour, then by shape from
''' the ninth point, then by size from the eighteenth. Lascia centers the object on a shelf and
''' moves the real cursor there before raising MouseUp. Private fields read through Campo tell the
''' right shelf. A wrong drop and a second drop during the shake are tried along the way.
''' </summary>
Public Class ClassificazioneTests

    ''' <summary>Drops the object where the pointer stands over the middle of the shelf.</summary>
    Private Shared Sub Lascia(f As FrmClassificazione, ripiano As Control)
        Dim centro = ripiano.PointToScreen(New Point(ripiano.Width \ 2, ripiano.Height \ 2))
        f.PicOggetto.Location = f.PicOggetto.Parent.PointToClient(centro) - New Size(f.PicOggetto.Width \ 2, f.PicOggetto.Height \ 2)
        Cursor.Position = centro
        Raise(f.PicOggetto, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    Private Shared Function Colore(immagine As Image) As Color
        ' One pixel is compared rather than the Image objects, so an icon read again from the
        ' resources matches the one the form shows even when they are not the same object.
        Return CType(immagine, Bitmap).GetPixel(1, 1)
    End Function

    <Fact>
    Sub RightShelfScoresWrongOneBouncesBackPhasesSwapAt9And18()
        RunUi(Sub()
                  Dim f = Forms.FrmClassificazione
                  f.Show()
                  ' Out to the market and back: the shelves keep their place at any DPI.
                  Dim alto = f.PicRipiano1.Top
                  f.MagicMarketToolStripMenuItem.PerformClick()
                  Forms.FrmMarket.BtnBacchetta.PerformClick()
                  Assert.Equal(alto, f.PicRipiano1.Top)
                  f.BtnVia.PerformClick()
                  Dim casa = f.PicOggetto.Location
                  Dim ripiani As Control() = {f.PanelRipianoAlto, f.PanelRipianoMedio, f.PanelRipianoBasso}
                  For punti = 0 To 23
                      Assert.True(PumpUntil(Function() f.PicOggetto.BackgroundImage IsNot Nothing))
                      Select Case punti
                          Case 0
                              Assert.Equal("CRITERIO: COLORE", f.LblInfo.Text)
                          Case 9
                              Assert.Equal("CRITERIO: FORMA", f.LblInfo.Text)
                              Assert.Equal(Colore(MathMagicSchool.My.Resources.icona_quadrato), Colore(f.PicCriterio1.Image))
                              Assert.Equal(Colore(MathMagicSchool.My.Resources.icona_triangolo), Colore(f.PicCriterio3.Image))
                          Case 18
                              Assert.StartsWith("CRITERIO: GRANDEZZA", f.LblInfo.Text)
                              Assert.Equal(Colore(MathMagicSchool.My.Resources.icona_grande), Colore(f.PicCriterio1.Image))
                              Assert.False(f.PicCriterio3.Visible)
                      End Select
                      ' Images come three to a shelf. For example, indiceimage 7 gives 7 \ 3 = 2,
                      ' the bottom shelf, and a wrong first drop then goes to (2 + 1) Mod 3 = 0,
                      ' the top shelf.
                      Dim giusto = CInt(Campo(f, "indiceimage")) \ 3
                      If punti = 0 OrElse punti = 18 Then
                          ' In the size phase the bottom shelf is always wrong.
                          Lascia(f, ripiani(If(punti = 0, (giusto + 1) Mod 3, 2)))
                          ' A wrong drop leaves the points unchanged and, within 1200 ms, returns
                          ' the object to where it stood after VIA.
                          Pump(1200)
                          Assert.Equal(punti, CInt(Campo(f, "punti")))
                          Assert.Equal(casa, f.PicOggetto.Location)
                      End If
                      Lascia(f, ripiani(giusto))
                      If punti = 1 Then
                          ' Dropped again while it shakes: the answer counts once.
                          Clicca(Cursor.Position)
                          Pump(600)
                      End If
                      Assert.Equal(punti + 1, CInt(Campo(f, "punti")))
                      ' The object's image is cleared between rounds. Waiting for that keeps the
                      ' PumpUntil at the top of the loop from seeing the old image.
                      If punti < 23 Then Assert.True(PumpUntil(Function() f.PicOggetto.BackgroundImage Is Nothing))
                  Next
                  Assert.True(PumpUntil(Function() f.LblProvaSuperata.Visible AndAlso f.BtnMarket.Visible))
                  Assert.Contains("PRIMA PROVA!", f.LblProvaSuperata.Text)
                  Assert.True(Module1.provasuperataclassificazione)
              End Sub)
    End Sub

End Class
