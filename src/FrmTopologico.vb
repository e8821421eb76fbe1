' Runs a spatial-relations quiz in a Windows Forms window. Pressing VIA reveals the board;
' NuovoOggetto then draws a random picture for the current level, and the two choice buttons score
' the answer against the value that was drawn. The score sets the level, two points per level
' across five levels: high/low, above/below, inside/outside, in front/behind and open/closed. At
' ten points Provasuperata plays a reward video, and the video's end event reveals the button back
' to the market form. Seen-flag arrays stop pictures from repeating in levels 3 to 5, and the
' reading-aid and sound flags decide whether clips and feedback sounds play.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Media
Imports System.Threading

Public Class FrmTopologico

    ' ===================================================================
    ' DICHIARAZIONI DI VARIABILI
    ' ===================================================================

    Private AM As New AudioManager(500, 1000)

    ' Variabili relative al gioco
    Dim punti As Integer = 0
    ''' <summary>
    ''' Current level, 1 to 5, set by NuovoOggetto from the score; it selects the board, the button
    ''' captions, the spoken prompts and which drawn value the choice handlers compare.
    ''' </summary>
    Dim tipo As Integer
    Dim sottotipo As Integer
    ''' <summary>
    ''' Random horizontal position for PicOggetto in levels 1 and 2, kept 24 pixels inside both side
    ''' edges of the container.
    ''' </summary>
    Dim numleft As Integer
    ''' <summary>
    ''' Random vertical position, drawn inside either the upper or the lower half of the container.
    ''' </summary>
    Dim numtop As Integer

    ' Variabili per individuare le diverse situazioni
    Dim altobasso As Integer
    ''' <summary>
    ''' Each drawn value is produced by Random.Next(1, 3), so it is only ever 1 or 2: 1 means the
    ''' first button's answer is right, 2 the second's.
    ''' </summary>
    Dim davantidietro As Integer
    Dim dentrofuori As Integer
    Dim soprasotto As Integer
    Dim apertochiuso As Integer

    ' Variabili per inserire immagini
    Dim indicedavanti As Integer
    ''' <summary>
    ''' Indices into ImageList2 for level 4: pictures 0 to 3 are the front cases and 4 to 7 the
    ''' behind cases.
    ''' </summary>
    Dim indicedietro As Integer
    ''' <summary>
    ''' One flag per ImageList2 picture, set when it is shown in level 4, so a picture is not drawn
    ''' again until its group has been shown in full.
    ''' </summary>
    Dim imgvista(7) As Boolean
    Dim aperto(3) As Boolean
    ''' <summary>
    ''' Seen flags for the eight rope pictures in immagini: 0 to 3 are open, 4 to 7 closed.
    ''' </summary>
    Dim picapechiuvista(7) As Boolean
    ''' <summary>
    ''' Draw index shared by levels 3 and 5; it is read only right after it is drawn.
    ''' </summary>
    Dim indiceimage As Integer
    ''' <summary>
    ''' Single Random used for every draw; Next(a, b) returns a value from a up to b minus 1.
    ''' </summary>
    Dim sorteggio As New Random
    ''' <summary>
    ''' Filled in the Load handler with four open rope pictures followed by four closed ones; the
    ''' split at index 4 decides which answer is right.
    ''' </summary>
    Dim immagini As Image()
    Dim picaperta1 As Boolean
    Dim picaperta2 As Boolean
    Dim picaperta3 As Boolean
    Dim picaperta4 As Boolean
    ''' <summary>
    ''' Count of level 5 draws since the last full reset; when it reaches 8, NuovoOggetto clears all
    ''' eight seen flags.
    ''' </summary>
    Dim estrazioniapertochiuso As Integer = 0
    ''' <summary>
    ''' Count of level 3 draws; once it passes 8, all ten seen flags are cleared.
    ''' </summary>
    Dim estrazionidentrofuori As Integer = 0

    ' Variabili per dimensione e stato del form e dell'intestazione
    Private Dimensione_Iniziale As Size
    ''' <summary>
    ''' Set by BtnVia. Until then, LblInfo's spoken clip is the introduction rather than a level
    ''' prompt.
    ''' </summary>
    Private giocoiniziato As Boolean = False


    ''' <summary>
    ''' Ten crown pictures loaded in Load: indices 0 to 4 count as inside (DENTRO), 5 to 9 as
    ''' outside (FUORI).
    ''' </summary>
    Dim imgdentrofuori As Image()
    ''' <summary>
    ''' Seen flags matching imgdentrofuori one to one.
    ''' </summary>
    Dim dentrofuorivista(9) As Boolean

    ' ===================================================================
    ' COSTRUTTORE
    ' ===================================================================

    Public Sub New()

        ' Questa chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

    End Sub

    ' ===================================================================
    ' METODI PER LA GESTIONE AUDIO
    ' ===================================================================

    Public Sub RegistraControlli()


        ' LABEL CON LA CONSEGNA
        AM.Register(LblInfo,
                    Function()
                        ' The function reads the flags and the level each time it runs, so the
                        ' clip follows the current state rather than the state at registration. It
                        ' yields Nothing while the reading aid is off.
                        If aiutolettura = False Then
                            Return Nothing
                        End If
                        ' Before VIA is pressed, tipo is still 0, so the introduction clip is
                        ' returned instead of a level prompt.
                        If giocoiniziato = False Then
                            Return My.Resources.consegnaprova
                        End If
                        ' Levels map to prompts in the same order as the LblInfo questions in
                        ' NuovoOggetto: 1 broom, 2 book, 3 crown, 4 child, 5 rope.
                        Select Case tipo
                            Case 1
                                Return My.Resources.consegnascopa
                            Case 2
                                Return My.Resources.consegnalibro
                            Case 3
                                Return My.Resources.consegnacorona
                            Case 4
                                Return My.Resources.consegnabambino
                            Case 5
                                Return My.Resources.consegnacorda
                            Case Else
                                Return Nothing
                        End Select
                    End Function, False, True)

        ' LABEL CON I MESSAGGI DELLE PROVE SUPERATE
        AM.Register(LblProvaSuperata,
                    Function()
                        If aiutolettura = False Then
                            Return Nothing
                        End If
                        ' provesuperate counts completed trials; the values 1 to 4 match the four
                        ' messages that Provasuperata writes into this label.
                        Select Case provesuperate
                            Case 1
                                Return My.Resources.provasuperata1
                            Case 2
                                Return My.Resources.provasuperata2
                            Case 3
                                Return My.Resources.provasuperata3
                            Case 4
                                Return My.Resources.provasuperata4
                            Case Else
                                Return Nothing
                        End Select
                    End Function, False, True)
        ' BOTTONE SCELTA 1 = TUTTI
        AM.Register(BtnScelta1,
                    Function()
                        If aiutolettura = False Then
                            Return Nothing
                        End If
                        ' The clip follows the caption that NuovoOggetto gives the first button
                        ' for each level: IN ALTO, SOPRA, DENTRO, DAVANTI, APERTA.
                        Select Case tipo
                            Case 1
                                Return My.Resources.alto
                            Case 2
                                Return My.Resources.sopra
                            Case 3
                                Return My.Resources.dentro
                            Case 4
                                Return My.Resources.davanti
                            Case 5
                                Return My.Resources.aperta
                            Case Else
                                Return Nothing
                        End Select
                    End Function, False, True)
        ' BOTTONE SCELTA 2 = ALCUNI
        AM.Register(BtnScelta2,
                    Function()
                        If aiutolettura = False Then
                            Return Nothing
                        End If
                        ' The second button speaks the opposite word of each pair, matching its
                        ' caption: IN BASSO, SOTTO, FUORI, DIETRO, CHIUSA.
                        Select Case tipo
                            Case 1
                                Return My.Resources.basso
                            Case 2
                                Return My.Resources.sotto
                            Case 3
                                Return My.Resources.fuori
                            Case 4
                                Return My.Resources.dietro
                            Case 5
                                Return My.Resources.chiusa
                            Case Else
                                Return Nothing
                        End Select
                    End Function, False, True)

        ' BTN VIA
        AM.Register(BtnVia,
                    Function()
                        If aiutolettura = False Then
                            Return Nothing
                        End If
                        Return My.Resources.btnvia
                    End Function, False, True)
        ' BTN MAGIC MARKET
        AM.Register(BtnMarket,
                    Function()
                        If aiutolettura = False Then
                            Return Nothing
                        End If
                        Return My.Resources.btnmagicmarket
                    End Function, False, True)

    End Sub

    ' Questa proprietà attiva WS_EX_COMPOSITED per evitare 
    ' lo sfarfallio durante il ridimensionamento
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp = MyBase.CreateParams
            ' WS_EX_COMPOSITED makes Windows paint the form and all its child controls bottom to
            ' top through one off-screen buffer. This hides the redraw of each separate control
            ' while the layout changes.
            cp.ExStyle = cp.ExStyle Or &H2000000 ' WS_EX_COMPOSITED
            Return cp
        End Get
    End Property


    ' ===================================================================
    ' EVENTI DEL FORM
    ' ===================================================================

    Private Sub FrmTopologico_load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centres the hidden player now, so it is already in place when Provasuperata shows it;
        ' the Resize handler keeps it centred afterwards.
        Call CentraMediaPlayer()
        ' Only the start screen shows at first. The board, choice panels, result picture and
        ' market button stay hidden until BtnVia_Click or the end of the trial.
        TableLayoutPanel1.Visible = True
        Panel1.Visible = False
        Panel2.Visible = False
        BtnMarket.Visible = False
        Contenitore.Visible = False
        TableLayoutPanel2.Visible = False
        BtnVia.Visible = True
        BtnVia.Enabled = True
        PicEsito.Visible = False
        PicOggetto.Visible = False
        estrazioniapertochiuso = 0
        ' The menu caption names the action the next click will take, so it shows the opposite of
        ' the current sound flag.
        If suoni = False Then
            DisattivaSuoniToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            DisattivaSuoniToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If

        For x = 0 To 3
            imgvista(x) = False
        Next
        For x = 0 To 7
            picapechiuvista(x) = False
        Next

        LblProvaSuperata.Visible = False

        If aiutolettura = True Then
            ATTIVAAIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If

        ' ARRAY CON TUTTE LE IMMAGINI DA PESCARE 
        immagini = {My.Resources.aperta1, My.Resources.aperta2, My.Resources.aperta3, My.Resources.aperta4, My.Resources.chiusa1, My.Resources.chiusa2, My.Resources.chiusa3, My.Resources.chiusa4}

        ' ARRAY DI IMAGINI IN CUI IL BIMBO STA DENTRO O FUORI
        imgdentrofuori = {My.Resources.dentrofuori0, My.Resources.dentrofuori1, My.Resources.dentrofuori2, My.Resources.dentrofuori3, My.Resources.dentrofuori4, My.Resources.dentrofuori5, My.Resources.dentrofuori6, My.Resources.dentrofuori7, My.Resources.dentrofuori8, My.Resources.dentrofuori9}

        AxWindowsMediaPlayer1.Visible = False
        LblPunti.Text = $"Punti: {punti}"
        ' The ten-point goal stated here is the value the choice handlers check before calling
        ' Provasuperata.
        LblInfo.Text = "PER CONQUISTARE LA SCOPA MAGICA SERVONO 10 PUNTI." & vbCrLf & "PREMI SU VIA E SEGUI I COMANDI!"
        BtnVia.Focus()
        ' registra i controlli per la lettura vocale
        RegistraControlli()
    End Sub

    Private Sub CentraMediaPlayer()
        ' Integer division centres the player: with a client width of 800 and a player width of
        ' 640, Left becomes (800 - 640) \ 2 = 80.
        AxWindowsMediaPlayer1.Left = (ClientSize.Width - AxWindowsMediaPlayer1.Width) \ 2
        AxWindowsMediaPlayer1.Top = (ClientSize.Height - AxWindowsMediaPlayer1.Height) \ 2
    End Sub

    Private Sub FrmTopologico_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Stops any clip started with My.Computer.Audio.Play, such as the background reading-aid
        ' sound, whenever this window becomes active.
        My.Computer.Audio.Stop()
    End Sub

    Private Sub FrmTopologico_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        CentraMediaPlayer()
    End Sub


    Private Sub Frmtopologico_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Shown is raised only on the first display, after VisibleChanged, so the first appearance
        ' is centred on screen.
        CenterToScreen()
    End Sub

    Private Sub FrmTopologico_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' On each show, the window takes the state, size and place that LayoutManager.Salva
        ' stored; this form calls Salva itself before hiding. Size and place are applied only to a
        ' Normal window.
        If Me.Visible Then
            Me.WindowState = LayoutManager.LastState
            If LayoutManager.LastState = FormWindowState.Normal Then
                Me.Size = LayoutManager.LastSize
                If LayoutManager.HasLocation Then
                    ' A Manual start position keeps the saved Location from being replaced by a
                    ' position the system chooses.
                    Me.StartPosition = FormStartPosition.Manual
                    Me.Location = LayoutManager.LastLocation
                End If
            End If
        End If
    End Sub


    Private Sub PlaySoundFromResources(resStream As UnmanagedMemoryStream)
        ' PlaySync blocks the UI thread until the clip ends, so callers change the result picture
        ' only after the sound. Any exception from loading or playing is caught and ignored, and
        ' the game goes on.
        Try
            Using player As New SoundPlayer(resStream)
                player.PlaySync() ' esegue il suono e attende che finisca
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

    ' AZZERA UN GRUPPO DI IMMAGINI QUANDO SONO STATE VISTE TUTTE
    Private Sub AzzeraSeTutteViste(viste As Boolean(), primo As Integer, ultimo As Integer)
        ' Returns at the first unseen flag between primo and ultimo; only when every flag in that
        ' range is set are they all cleared. For example, if flags 0 to 3 are all True they become
        ' False, but a single False among them leaves the range as it is. Callers run this before
        ' their redraw loop, so the loop always has an unseen index to find.
        For x = primo To ultimo
            If viste(x) = False Then
                Return
            End If
        Next
        For x = primo To ultimo
            viste(x) = False
        Next
    End Sub

    ' BTN VIA
    Private Sub BtnVia_Click(sender As Object, e As EventArgs) Handles BtnVia.Click
        ' Marks the game as started, which switches LblInfo's spoken clip from the introduction to
        ' the level prompt.
        giocoiniziato = True
        Panel1.Visible = True
        Panel2.Visible = True
        Contenitore.Visible = True
        TableLayoutPanel2.Visible = True
        Me.BackgroundImage = My.Resources.sfondo_topologia
        Me.BackgroundImageLayout = ImageLayout.Tile
        ' Draws the first question before VIA is hidden; NuovoOggetto also makes the two choice
        ' buttons visible.
        NuovoOggetto()
        BtnVia.Visible = False

    End Sub

    'NUOVO OGGETTO TUTTI I SORTEGGI
    Sub NuovoOggetto()

        ' Hides the result picture that the choice handlers show during their 1.5-second pause.
        PicEsito.Visible = False
        ' Two points per level: 0-1 gives level 1, 2-3 level 2, 4-5 level 3, 6-7 level 4, 8-9
        ' level 5. At 10 or more no branch matches, so tipo keeps its last value.
        If punti < 2 Then
            tipo = 1
        ElseIf punti > 1 And punti < 4 Then
            tipo = 2
        ElseIf punti > 3 And punti < 6 Then
            tipo = 3
        ElseIf punti > 5 And punti < 8 Then
            tipo = 4
        ElseIf punti > 7 And punti < 10 Then
            tipo = 5
        End If

        ' Keeps the object picture above the board background.
        PicOggetto.BringToFront()
        Select Case tipo
            Case 1
                Contenitore.BackgroundImage = My.Resources.lavagna
                Contenitore.Visible = True
                LblInfo.Text = "DOVE SI TROVA LA SCOPA?"
                PicOggetto.Image = My.Resources.oggetto1
                ' 1 means IN ALTO is right, 2 means IN BASSO.
                altobasso = sorteggio.Next(1, 3)
                ' Keeps the picture 24 pixels inside both side edges: a 600-wide container and a
                ' 100-wide picture give Left values from 24 to 475. The container must be wider
                ' than the picture plus 48, or Random.Next throws.
                numleft = sorteggio.Next(24, Contenitore.Width - PicOggetto.Width - 24)
                BtnScelta1.Text = "IN ALTO"
                BtnScelta2.Text = "IN BASSO"
                If altobasso = 1 Then
                    'in alto
                    numtop = sorteggio.Next(24, CInt(Contenitore.Height / 2 - PicOggetto.Height - 24))
                    ' The top case pins the picture 24 pixels below the container's top edge.
                    PicOggetto.Location = New Point(numleft, 24)

                    ' Determina la metà del pannello per decidere l'ancoraggio
                    If numleft > Contenitore.Width / 2 Then
                        ' Se il punto è sulla metà destra, ancora in alto a destra
                        PicOggetto.Anchor = AnchorStyles.Top Or AnchorStyles.Right
                    Else
                        ' Se il punto è sulla metà sinistra, ancora in alto a sinistra
                        PicOggetto.Anchor = AnchorStyles.Top Or AnchorStyles.Left
                    End If

                Else
                    'in basso
                    numtop = sorteggio.Next(CInt(Contenitore.Height / 2 + 24), Contenitore.Height - PicOggetto.Height - 24)
                    ' The bottom case pins the picture 24 pixels above the bottom edge, mirroring
                    ' the top case.
                    PicOggetto.Location = New Point(numleft, Contenitore.Height - PicOggetto.Height - 24)
                    ' Determina la metà del pannello per decidere l'ancoraggio
                    If numleft > Contenitore.Width / 2 Then
                        ' Se il punto è sulla metà destra, ancora in basso a destra
                        PicOggetto.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
                    Else
                        ' Se il punto è sulla metà sinistra, ancora in basso a sinistra
                        PicOggetto.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
                    End If
                End If
                PicOggetto.Visible = True

            Case 2
                Contenitore.BackgroundImage = My.Resources.lavagna1
                Contenitore.Visible = True
                LblInfo.Text = "DOVE SI TROVA IL LIBRO DI MAGIA?"
                PicOggetto.Image = My.Resources.oggetto2
                ' 1 means SOPRA is right, 2 means SOTTO.
                soprasotto = sorteggio.Next(1, 3)
                numleft = sorteggio.Next(24, Contenitore.Width - PicOggetto.Width - 24)
                BtnScelta1.Text = "SOPRA"
                BtnScelta2.Text = "SOTTO"
                If soprasotto = 1 Then
                    'in alto
                    numtop = sorteggio.Next(24, CInt(Contenitore.Height / 2 - PicOggetto.Height - 24))
                    ' Here the drawn numtop is used, so the picture can sit anywhere in the upper
                    ' half. With Height 400 and a 100-high picture, numtop runs from 24 to 75.
                    PicOggetto.Location = New Point(numleft, numtop)

                    ' Determina la metà del pannello per decidere l'ancoraggio
                    If numleft > Contenitore.Width / 2 Then
                        ' Se il punto è sulla metà destra, ancora in alto a destra
                        PicOggetto.Anchor = AnchorStyles.Top Or AnchorStyles.Right
                    Else
                        ' Se il punto è sulla metà sinistra, ancora in alto a sinistra
                        PicOggetto.Anchor = AnchorStyles.Top Or AnchorStyles.Left
                    End If

                Else
                    'in basso
                    numtop = sorteggio.Next(CInt(Contenitore.Height / 2 + 24), Contenitore.Height - PicOggetto.Height - 24)
                    ' Lower half: from Height/2 + 24 up to Height minus the picture height minus
                    ' 24. With Height 400 and a 100-high picture, that range is 224 to 275.
                    PicOggetto.Location = New Point(numleft, numtop)
                    ' Determina la metà del pannello per decidere l'ancoraggio
                    If numleft > Contenitore.Width / 2 Then
                        ' Se il punto è sulla metà destra, ancora in basso a destra
                        PicOggetto.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
                    Else
                        ' Se il punto è sulla metà sinistra, ancora in basso a sinistra
                        PicOggetto.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
                    End If
                End If
                PicOggetto.Visible = True

            Case 3
                Contenitore.BackgroundImage = My.Resources.lavagna
                Contenitore.Visible = True
                ' Level 3 shows its picture in PicDentrofuori instead, so the other two picture
                ' boxes are hidden.
                PicOggetto.Visible = False
                PicEsito.Visible = False
                LblInfo.Text = "DOVE SI TROVA LA CORONA?"
                ' 1 means DENTRO is right, 2 means FUORI.
                dentrofuori = sorteggio.Next(1, 3)
                BtnScelta1.Text = "DENTRO"
                BtnScelta2.Text = "FUORI"
                ' After nine level 3 draws, every seen flag is cleared at once.
                If estrazionidentrofuori > 8 Then
                    For x = 0 To 9
                        dentrofuorivista(x) = False
                    Next
                    estrazionidentrofuori = 0
                End If
                If dentrofuori = 1 Then
                    ' Inside pictures are indices 0 to 4. Clearing them once all five have been
                    ' seen lets the redraw loop below end.
                    AzzeraSeTutteViste(dentrofuorivista, 0, 4)
                    Do
                        ' Draws again until it hits an unseen index, so no inside picture repeats
                        ' within a round of five.
                        indiceimage = sorteggio.Next(0, 5)
                    Loop While dentrofuorivista(indiceimage) = True
                    PicDentrofuori.Image = imgdentrofuori(indiceimage)
                    dentrofuorivista(indiceimage) = True
                    estrazionidentrofuori = estrazionidentrofuori + 1
                Else
                    ' Outside pictures are indices 5 to 9, drawn the same way.
                    AzzeraSeTutteViste(dentrofuorivista, 5, 9)
                    Do
                        indiceimage = sorteggio.Next(5, 10)
                    Loop While dentrofuorivista(indiceimage) = True
                    PicDentrofuori.Image = imgdentrofuori(indiceimage)
                    dentrofuorivista(indiceimage) = True
                    estrazionidentrofuori = estrazionidentrofuori + 1
                End If
                PicDentrofuori.Visible = True

            Case 4
                LblInfo.Text = "DOVE SI TROVA IL BAMBINO?"
                ' 1 means DAVANTI is right, 2 means DIETRO.
                davantidietro = sorteggio.Next(1, 3)
                Contenitore.BackgroundImage = My.Resources.lavagna
                Contenitore.Visible = True
                ' All eight flags are cleared only when every one of them is set.
                If imgvista(0) = True And imgvista(1) = True And imgvista(2) = True And imgvista(3) = True And imgvista(4) = True And imgvista(5) = True And imgvista(6) = True And imgvista(7) = True Then
                    For x = 0 To 7
                        imgvista(x) = False
                    Next
                End If
                If davantidietro = 1 Then
                    ' Front pictures are ImageList2 entries 0 to 3 and behind pictures 4 to 7.
                    ' Each group is reset when exhausted, so its draw loop ends.
                    AzzeraSeTutteViste(imgvista, 0, 3)
                    Do
                        indicedavanti = sorteggio.Next(0, 4)
                    Loop While imgvista(indicedavanti) = True
                    PicEsito.Image = ImageList2.Images(indicedavanti)
                    imgvista(indicedavanti) = True

                Else
                    AzzeraSeTutteViste(imgvista, 4, 7)
                    Do
                        indicedietro = sorteggio.Next(4, 8)
                    Loop While imgvista(indicedietro) = True
                    PicEsito.Image = ImageList2.Images(indicedietro)
                    imgvista(indicedietro) = True

                End If
                PicEsito.Visible = True
                BtnScelta1.Text = "DAVANTI"
                BtnScelta2.Text = "DIETRO"

            Case 5
                ' After eight rope draws, all flags are cleared and a new round begins.
                If estrazioniapertochiuso = 8 Then
                    estrazioniapertochiuso = 0
                    For x = 0 To 7
                        picapechiuvista(x) = False
                    Next
                End If

                BtnScelta1.Text = "APERTA"
                BtnScelta2.Text = "CHIUSA"
                Contenitore.BackgroundImage = My.Resources.lavagna
                Contenitore.Visible = True
                ' 1 means APERTA is right, 2 means CHIUSA.
                apertochiuso = sorteggio.Next(1, 3)
                LblInfo.Text = "COM'È LA CORDA?"
                If apertochiuso = 1 Then
                    ' Open rope pictures are immagini 0 to 3, drawn without repeats until all four
                    ' have been seen.
                    AzzeraSeTutteViste(picapechiuvista, 0, 3)
                    Do
                        indiceimage = sorteggio.Next(0, 4)
                    Loop While picapechiuvista(indiceimage) = True

                    picapechiuvista(indiceimage) = True
                    PicEsito.Image = immagini(indiceimage)
                    estrazioniapertochiuso = estrazioniapertochiuso + 1

                Else
                    ' Closed rope pictures are immagini 4 to 7, drawn the same way.
                    AzzeraSeTutteViste(picapechiuvista, 4, 7)
                    Do
                        indiceimage = sorteggio.Next(4, 8)
                    Loop While picapechiuvista(indiceimage) = True
                    picapechiuvista(indiceimage) = True
                    PicEsito.Image = immagini(indiceimage)
                    estrazioniapertochiuso = estrazioniapertochiuso + 1

                End If
                PicEsito.Visible = True

        End Select
        ' Shows again the buttons that the choice handlers hid before their pause.
        BtnScelta1.Visible = True
        BtnScelta2.Visible = True
    End Sub

    ''' <summary>
    ''' Ends the trial: hides the game controls, adds one to the count of passed trials and sets the
    ''' matching message, then plays a reward video. The video's end event shows the message and the
    ''' market button; so does the catch block if setting up playback throws.
    ''' </summary>
    Private Sub Provasuperata()

        LblPunti.Visible = False
        LblInfo.Text = ""
        ' Clearing and disabling LblInfo removes the level prompt for the rest of the trial.
        LblInfo.Enabled = False
        BtnVia.Visible = False
        BtnScelta1.Visible = False
        BtnScelta2.Visible = False

        ' ABILITA MAGIC MARKET E SCOPA
        provasuperatatopologia = True
        ' Each completed trial adds one. The new value picks the message below and the spoken clip
        ' registered for LblProvaSuperata.
        provesuperate = provesuperate + 1
        ' Only values 1 to 4 set a message; any other count leaves the label text unchanged.
        Select Case provesuperate
            Case 1
                LblProvaSuperata.Text = "COMPLIMENTI!" & vbCrLf & "HAI SUPERATO LA TUA " & vbCrLf & "PRIMA PROVA!" & vbCrLf & " TORNA ALL'INGRESSO " & vbCrLf & "DEL MAGIC MARKET"
            Case 2
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbCrLf & "HAI SUPERATO LA TUA" & vbCrLf & " SECONDA PROVA! " & vbCrLf & "TORNA ALL'INGRESSO " & vbCrLf & "DEL MAGIC MARKET"
            Case 3
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbCrLf & "HAI SUPERATO LA TUA " & vbCrLf & "TERZA PROVA!" & vbCrLf & " TORNA ALL'INGRESSO " & vbCrLf & "DEL MAGIC MARKET"
            Case 4
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbCrLf & "HAI SUPERATO " & vbCrLf & "L'ULTIMA PROVA! " & vbCrLf & "TORNA ALL'INGRESSO " & vbCrLf & "DEL MAGIC MARKET"
        End Select
        Panel1.Visible = False
        Panel2.Visible = False
        PicEsito.Visible = False


        ' The video is embedded as a byte array, so it is written to a file that the player can
        ' open by path.
        Dim videoData As Byte() = My.Resources.consegna_scopa ' Nome risorsa del video

        ' The file name in the temp folder is fixed, so each trial overwrites the previous copy.
        tempPath = Path.Combine(Path.GetTempPath(), "tempVideo.mp4")

        File.WriteAllBytes(tempPath, videoData)

        Try

            ' No player controls are shown; the PlayStateChange handler decides what happens when
            ' the video ends.
            AxWindowsMediaPlayer1.uiMode = "none"
            AxWindowsMediaPlayer1.settings.volume = 80
            AxWindowsMediaPlayer1.settings.mute = False
            AxWindowsMediaPlayer1.URL = tempPath
            AxWindowsMediaPlayer1.BringToFront()
            ' Setting URL and calling play starts playback; the flow then continues in
            ' PlayStateChange.
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            AxWindowsMediaPlayer1.stretchToFit = True
            AxWindowsMediaPlayer1.Visible = True

        Catch ex As Exception
            ' If setting up the player throws, the end-of-video layout is shown right away, so the
            ' market can still be reached.
            AxWindowsMediaPlayer1.Visible = False
            MessageBox.Show("IL VIDEO NON PUO' ESSERE RIPRODOTTO, MA PUOI COMUNQUE CONTINUARE IL GIOCO.")
            BtnMarket.Size = New Size(270, 56)
            Panel1.Visible = True
            Panel2.Visible = True
            Contenitore.Visible = True
            LblProvaSuperata.BringToFront()
            LblProvaSuperata.Visible = True
            BtnMarket.Size = New Size(270, 56)
            TableLayoutPanel1.SetColumn(BtnMarket, 1)
            BtnMarket.Visible = True
            LblPunti.Visible = False
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
        End Try

    End Sub

    ' DICHIARA CHE IL VIDEO E' FINITO E SISTEMA I CONTROLLI NEL CONTENITORE
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        ' Se il video è finito (8 = MediaEnded)
        If e.newState = 8 Then
            ' State 8 is the end of the media. The one-second Sleep blocks the UI thread and holds
            ' the last frame on screen before the player is hidden.
            Threading.Thread.Sleep(1000)
            AxWindowsMediaPlayer1.Visible = False
            ' Closing the player and clearing its URL unloads the video before the end screen
            ' appears.
            AxWindowsMediaPlayer1.close()
            AxWindowsMediaPlayer1.URL = ""
            ' Brings back the board with the trial message in front and the market button as the
            ' way on.
            Panel1.Visible = True
            Panel2.Visible = True
            Contenitore.Visible = True
            LblProvaSuperata.BringToFront()
            LblProvaSuperata.Visible = True
            BtnMarket.Size = New Size(270, 56)
            TableLayoutPanel1.SetColumn(BtnMarket, 1)
            BtnMarket.Visible = True
            LblPunti.Visible = False
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
        End If
    End Sub


    ' ===================================================================
    ' COMANDI DEL MENU
    ' ===================================================================


    Private Sub INFOPROGRAMMAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INFOPROGRAMMAToolStripMenuItem.Click
        ' Shows a fixed credits box with the program's details.
        MessageBox.Show("MathMagicSchool - Versione 1.0" & vbCrLf &
            "Progettato e realizzato da Autrice Esempio, con la collaborazione di Collaboratore Esempio, che l'autrice ringrazia sentitamente per il preziosissimo supporto tecnico." & vbCrLf &
            "Data di rilascio: Giugno 2026" & vbCrLf &
            "Copyright © 2026 Autrice Esempio. Tutti i diritti riservati." & vbCrLf &
            "Sito dell'autrice: https://www.sito-autrice.example",
            "Informazioni sul programma")
    End Sub
    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EsciToolStripMenuItem.Click
        ' Asks for confirmation first; Application.Exit then closes every open form.
        Dim risposta As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?",
                                                       "Conferma uscita",
                                                       MessageBoxButtons.YesNo,
                                                       MessageBoxIcon.Question)
        If risposta = DialogResult.Yes Then
            Application.Exit() ' Chiude l'intera applicazione
        End If
    End Sub

    Private Sub Form_closing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only a close started by the user asks the question. Application.Exit raises FormClosing
        ' again with CloseReason.ApplicationExitCall, so this check stops the question from being
        ' asked twice.
        If e.CloseReason = CloseReason.UserClosing Then
            Dim risposta As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?",
                                                           "Conferma uscita",
                                                           MessageBoxButtons.YesNo,
                                                           MessageBoxIcon.Question)
            If risposta = DialogResult.No Then
                e.Cancel = True ' Annulla la chiusura del form
            Else
                Application.Exit() ' Chiude l'intera applicazione
            End If
        End If
    End Sub

    Private Sub ATTIVAAIUTOLETTURAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATTIVAAIUTOLETTURAToolStripMenuItem.Click
        ' Switching the reading aid also changes LblInfo's cursor, to a hand while the aid is on,
        ' and flips the menu caption to the opposite action.
        If aiutolettura = True Then
            aiutolettura = False
            LblInfo.Cursor = Cursors.Default
            ATTIVAAIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
        Else
            aiutolettura = True
            Try
                ' Plays the announcement in the background so the message box below appears at
                ' once. Closing that box reactivates the form, and the Activated handler then
                ' stops any sound still playing.
                My.Computer.Audio.Play(My.Resources.aiutolettura, AudioPlayMode.Background)
            Catch ex As Exception
                MessageBox.Show($"Errore durante la riproduzione del suono: {ex.Message}")
            End Try

            MsgBox("HAI ATTIVATO L'AIUTO ALLA LETTURA. PASSA IL MOUSE SUL TESTO PER SENTIRE IL COMANDO VOCALE")
            LblInfo.Cursor = Cursors.Hand
            ATTIVAAIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If

    End Sub

    Private Sub DisattivaSuoniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisattivaSuoniToolStripMenuItem.Click
        ' suoni decides whether the choice handlers play their success and failure sounds; the
        ' caption shows the action the next click will take.
        If suoni = True Then
            suoni = False
            DisattivaSuoniToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            suoni = True
            DisattivaSuoniToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If
    End Sub


    Private Sub MagicMarketToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MagicMarketToolStripMenuItem.Click
        ' Saves this window's state, size and place, so the next form, and this one when shown
        ' again, can restore them through VisibleChanged.
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmMarket.Show()
        Me.Hide()
    End Sub

    ' ===================================================================
    ' ALTRI BOTTONI
    ' ===================================================================

    Private Sub BtnMarket_Click(sender As Object, e As EventArgs) Handles BtnMarket.Click
        ' Same switch to the market form as the menu command, reached from the button shown at the
        ' end of the trial.
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmMarket.Show()
        Me.Hide()
    End Sub

    ' PRIMA SCELTA
    Private Async Sub BtnScelta1_Click(sender As Object, e As EventArgs) Handles BtnScelta1.Click

        ' NASCONDE I BOTTONI
        BtnScelta1.Visible = False
        ' Both buttons are hidden before the 1.5-second pause, so the same question cannot be
        ' answered twice; NuovoOggetto shows them again.
        BtnScelta2.Visible = False
        ' Clears the level 3 picture; NuovoOggetto shows it again when it draws another crown.
        PicDentrofuori.Visible = False

        ' CONTROLLA SE LE SCELTE SONO CORRETTE
        Select Case tipo
            ' The first button is right when the value drawn for the current level is 1. A right
            ' answer adds one point and shows the happy picture; a wrong one shows only the sad
            ' picture.
            Case 1
                If altobasso = 1 Then
                    punti = punti + 1
                    LblPunti.Text = $"Punti: {punti}"
                    ' PlaySync blocks here, so the picture below changes only after the sound
                    ' ends.
                    If suoni = True Then
                        PlayVictorySound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ok
                Else
                    If suoni = True Then
                        PlayFailureSound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ko
                End If
            Case 2
                If soprasotto = 1 Then
                    punti = punti + 1
                    LblPunti.Text = $"Punti: {punti}"
                    If suoni = True Then
                        PlayVictorySound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ok
                Else
                    If suoni = True Then
                        PlayFailureSound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ko
                End If
            Case 3
                If dentrofuori = 1 Then
                    punti = punti + 1
                    LblPunti.Text = $"Punti: {punti}"
                    If suoni = True Then
                        PlayVictorySound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ok
                Else
                    If suoni = True Then
                        PlayFailureSound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ko
                End If
                PicOggetto.Visible = False
            Case 4
                If davantidietro = 1 Then
                    punti = punti + 1
                    LblPunti.Text = $"Punti: {punti}"
                    If suoni = True Then
                        PlayVictorySound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ok
                Else
                    If suoni = True Then
                        PlayFailureSound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ko
                End If
            Case 5
                If apertochiuso = 1 Then
                    punti = punti + 1
                    LblPunti.Text = $"Punti: {punti}"
                    If suoni = True Then
                        PlayVictorySound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ok
                Else
                    If suoni = True Then
                        PlayFailureSound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ko
                End If
        End Select
        ' The result picture is brought in front of the board for the pause.
        PicEsito.Visible = True
        PicEsito.BringToFront()
        PicOggetto.Visible = False

        ' Pausa non bloccante
        Await Task.Delay(1500)

        ' Qui sotto vai avanti DOPO la pausa
        NuovoOggetto()

        ' CONTROLLA SE LA PROVA E' SUPERATA

        If punti = 10 Then
            ' At ten points, the question just drawn by NuovoOggetto is hidden with the board
            ' (tipo stays 5, because no score range matches), and Provasuperata takes over.
            Contenitore.Visible = False

            ' The trial message stays hidden until the video ends or fails to start.
            LblProvaSuperata.Visible = False
            Provasuperata()


        End If
    End Sub

    ' SECONDA SCELTA

    Private Async Sub BtnScelta2_Click(sender As Object, e As EventArgs) Handles BtnScelta2.Click

        ' NASCONDE I BOTTONI
        BtnScelta1.Visible = False
        ' Mirror of BtnScelta1_Click: here the second button is right when the drawn value is 2.
        BtnScelta2.Visible = False
        PicDentrofuori.Visible = False


        ' CONTROLLA SE LE SCELTE SONO CORRETTE
        Select Case tipo
            ' Each level's check compares against 2, the value that the second caption answers.
            Case 1
                If altobasso = 2 Then
                    punti = punti + 1
                    LblPunti.Text = $"Punti: {punti}"
                    If suoni = True Then
                        PlayVictorySound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ok
                Else
                    If suoni = True Then
                        PlayFailureSound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ko
                End If
            Case 2
                If soprasotto = 2 Then
                    punti = punti + 1
                    LblPunti.Text = $"Punti: {punti}"
                    If suoni = True Then
                        PlayVictorySound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ok
                Else
                    If suoni = True Then
                        PlayFailureSound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ko
                End If
            Case 3
                If dentrofuori = 2 Then
                    punti = punti + 1
                    LblPunti.Text = $"Punti: {punti}"
                    If suoni = True Then
                        PlayVictorySound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ok
                Else
                    If suoni = True Then
                        PlayFailureSound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ko
                End If
                PicOggetto.Visible = False
            Case 4
                If davantidietro = 2 Then
                    punti = punti + 1
                    LblPunti.Text = $"Punti: {punti}"
                    If suoni = True Then
                        PlayVictorySound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ok
                Else
                    If suoni = True Then
                        PlayFailureSound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ko
                End If
            Case 5
                If apertochiuso = 2 Then
                    punti = punti + 1
                    LblPunti.Text = $"Punti:  {punti}"
                    If suoni = True Then
                        PlayVictorySound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ok
                Else
                    If suoni = True Then
                        PlayFailureSound()
                    End If
                    PicEsito.Image = My.Resources.smile_scopa_ko
                End If
        End Select
        ' The picture is shown for 1.5 seconds. The await hands control back to the message loop,
        ' so the window keeps painting during the pause.
        PicEsito.Visible = True
        PicEsito.BringToFront()
        PicOggetto.Visible = False
        ' Pausa non bloccante
        Await Task.Delay(1500)

        ' Qui sotto vai avanti DOPO la pausa
        NuovoOggetto()

        ' CONTROLLA SE LA PROVA E' SUPERATA

        If punti = 10 Then
            ' Same end-of-trial check as in the first button's handler.
            Contenitore.Visible = False

            LblProvaSuperata.Visible = False
            Provasuperata()


        End If
    End Sub

End Class
