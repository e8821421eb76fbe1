''' <summary>
''' Runs a quantifier quiz on a Windows form: each round either shows eight coloured hats and asks
''' how many are of one colour (all, some or none), or scatters copies of one stone picture and asks
''' how many stones there are (many, few or one). BtnVia_Click builds the hat PictureBoxes once and
''' calls NuovoOggetto, which picks the round type from the score and a subtype that is also the
''' number of the correct answer button. The three answer handlers compare that subtype, and
''' RispostaEsatta or RispostaSbagliata shows the outcome, waits and starts the next round. At 10
''' points Provasuperata plays a reward video and leaves only the market button, while
''' RegistraControlli wires reading-aid audio that reads the same round state.
''' </summary>
Public Class FrmQuantificatori
    ''' <summary>
    ''' Shared audio helper; RegistraControlli gives it one audio provider per control.
    ''' </summary>
    Private AM As New AudioManager(500, 1000)
    ''' <summary>
    ''' Count of correct answers; it never goes down on a wrong answer. It picks the round type
    ''' (below 5 gives hats) and reaching exactly 10 ends the test.
    ''' </summary>
    Private punti As Integer = 0
    ''' <summary>
    ''' Not chosen by the player: NuovoOggetto sets it from punti at the start of every round.
    ''' </summary>
    Private tipo As Integer 'Tipi di prova: 1= quanti cappelli di un dato colore ?/ 2= Quante pietre ci sono?
    Private sorteggio As New Random
    ''' <summary>
    ''' Stays False until Via is pressed, so until then the reading aid on LblInfo3 returns the
    ''' general instructions instead of a question.
    ''' </summary>
    Private giocoiniziato As Boolean = False
    Private Pietre As PictureBox() 'Contiene le immagini casuali delle pietre
    Private numeropietre As Integer
    ''' <summary>
    ''' Drawn as 1 to 3 each round, and it doubles as the answer key: the correct button is
    ''' BtnScelta1, 2 or 3 with the same number.
    ''' </summary>
    Private sottotipo As Integer


    'Variabili tipo 1
    Private cappelli(8) As PictureBox
    Private cappellocolorato(2) As Image
    ''' <summary>
    ''' Only slots 0 to 5 are used, one per stone image in ImageList1, marking the images already
    ''' shown in the current cycle.
    ''' </summary>
    Private imgvista(6) As Boolean
    Private indicepietra As Integer
    ''' <summary>
    ''' Last hat index painted in the first colour, drawn from 1 to 5, so the first colour covers 2
    ''' to 6 hats.
    ''' </summary>
    Private indicecappello As Integer
    Private colorescelto1 As Integer
    Private colorescelto2 As Integer
    Private colorescelto3 As Integer
    Private colore(3) As String
    Private leftpanel, toppanel As Integer

    ''' <summary>
    ''' Subtype of the previous round, shared by hat and stone rounds, so even the first stone round
    ''' cannot repeat the last hat subtype. It starts at 0, so the very first draw is always
    ''' accepted.
    ''' </summary>
    Private ultimouscito As Integer = 0

    ' Coordinate dei centri dei cappelli
    Dim Centri As New List(Of Point) From {
        New Point(150, 184), New Point(298, 184), New Point(444, 184), New Point(593, 184),
        New Point(150, 345), New Point(298, 345), New Point(444, 345), New Point(593, 345)}


    ''' <summary>
    ''' Each provider returns Nothing while the reading aid is off, and otherwise returns the audio
    ''' resource that matches what the control shows at that moment. The providers read the current
    ''' fields on each call, so they follow the round without being registered again.
    ''' </summary>
    Public Sub RegistraControlli()
        AM.Register(LblInfo3, Function()
                                  If Not aiutolettura Then Return Nothing
                                  If Not giocoiniziato Then Return My.Resources.consegna_prova_cappello
                                  Select Case tipo
                                      Case 1
                                          Select Case sottotipo
                                              Case 1
                                                  If colorescelto1 = 0 Then Return My.Resources.quanti_rossi
                                                  If colorescelto1 = 1 Then Return My.Resources.quanti_blu
                                                  If colorescelto1 = 2 Then Return My.Resources.quanti_verdi
                                              Case 2
                                                  ' Same rule NuovoOggetto uses for the question text:
                                                  ' with the split at index 4 or more, the second
                                                  ' colour is the one asked about.
                                                  If indicecappello < 4 Then
                                                      If colorescelto1 = 0 Then Return My.Resources.quanti_rossi
                                                      If colorescelto1 = 1 Then Return My.Resources.quanti_blu
                                                      If colorescelto1 = 2 Then Return My.Resources.quanti_verdi
                                                  Else
                                                      If colorescelto2 = 0 Then Return My.Resources.quanti_rossi
                                                      If colorescelto2 = 1 Then Return My.Resources.quanti_blu
                                                      If colorescelto2 = 2 Then Return My.Resources.quanti_verdi
                                                  End If
                                              ' In subtype 3 the asked colour is the one that was
                                              ' never painted, so the spoken question matches the
                                              ' text on screen.
                                              Case 3
                                                  If colorescelto3 = 0 Then Return My.Resources.quanti_rossi
                                                  If colorescelto3 = 1 Then Return My.Resources.quanti_blu
                                                  If colorescelto3 = 2 Then Return My.Resources.quanti_verdi
                                          End Select
                                      Case 2
                                          Return My.Resources.quante_pietre
                                  End Select
                                  Return Nothing
                              End Function, False, True)
        AM.Register(LblProvaSuperata,
                Function()
                    If Not aiutolettura Then Return Nothing
                    ' provesuperate counts completed tests across forms, and the clip chosen here
                    ' matches the message set in Provasuperata.
                    Select Case provesuperate
                        Case 1 : Return My.Resources.provasuperata1
                        Case 2 : Return My.Resources.provasuperata2
                        Case 3 : Return My.Resources.provasuperata3
                        Case 4 : Return My.Resources.provasuperata4
                    End Select
                    Return Nothing
                End Function, False, True)
        AM.Register(BtnScelta1,
            Function()
                If Not aiutolettura Then Return Nothing
                ' Button captions change with the round type, so the spoken word is picked by tipo
                ' in the same way NuovoOggetto sets the text.
                Select Case tipo
                    Case 1 : Return My.Resources.tutti
                    Case 2 : Return My.Resources.tante
                End Select
                Return Nothing
            End Function, False, True)

        AM.Register(BtnScelta2,
            Function()
                If Not aiutolettura Then Return Nothing
                Select Case tipo
                    Case 1 : Return My.Resources.alcuni
                    Case 2 : Return My.Resources.poche
                End Select
                Return Nothing
            End Function, False, True)

        AM.Register(BtnScelta3, Function()
                                    If Not aiutolettura Then Return Nothing
                                    Select Case tipo
                                        Case 1 : Return My.Resources.nessuno
                                        Case 2 : Return My.Resources.una
                                    End Select
                                    Return Nothing
                                End Function, False, True)

        AM.Register(BtnVia, Function()
                                    If Not aiutolettura Then Return Nothing
                                    Return My.Resources.btnvia
                                End Function, False, True)

        AM.Register(BtnMarket, Function()
                                    If Not aiutolettura Then Return Nothing
                                    Return My.Resources.btnmagicmarket
                                End Function, False, True)
    End Sub

    'Centra MediaPlayer al ridimensionamento
    Private Sub CentraMediaPlayer()
        ' Integer division keeps the centred position whole; this runs on load and on every resize
        ' so the video stays centred.
        Me.AxWindowsMediaPlayer1.Left = (Me.ClientSize.Width - Me.AxWindowsMediaPlayer1.Width) \ 2
        Me.AxWindowsMediaPlayer1.Top = (Me.ClientSize.Height - Me.AxWindowsMediaPlayer1.Height) \ 2
    End Sub

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            ' WS_EX_COMPOSITED makes Windows paint the form and all its children together,
            ' double-buffered, which cuts flicker when many PictureBoxes are shown, hidden or
            ' moved at once.
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H2000000 ' WS_EX_COMPOSITED
            Return cp
        End Get
    End Property


    Private Sub FrmQuantificatori_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        CentraMediaPlayer()
    End Sub

    Private Sub FrmQuantificatori_load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Panel1.Visible = False
        Me.Panel2.Visible = False
        Me.Contenitore.Visible = False
        Me.TableLayoutPanel2.Visible = False

        CentraMediaPlayer()

        ' The menu caption names the action the click will perform, so it shows the opposite of
        ' the current suoni state.
        If Not suoni Then
            Me.DisattivaSuoniToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            Me.DisattivaSuoniToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If

        Me.LblInfo3.Text = "PER CONQUISTARE IL CAPPELLO MAGICO SERVONO 10 PUNTI." & vbNewLine & " PREMI VIA PER INIZIARE."


        ' Marks all six stone images as not yet seen, so the first stone rounds can draw any of
        ' them.
        For i As Integer = 0 To 5
            imgvista(i) = False
        Next
        ' Registration happens once per load, after the controls exist.
        RegistraControlli()
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        ' Restores the window state, size and position saved by LayoutManager.Salva before the
        ' form was last hidden, so moving between forms keeps the same layout.
        If Me.Visible Then
            Me.WindowState = LayoutManager.LastState
            If LayoutManager.LastState = FormWindowState.Normal Then
                Me.Size = LayoutManager.LastSize
                If LayoutManager.HasLocation Then
                    Me.StartPosition = FormStartPosition.Manual
                    Me.Location = LayoutManager.LastLocation
                End If
            End If
        End If
    End Sub
    Private Sub FrmQuantificatori_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Runs after the first VisibleChanged and re-centres the form on screen when it is first
        ' shown.
        Me.CenterToScreen()
    End Sub
    ''' <summary>
    ''' PlaySync blocks the UI thread until the sound ends, so the outcome picture only appears
    ''' afterwards. Any playback error is ignored, so a missing or bad sound never stops the game.
    ''' </summary>
    Private Sub PlaySoundFromResources(resStream As System.IO.UnmanagedMemoryStream)
        Try
            Using player As New System.Media.SoundPlayer(resStream)
                player.PlaySync()
            End Using
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PlayVictorySound()
        PlaySoundFromResources(My.Resources.suono_ok)

    End Sub
    Private Sub PlayFailureSound()
        PlaySoundFromResources(My.Resources.suono_ko)

    End Sub
    ''' <summary>
    ''' Switches from the start screen to the game. The Via button is hidden afterwards, so the hat
    ''' boxes are created only once per form.
    ''' </summary>
    Private Sub BtnVia_Click(sender As Object, e As EventArgs) Handles BtnVia.Click
        Me.Panel1.Visible = True
        Me.Panel2.Visible = True
        LblPunti.Text = String.Format("Punti: {0}", punti)
        Me.Contenitore.Visible = True
        Me.PicEsito.Visible = False
        Me.TableLayoutPanel2.Visible = True
        BackgroundImage = My.Resources.bgweave
        BackgroundImageLayout = ImageLayout.Tile

        Me.BtnVia.Visible = False
        giocoiniziato = True

        ' The container's background image must already be set here; both ratios map image pixels
        ' to container pixels.
        Dim scaleX As Double = Contenitore.Width / Contenitore.BackgroundImage.Width
        Dim scaleY As Double = Contenitore.Height / Contenitore.BackgroundImage.Height

        '  Crea 8 PictureBox
        For i As Integer = 0 To Centri.Count - 1
            Dim capp As New PictureBox
            With capp
                .Name = "PicCappello" & i.ToString
                .Size = New Size(105, 125) ' Dimensione da adattare
                .BackgroundImageLayout = ImageLayout.Zoom
                .BorderStyle = BorderStyle.None
                .BackColor = Color.Transparent
                .Parent = Contenitore

                ' Centre scaled, then half the box size subtracted. With scaleX 0.8 and centre X
                ' 150: 150*0.8 - 52.5 = 67.5, which CInt rounds to 68.
                .Location = New Point(
                    CInt(Centri(i).X * scaleX - (.Size.Width / 2)),
                    CInt(Centri(i).Y * scaleY - (.Size.Height / 2)))
                cappelli(i) = capp
            End With
        Next


        colore(0) = "ROSSI"
        colore(1) = "BLU"
        colore(2) = "VERDI"


        cappellocolorato(0) = My.Resources.cappellorosso
        cappellocolorato(1) = My.Resources.cappelloblu
        cappellocolorato(2) = My.Resources.cappelloverde

        ' Colour names and hat images must be filled before this first round, because NuovoOggetto
        ' indexes both by the drawn colour.
        NuovoOggetto()

    End Sub
    ''' <summary>
    ''' Prepares one round: it chooses the type from the score, draws a subtype different from the
    ''' previous one, then fills the screen and the question to match. It ends by enabling the three
    ''' answer buttons that the click handlers disabled.
    ''' </summary>
    Public Sub NuovoOggetto()
        Me.PicEsito.Visible = False
        ' The first five points come from hat rounds; with punti 5 to 9 every round asks about
        ' stones.
        If punti < 5 Then
            tipo = 1
        Else
            tipo = 2
        End If
        Select Case tipo
            Case 1 'Tipo 1= QUANTI CAPPELLI SONO..

                Contenitore.Visible = True
                PanelPietre.Visible = False
                Me.picpietra.Visible = False
                Contenitore.BackgroundImage = My.Resources.pergamena
                Me.BtnScelta1.Text = "TUTTI"
                Me.BtnScelta2.Text = "ALCUNI"
                Me.BtnScelta3.Text = "NESSUNO"

                ' Next(1, 4) gives 1, 2 or 3, and the loop repeats until the draw differs from the
                ' last subtype, so with three values it ends quickly.
                Do       'Scrigliamento di sottotipo per non ripetere 2 volte di fila lo stesso
                    sottotipo = sorteggio.Next(1, 4) 'Sorteggio sottotipo
                Loop Until sottotipo <> ultimouscito
                ultimouscito = sottotipo

                Select Case sottotipo

                    Case 1 'CÈ UN SOLO COLORE PER TUTTI GLI 8 CAPPELLI
                        '(sin dall'inizio impostato colorescelto1 (i rossi sono 0, i blu 1, i verdi 2)
                        colorescelto1 = sorteggio.Next(0, 3) 'Sorteggio del colore principale da usare

                        ' All eight hats share one colour, so the correct answer is "TUTTI"
                        ' (button 1).
                        For i As Integer = 0 To 7
                            Me.cappelli(i).BackgroundImage = cappellocolorato(colorescelto1)
                            Me.cappelli(i).Visible = True
                            cappelli(i).BringToFront()
                        Next

                        Me.LblInfo3.Text = String.Format("QUANTI CAPPELLI SONO {0} ?", colore(colorescelto1))

                    Case 2 'GLI 8 CAPPELLI SONO DIVISI TRA 2 COLORI
                        '(sorteggio di 2 colori + 1 indicecappello)
                        colorescelto1 = sorteggio.Next(0, 3) 'Colore principale
                        ' Next(1, 6) gives 1 to 5, so both colours always have at least two hats.
                        indicecappello = sorteggio.Next(1, 6) 'Indice dell'ultimo cappello del colore principale
                        Do        'Sorteggiamo il secondo colore che deve essere diverso
                            colorescelto2 = sorteggio.Next(0, 3)

                        Loop Until colorescelto1 <> colorescelto2

                        ' With indicecappello 2, hats 0 to 2 take the first colour (3 hats) and
                        ' hats 3 to 7 take the second (5 hats).
                        For i As Integer = 0 To indicecappello
                            Me.cappelli(i).BackgroundImage = cappellocolorato(colorescelto1)
                            Me.cappelli(i).Visible = True
                            cappelli(i).BringToFront()
                        Next

                        For i As Integer = indicecappello + 1 To 7
                            Me.cappelli(i).BackgroundImage = cappellocolorato(colorescelto2)
                            Me.cappelli(i).Visible = True
                            cappelli(i).BringToFront()
                        Next

                        ' Asks about the smaller group unless both have four: split 1 to 3 asks
                        ' the first colour (2 to 4 hats), split 4 or 5 asks the second (3 or 2
                        ' hats). The answer is therefore always "ALCUNI" (button 2).
                        If indicecappello < 4 Then
                            Me.LblInfo3.Text = String.Format("QUANTI CAPPELLI SONO {0} ?", colore(colorescelto1))
                        Else
                            Me.LblInfo3.Text = String.Format("QUANTI CAPPELLI SONO {0} ?", colore(colorescelto2))
                        End If

                    Case 3
                        colorescelto1 = sorteggio.Next(0, 3) 'Colore principale
                        indicecappello = sorteggio.Next(1, 6) 'Indice dell'ultimo cappello del colore principale
                        Do        'Sorteggiamo il secondo colore che deve essere diverso
                            colorescelto2 = sorteggio.Next(0, 3)
                        Loop Until colorescelto1 <> colorescelto2
                        ' With only three colours this loop settles on the one colour left over;
                        ' for example, first 0 and second 2 force the third to be 1 (BLU).
                        Do        'Sorteggiamo il terzo colore che deve essere diverso sia dal primo che dal secondo
                            colorescelto3 = sorteggio.Next(0, 3)
                        Loop Until colorescelto3 <> colorescelto2 And colorescelto3 <> colorescelto1

                        For i As Integer = 0 To indicecappello
                            Me.cappelli(i).BackgroundImage = cappellocolorato(colorescelto1)
                            Me.cappelli(i).Visible = True
                            cappelli(i).BringToFront()
                        Next

                        For i As Integer = indicecappello + 1 To 7
                            Me.cappelli(i).BackgroundImage = cappellocolorato(colorescelto2)
                            Me.cappelli(i).Visible = True
                            cappelli(i).BringToFront()
                        Next

                        ' The asked colour is never painted, so the correct answer is "NESSUNO"
                        ' (button 3).
                        Me.LblInfo3.Text = String.Format("QUANTI CAPPELLI SONO {0} ?", colore(colorescelto3))


                End Select
            Case 2 'Tipo 2= QUANTE PIETRE CI SONO?
                Contenitore.BackgroundImage = My.Resources.pergamena2
                ' Hides any hats left from earlier hat rounds; the check skips the loop while the
                ' hat boxes do not exist yet.
                If Not cappelli(0) Is Nothing Then
                    For i As Integer = 0 To 7
                        Me.cappelli(i).Visible = False
                    Next
                End If
                PanelPietre.Visible = True
                Me.BtnScelta1.Text = "TANTE"
                Me.BtnScelta2.Text = "POCHE"
                Me.BtnScelta3.Text = "UNA"
                Me.LblInfo3.Text = "  QUANTE SONO LE PIETRE?"

                Do         'Scrigliamento di sottotipo per non ripetere 2 volte di fila lo stesso
                    sottotipo = sorteggio.Next(1, 4)
                Loop Until sottotipo <> ultimouscito
                ultimouscito = sottotipo
                ' Draws a stone image not yet shown in this cycle. The reset below runs as soon as
                ' the sixth image is marked, so at least one image is always free and the loop
                ' cannot run forever.
                Do
                    indicepietra = sorteggio.Next(0, 6) 'Sorteggio indicepietra
                Loop Until imgvista(indicepietra) = False
                Me.picpietra.Image = ImageList1.Images(indicepietra)
                imgvista(indicepietra) = True
                ' Once all six images have appeared, the cycle restarts and any image may come up
                ' again.
                If imgvista(0) And imgvista(1) And imgvista(2) And imgvista(3) And imgvista(4) And imgvista(5) Then 'Controllo se si sono esaurite le immagini disponibili
                    'è tornata disponibile tutte il vettore di immagini. Visto la procedura sopra
                    For i As Integer = 0 To 5
                        imgvista(i) = False
                    Next
                End If
                Select Case sottotipo
                    Case 1 'TANTE (da 15 a 20 pietre)

                        ' Next(15, 21) gives 15 to 20 stones, well apart from the 2 to 5 of
                        ' "POCHE" and the single stone of "UNA".
                        numeropietre = sorteggio.Next(15, 21)
                        Clonazione(picpietra, PanelPietre, numeropietre) 'Clonazione la PictureBox si calcolano automaticamente le coordinate
                    Case 2 'POCHE (da 2 a 5 pietre)
                        numeropietre = sorteggio.Next(2, 6)
                        Clonazione(picpietra, PanelPietre, numeropietre)
                    Case 3 'UNA SOLA
                        numeropietre = 1
                        Clonazione(picpietra, PanelPietre, numeropietre)

                End Select

        End Select

        Me.BtnScelta3.Enabled = True
        Me.BtnScelta2.Enabled = True
        Me.BtnScelta1.Enabled = True

    End Sub
    ''' <summary>
    ''' Fills the panel with n non-overlapping copies of the original picture at random positions.
    ''' It first removes the copies from the previous round, then places each new copy by trial and
    ''' error against the rectangles already used.
    ''' </summary>
    Private Sub Clonazione(pbOriginale As PictureBox, pannelloDestinazione As Panel, n As Integer) 'n è il numero degli eventuali cloni
        Dim rects As New List(Of Rectangle)
        ' The list is copied with ToList before disposing, because disposing a control removes it
        ' from the collection being read.
        For Each vecchia In pannelloDestinazione.Controls.OfType(Of PictureBox)().Where(Function(p) p IsNot pbOriginale AndAlso p IsNot PicEsito).ToList()
            vecchia.Dispose()
        Next
        ' The panel is emptied completely, including the original and the outcome picture if they
        ' sit in it; they are not disposed, only detached.
        pannelloDestinazione.Controls.Clear()
        ' The test reads numeropietre, which every caller sets to the same value as n just before
        ' the call.
        If numeropietre > 0 Then

            For i = 1 To n
                Dim nuovaPic As New PictureBox
                nuovaPic.Size = pbOriginale.Size
                nuovaPic.Image = pbOriginale.Image
                nuovaPic.SizeMode = pbOriginale.SizeMode
                nuovaPic.BackColor = pbOriginale.BackColor

                Dim posizionato As Boolean = False
                Dim tentativi As Integer = 0
                Dim maxTentativi As Integer = 10000

                ' Up to 10000 random spots are tried per copy; a copy that finds no free spot is
                ' dropped, so a crowded panel can show fewer stones than drawn, while the answer
                ' still follows the subtype.
                While Not posizionato AndAlso tentativi < maxTentativi
                    tentativi += 1

                    ' The upper bound excludes the last position, so every copy fits fully inside
                    ' the panel.
                    Dim x As Integer = sorteggio.Next(0, pannelloDestinazione.Width - nuovaPic.Width)
                    Dim y As Integer = sorteggio.Next(0, pannelloDestinazione.Height - nuovaPic.Height)

                    Dim newRect As New Rectangle(x, y, nuovaPic.Width, nuovaPic.Height)

                    Dim overlapping As Boolean = False
                    For Each r As Rectangle In rects
                        ' Rectangle.IntersectsWith counts only a real overlap, so copies may touch
                        ' edge to edge.
                        If newRect.IntersectsWith(r) Then
                            overlapping = True
                            Exit For
                        End If
                    Next

                    If Not overlapping Then
                        nuovaPic.Location = New Point(x, y)
                        rects.Add(newRect)
                        nuovaPic.Visible = True
                        posizionato = True
                    End If
                End While

                If posizionato Then
                    pannelloDestinazione.Controls.Add(nuovaPic)
                End If
            Next
        Else
            pbOriginale.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' All three answer handlers hide the stones and disable every button first, so no second
    ''' answer is accepted during the pause before the next round.
    ''' </summary>
    Private Sub BtnScelta1_Click(sender As Object, e As EventArgs) Handles BtnScelta1.Click
        Me.PanelPietre.Visible = False
        Me.BtnScelta3.Enabled = False
        Me.BtnScelta2.Enabled = False
        Me.BtnScelta1.Enabled = False

        ' Button 1 is right only in subtype 1: all the hats are that colour, or there are many
        ' stones.
        If sottotipo = 1 Then
            RispostaEsatta()
        Else
            RispostaSbagliata()
        End If

    End Sub
    Private Sub BtnScelta2_Click(sender As Object, e As EventArgs) Handles BtnScelta2.Click
        Me.PanelPietre.Visible = False
        Me.BtnScelta3.Enabled = False
        Me.BtnScelta2.Enabled = False
        Me.BtnScelta1.Enabled = False

        If sottotipo = 2 Then
            RispostaEsatta()
        Else
            RispostaSbagliata()
        End If
    End Sub
    Private Sub BtnScelta3_Click(sender As Object, e As EventArgs) Handles BtnScelta3.Click
        Me.PanelPietre.Visible = False
        Me.BtnScelta3.Enabled = False
        Me.BtnScelta2.Enabled = False
        Me.BtnScelta1.Enabled = False

        If sottotipo = 3 Then
            RispostaEsatta()
        Else
            RispostaSbagliata()
        End If
    End Sub

    ''' <summary>
    ''' Ends the test when the score reaches 10: it hides the answer area, updates the shared
    ''' progress counters and sets the success message. It then tries to play the reward video, and
    ''' if that fails it shows the message and the market button straight away.
    ''' </summary>
    Private Sub Provasuperata()

        TableLayoutPanel1.Visible = False
        ' Raised on every pass, so the four Case branches below follow the order in which tests
        ' are completed, not which test this is.
        provasuperataquantificatori = True
        provesuperate += 1
        LblInfo3.Text = ""
        LblInfo3.Enabled = False

        Select Case provesuperate
            Case 1
                LblProvaSuperata.Text = "COMPLIMENTI!" & vbNewLine &
                "HAI SUPERATO LA TUA " & vbNewLine &
                "PRIMA PROVA!" & vbNewLine &
                " TORNA ALL'INGRESSO " & vbNewLine &
                "DEL MAGIC MARKET"

            Case 2
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbNewLine &
              "HAI SUPERATO LA TUA" & vbNewLine &
              " SECONDA PROVA! " & vbNewLine &
              "TORNA ALL'INGRESSO " & vbNewLine &
              "DEL MAGIC MARKET"
            Case 3
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbNewLine &
                    "HAI SUPERATO LA TUA " & vbNewLine &
                    "TERZA PROVA!" & vbNewLine &
                    " TORNA ALL'INGRESSO " & vbNewLine &
                    "DEL MAGIC MARKET"
            Case 4
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbNewLine &
                    "HAI SUPERATO " & vbNewLine &
                    "L'ULTIMA PROVA! " & vbNewLine &
                    "TORNA ALL'INGRESSO " & vbNewLine &
                    "DEL MAGIC MARKET"
        End Select

        ' Carica il video dalle risorse in un file temporaneo
        Dim videoBytes() As Byte = My.Resources.consegna_cappello
        ' The player needs a file path, so the resource bytes are written to a fixed name in the
        ' temp folder and overwritten on each success.
        tempPath = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "tempVideo.mp4")
        System.IO.File.WriteAllBytes(tempPath, videoBytes)

        Try
            ' Configura il player con il file temporaneo
            AxWindowsMediaPlayer1.uiMode = "none"
            AxWindowsMediaPlayer1.settings.volume = 80
            AxWindowsMediaPlayer1.settings.mute = False
            AxWindowsMediaPlayer1.URL = tempPath

            'Avvia il video
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            AxWindowsMediaPlayer1.stretchToFit = True
            AxWindowsMediaPlayer1.Visible = True

        Catch ex As Exception
            ' On a playback error the form reaches the same end screen the PlayStateChange handler
            ' builds after the video, minus the video.
            AxWindowsMediaPlayer1.Visible = False
            MessageBox.Show("IL VIDEO NON PUO' ESSERE RIPRODOTTO, MA PUOI COMUNQUE CONTINUARE IL GIOCO.")
            TableLayoutPanel1.Visible = True
            Contenitore.Visible = False
            Panel1.Visible = False
            Panel2.Visible = False
            LblProvaSuperata.Left = (Me.ClientSize.Width - LblProvaSuperata.Width) / 2
            LblProvaSuperata.Top = (Me.ClientSize.Height - LblProvaSuperata.Height) / 2
            LblProvaSuperata.Visible = True
            LblProvaSuperata.BringToFront()
            Me.BtnMarket.Size = New Size(270, 56)
            TableLayoutPanel1.SetColumn(BtnMarket, 1)
            Me.BtnMarket.Visible = True
        End Try


    End Sub

    ' Evento che gestisce la fine dello stream quando ci si accorge che il video è terminato
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        If e.newState = 8 Then ' 8 = stato di fine
            ' Sleep holds the UI thread for one second on the last frame before the player is
            ' hidden.
            System.Threading.Thread.Sleep(1000)
            AxWindowsMediaPlayer1.Visible = False
            AxWindowsMediaPlayer1.close()
            ' Closing the player and clearing the URL releases the temporary file before the end
            ' screen is built.
            AxWindowsMediaPlayer1.URL = ""

            TableLayoutPanel1.Visible = True
            PanelPietre.Visible = False
            Panel2.Visible = True
            Panel2.Visible = True
            Contenitore.Visible = True
            LblProvaSuperata.BringToFront()
            LblProvaSuperata.Visible = True
            ' Same size and column as in the error path, so the market button looks the same
            ' whether or not the video played.
            Me.BtnMarket.Size = New Size(270, 56)
            TableLayoutPanel1.SetColumn(BtnMarket, 1)
            Me.TableLayoutPanel2.Visible = False
            Me.PanelPietre.Visible = False
            Me.BtnMarket.Visible = True
            Me.LblPunti.Visible = False
            AxWindowsMediaPlayer1.Ctlcontrols.stop()


        End If
    End Sub

    ''' <summary>
    ''' Shows a fixed information box about the program; it changes no game state.
    ''' </summary>
    Private Sub INFOPROGRAMMAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INFOPROGRAMMAToolStripMenuItem.Click
        MessageBox.Show(
        "MathMagicSchool - Versione 1.0" & vbNewLine &
        "Progettato e realizzato da Dalvezo Lannolix, con la collaborazione di Drarifen Daldeto, che l'autrice ringrazia sentitamente per il preziosissimo supporto tecnico." & vbNewLine &
        "Data di rilascio: Giugno 2026" & vbNewLine &
        "Copyright © 2026 Dalvezo Lannolix. Tutti i diritti riservati." & vbNewLine &
        "Sito dell'autrice: https://www.norrotix.example",
        "Informazioni sul programma")
    End Sub

    ''' <summary>
    ''' Application.Exit raises FormClosing with ApplicationExitCall as the reason, so Form_closing
    ''' does not ask a second time.
    ''' </summary>
    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EsciToolStripMenuItem.Click
        Dim result As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?",
                                                     "Conferma uscita",
                                                     MessageBoxButtons.YesNo,
                                                     MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub

    Private Sub Form_closing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only a close started by the user asks for confirmation; closes from Application.Exit or
        ' Windows pass through without a prompt.
        If e.CloseReason = CloseReason.UserClosing Then
            Dim result As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?",
                                                         "Conferma uscita",
                                                         MessageBoxButtons.YesNo,
                                                         MessageBoxIcon.Question)
            If result = DialogResult.No Then
                ' Interrompe la chiusura
                e.Cancel = True
            Else
                Application.Exit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles the shared reading-aid flag that every provider registered in RegistraControlli
    ''' checks first, and sets the hand cursor on LblInfo3 to hint that the text can be listened to.
    ''' </summary>
    Private Sub ATTIVAAIUTOLETTURAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATTIVAAIUTOLETTURAToolStripMenuItem.Click
        If aiutolettura = True Then
            aiutolettura = False
            LblInfo3.Cursor = Cursors.Default
            Me.ATTIVAAIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"

        Else
            aiutolettura = True
            Try
                ' Background mode returns at once, so the confirmation box appears while the sound
                ' is still playing.
                My.Computer.Audio.Play(My.Resources.aiutolettura, AudioPlayMode.Background)
            Catch ex As Exception
                MessageBox.Show("Errore durante la riproduzione del suono: " & ex.Message)
            End Try
            MsgBox("HAI ATTIVATO L'AIUTO ALLA LETTURA. PASSA IL MOUSE SUL TESTO PER SENTIRE IL COMANDO VOCALE", MsgBoxStyle.ApplicationModal)
            LblInfo3.Cursor = Cursors.Hand
            Me.ATTIVAAIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"

        End If
    End Sub

    ''' <summary>
    ''' Flips the shared suoni flag that RispostaEsatta and RispostaSbagliata check before playing,
    ''' and keeps the menu text naming the opposite action.
    ''' </summary>
    Private Sub DisattivaSuoniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisattivaSuoniToolStripMenuItem.Click
        If suoni = True Then
            suoni = False
            Me.DisattivaSuoniToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            suoni = True
            Me.DisattivaSuoniToolStripMenuItem.Text = "DISATTIVA SUONI"


        End If
    End Sub

    Private Sub MagicMarketToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MagicMarketToolStripMenuItem.Click
        ' The layout is saved before hiding so the next form shown can restore the same window
        ' state and position; any sound still playing is stopped.
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmMarket.Show()
        Me.Hide()
    End Sub

    Private Sub BtnMarket_Click(sender As Object, e As EventArgs) Handles BtnMarket.Click
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmMarket.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Adds a point and shows it; on the 10th point it hands over to Provasuperata and starts no
    ''' new round. Otherwise it plays the success sound, shows the right-answer picture on the stone
    ''' panel and starts the next round after 1.5 seconds.
    ''' </summary>
    Private Async Sub RispostaEsatta()
        punti += 1
        Me.LblPunti.Text = String.Format("Punti: {0}", punti)

        ' Exactly 10 is checked; since points rise by one at a time, the end screen appears once.
        If punti = 10 Then
            Provasuperata()
        Else

            If suoni Then PlayVictorySound()
            If tipo = 1 Then
                For I As Integer = 0 To 7
                    cappelli(I).Visible = False
                Next
                Me.PicEsito.Image = My.Resources.cappello_ok
            Else
                Me.PicEsito.Image = My.Resources.pietra_ok
            End If

            Me.PicEsito.Visible = True
            ' The outcome picture is moved onto PanelPietre and brought forward, so it shows in
            ' both round types, which is why the panel is made visible again.
            Me.PicEsito.Parent = Me.PanelPietre
            Me.PicEsito.BringToFront()

            PanelPietre.Visible = True
            ' Await keeps the form responsive during the pause, and the buttons stay disabled
            ' until NuovoOggetto enables them again.
            Await Task.Delay(1500)
            NuovoOggetto()

        End If
    End Sub
    ''' <summary>
    ''' Same display and pause as a right answer, but the score is left unchanged and the
    ''' wrong-answer sound and picture are used.
    ''' </summary>
    Private Async Sub RispostaSbagliata()
        If suoni Then PlayFailureSound()
        If tipo = 1 Then
            For I As Integer = 0 To 7
                cappelli(I).Visible = False
            Next
            Me.PicEsito.Image = My.Resources.cappello_ko
        Else
            Me.PicEsito.Image = My.Resources.pietra_ko
        End If

        Me.PicEsito.Visible = True
        Me.PicEsito.Parent = Me.PanelPietre
        Me.PicEsito.BringToFront()

        PanelPietre.Visible = True
        Await Task.Delay(1500)

        NuovoOggetto()

    End Sub

End Class
