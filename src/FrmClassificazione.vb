''' <summary>
''' Runs the magic-wand sorting game: the player drags one object at a time onto one of three
''' shelves, first sorting by colour, then by shape, then by size. BtnVia starts the game.
''' NuovoOggetto draws a new unused image. A drop calls RispostaEsatta or Rispostasbagliata,
''' depending on which shelf panel holds the cursor. The running score punti picks the phase, and
''' reaching 24 calls Provasuperata, which plays a reward video and offers the way back to the
''' market. Window layout is shared with other forms through LayoutManager, and game progress is
''' shared through Module1.
''' </summary>
Public Class FrmClassificazione
    ''' <summary>
    ''' Holds the reading-aid registrations made in RegistraControlli; its constructor arguments are
    ''' used as given.
    ''' </summary>
    Private AM As New AudioManager(500, 1000)
    ''' <summary>
    ''' Count of correct drops. It selects the phase: 0–8 colour, 9–17 shape, 18–23 size, and 24
    ''' ends the test.
    ''' </summary>
    Private punti As Integer = 0
    ''' <summary>
    ''' False until BtnVia is pressed. Before that, the LblInfo voice prompt is the wand
    ''' instructions instead of the current criterion.
    ''' </summary>
    Dim criterio As Boolean = False
    ''' <summary>
    ''' Current phase (1 colour, 2 shape, 3 size). NuovoOggetto sets it, and both RispostaEsatta and
    ''' the LblInfo prompt read it.
    ''' </summary>
    Private tipo, sottotipo, numleft, numtop As Integer
    ''' <summary>
    ''' Next free slot on the top shelf. It rises by one per correct drop on that shelf, reaching at
    ''' most 3 within a phase, and NuovoOggetto resets it to 0 at punti 0, 9 and 18.
    ''' </summary>
    Private indicepicripiano1 As Integer = 0
    Private indicepicripiano2 As Integer = 0
    Private indicepicripiano3 As Integer = 0
    ''' <summary>
    ''' BtnVia sets this to True, which switches the LblConsegna voice prompt from the welcome text
    ''' to the drag instruction.
    ''' </summary>
    Private consegnatrascina As Boolean = False 'variabile per l'aiuto lettura che serve come flag per capire se è in modalità consegna o trascina
    'variabili per gestire i criteri
    Dim imgcolorevista(8) As Boolean
    Dim imgformavista(8) As Boolean
    Dim imggrandezzavista(5) As Boolean
    ''' <summary>
    ''' Index of the current object in the current phase's image array. Its group of three (0–2,
    ''' 3–5, 6–8) names the correct shelf: top, middle or bottom.
    ''' </summary>
    Dim indiceimage As Integer
    Private sorteggio As New Random()
    Dim immaginicolore() As Image 'array in cui verranno inserite le immaginicolore
    Dim immaginiforma() As Image ' array in cui verranno inserite le immagini forma
    Dim immaginigrandezza() As Image ' array in cui verranno inserite le immagini grandezza
    ''' <summary>
    ''' The three PictureBoxes of the top shelf, filled left to right using indicepicripiano1. The
    ''' other two arrays do the same for the middle and bottom shelves.
    ''' </summary>
    Dim Ripiano1Array(2) As PictureBox
    Dim Ripiano2Array(2) As PictureBox
    Dim Ripiano3Array(2) As PictureBox
    ''' <summary>
    ''' Start position of PicOggetto, saved in Load. Each new or rejected object goes back here.
    ''' </summary>
    Dim posizioneoggetto As System.Drawing.Point
    Dim booleanetrue As Integer = 0

    ' Variabili per il trascinamento
    Private isDragging As Boolean = False
    ''' <summary>
    ''' Point inside PicOggetto that follows the cursor during a drag. MouseDown sets it to the
    ''' picture's centre.
    ''' </summary>
    Private dragOffset As Point
    Dim minuti, secondi As Integer

    ''' <summary>
    ''' Registers the spoken prompt for each label and button. Every callback returns Nothing while
    ''' the reading aid is off, and otherwise picks a resource from the form state at the moment it
    ''' is called.
    ''' </summary>
    Public Sub RegistraControlli()

        'label per la consegna
        AM.Register(LblConsegna,
                    Function()
                        If Module1.aiutolettura = False Then
                            Return Nothing
                        ElseIf consegnatrascina = False Then
                            Return My.Resources.reparto_bacchette
                        Else
                            Return My.Resources.consegna_trascina
                        End If
                    End Function,
                    False, True)


        'label per i criteri
        AM.Register(LblInfo,
        Function()
            If Module1.aiutolettura = False Then
                Return Nothing
            ElseIf criterio = False Then
                Return My.Resources.consegnabacchetta
            Else
                ' tipo is 0 until NuovoOggetto first runs, and any value outside 1–3 falls through
                ' to Nothing.
                Select Case tipo
                    Case 1 : Return My.Resources.criterio_colore ' label criterio coloreconf
                    Case 2 : Return My.Resources.criterio_forma ' label criterio forma conf
                    Case 3 : Return My.Resources.criterio_grandezza ' label criterio grandezza conf
                End Select
                Return Nothing ' Restituisce nothing se Tipo è diverso da 1, 2 o 3
            End If
        End Function,
        False, True)

        'label prova superata classificazione
        AM.Register(LblProvaSuperata,
            Function()
                If Module1.aiutolettura = False Then
                    Return Nothing
                Else
                    ' Only counts 1 to 4 have a recording; any other count gives no prompt.
                    Select Case Module1.provesuperate
                        Case 1 : Return My.Resources.provasuperata1
                        Case 2 : Return My.Resources.provasuperata2
                        Case 3 : Return My.Resources.provasuperata3
                        Case 4 : Return My.Resources.provasuperata4
                    End Select
                    Return Nothing
                End If
            End Function,
        False, True)
        AM.Register(BtnVia,
       Function()
           If Module1.aiutolettura = False Then
               Return Nothing
           Else
               Return My.Resources.btnvia
           End If
       End Function,
        False, True)

        AM.Register(BtnMarket,
           Function()
               If Module1.aiutolettura = False Then
                   Return Nothing
               Else
                   Return My.Resources.btnmagicmarket
               End If
           End Function,
        False, True)
    End Sub

    ''' <summary>
    ''' Places the player in the middle of the client area. For example, a 1000-wide area and a
    ''' 600-wide player give Left = 200. Integer division drops any half pixel.
    ''' </summary>
    Private Sub CentraMediaPlayer()
        ' Calcola la posizione per centrare il MediaPlayer
        Dim centerX As Integer = (Me.ClientSize.Width - AxWindowsMediaPlayer1.Width) \ 2
        Dim centerY As Integer = (Me.ClientSize.Height - AxWindowsMediaPlayer1.Height) \ 2
        AxWindowsMediaPlayer1.Left = centerX
        AxWindowsMediaPlayer1.Top = centerY
    End Sub

    ''' <summary>
    ''' Adds the WS_EX_COMPOSITED extended style, so Windows paints the form and all its children
    ''' bottom-to-top with double buffering. This cuts flicker while the object is dragged over the
    ''' shelves.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H2000000 'WS_EX_COMPOSITED - forza un rendering migliore
            Return cp
        End Get
    End Property

    Private Sub ApplicaRiposizionamento()

        ' The form is shown again after the market with its shelves already placed: scale once.
        Static applicato As Boolean
        ' Static keeps applicato between calls on this form instance, so the shelves are scaled
        ' only on the first visibility change.
        If applicato Then Exit Sub
        applicato = True

        ' FATTORE DI SCALA RISPETTO AL DPI ORIGINALE (96)
        Dim scala As Single = Me.CreateGraphics().DpiX / 96.0F

        ' Riposiziono i ripiani in verticale, conservando l'offset iniziale
        PicRipiano1.Top = CInt(PicRipiano1.Top * scala)
        ' Only Top is scaled, and only once. For example, at 144 DPI scala is 1.5, so a shelf at
        ' Top 200 moves to 300.
        PicRipiano2.Top = CInt(PicRipiano2.Top * scala)
        PicRipiano3.Top = CInt(PicRipiano3.Top * scala)
        PicRipiano4.Top = CInt(PicRipiano4.Top * scala)
        PicRipiano5.Top = CInt(PicRipiano5.Top * scala)
        PicRipiano6.Top = CInt(PicRipiano6.Top * scala)
        PicRipiano7.Top = CInt(PicRipiano7.Top * scala)
        PicRipiano8.Top = CInt(PicRipiano8.Top * scala)
        PicRipiano9.Top = CInt(PicRipiano9.Top * scala)

    End Sub

    ''' <summary>
    ''' Puts the form into its pre-game state: panels hidden, all drawn-image flags cleared, shelf
    ''' arrays built, image arrays loaded and BtnVia focused.
    ''' </summary>
    Private Sub FrmClassificazione_load(sender As Object, e As EventArgs) Handles Me.Load
        'gestione dell'interfaccia durante il gioco
        TableLayoutPanel1.Visible = True ' resettaggio del tableLayout
        PanelNoFlick1.Visible = False    'resettaggio del panel sfondo schermata bacchetta
        Panel1.Visible = False
        Panel2.Visible = False
        'creazione e resettaggio degli array per verificare che le immagini non si alternino più

        CentraMediaPlayer()
        BtnMarket.Visible = False

        ' Clearing these flags makes every image available again. NuovoOggetto relies on unseen
        ' entries to end its draw loop.
        For index As Integer = 0 To 8
            imgcolorevista(index) = False
        Next

        For index As Integer = 0 To 8
            imgformavista(index) = False
        Next

        For index As Integer = 0 To 5
            imggrandezzavista(index) = False
        Next

        BtnMarket.Visible = False
        'creazione item per array ripiani
        Ripiano1Array(0) = PicRipiano1
        ' Ripiano1Array holds PicRipiano1–3, Ripiano2Array holds 4–6 and Ripiano3Array holds 7–9.
        ' RispostaEsatta writes into these arrays, not into the controls by name.
        Ripiano1Array(1) = PicRipiano2
        Ripiano1Array(2) = PicRipiano3
        Ripiano2Array(0) = PicRipiano4
        Ripiano2Array(1) = PicRipiano5
        Ripiano2Array(2) = PicRipiano6
        Ripiano3Array(0) = PicRipiano7
        Ripiano3Array(1) = PicRipiano8
        Ripiano3Array(2) = PicRipiano9
        'gestione menu
        If Module1.aiutolettura = True Then
            ATTIVAAIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If
        If Module1.suoni = False Then
            DisattivaSuoniToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            DisattivaSuoniToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If
        ' creo i 3 array che contengono le coppie di immagini colore-forma-grandezza
        immaginicolore = {My.Resources.ampolla_blu, My.Resources.cappello_blu, My.Resources.pentola_blu,
                    My.Resources.ampolla_rossa, My.Resources.cappello_rosso, My.Resources.pentola_rossa,
                    My.Resources.ampolla_verde, My.Resources.cappello_verde, My.Resources.pentola_verde}

        ' Order sets the answer. In each array, positions 0–2, 3–5 and 6–8 share one attribute: in
        ' the colour array, blue, red and green; here, square, circle and triangle.
        immaginiforma = {My.Resources.medaglione_quadrato, My.Resources.orologio_quadrato, My.Resources.ritratto_quadrato,
                        My.Resources.medaglione_cerchio, My.Resources.orologio_cerchio, My.Resources.ritratto_cerchio,
                    My.Resources.medaglione_triangolo, My.Resources.orologio_triangolo, My.Resources.ritratto_triangolo}

        ' Only six size images exist. Large images (0–2) belong on the top shelf and small ones
        ' (3–5) on the middle shelf, so a bottom-shelf drop is always wrong in this phase.
        immaginigrandezza = {My.Resources.lampada_grande, My.Resources.scrigno_grande, My.Resources.sfera_grande,
                        My.Resources.lampada_piccola, My.Resources.scrigno_piccolo, My.Resources.sfera_piccola}

        AxWindowsMediaPlayer1.Visible = False
        LblInfo.Text = "PER CONQUISTARE LA BACCHETTA MAGICA, SISTEMA GLI OGGETTI" & Chr(13) & Chr(10) & "AL POSTO GIUSTO!  PREMI VIA PER INIZIARE!" ' gestione label informativa
        PicEsito.Visible = False
        PicOggetto.Visible = False
        LblConsegna.Text = "SEI NEL REPARTO BACCHETTE MAGICHE!" 'gestione consegne e trascina
        LblConsegna.Visible = True
        ' Captured from the designer position before any drag, so every later reset returns the
        ' object to this point.
        posizioneoggetto = PicOggetto.Location
        BtnVia.Visible = True            ' gestione del bottone via
        BtnVia.Enabled = True
        BtnVia.Focus()
        ' Registration runs last, after every label and button it refers to is set up.
        RegistraControlli()
    End Sub

    Private Sub FrmClassificazione_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Stops any sound started through My.Computer.Audio, such as the reading-aid jingle,
        ' whenever the form gains focus.
        My.Computer.Audio.Stop()
    End Sub

    Private Sub FrmClassificazione_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        'media player
        Me.CenterToScreen()
        CentraMediaPlayer()
    End Sub


    Private Sub FrmClassificazione_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'controllo per gestione del monitor dell'utente
        Me.CenterToScreen()
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Runs when the form is shown again after the market. It restores the window state and
        ' size that LayoutManager saved, then centres the form and applies the one-time shelf
        ' scaling.
        If Me.Visible Then
            Me.WindowState = LayoutManager.LastState
            If LayoutManager.LastState = FormWindowState.Normal Then
                Me.Size = LayoutManager.LastSize
                If LayoutManager.HasLocation Then
                    Me.StartPosition = FormStartPosition.Manual
                    Me.Location = LayoutManager.LastLocation
                End If
            End If
            Me.CenterToScreen()
            ApplicaRiposizionamento()
        End If
    End Sub

    Private Sub PlaySoundFromResources(resStream As System.IO.UnmanagedMemoryStream)
        ' Any error while loading or playing the stream is swallowed, so a missing sound never
        ' interrupts the game.
        Try
            Using player As New System.Media.SoundPlayer(resStream)
                player.Play()
            End Using
        Catch ex As Exception
            ' Errore ignorato
        End Try
    End Sub

    ' Gestione suoni esito
    Private Sub PlayVictorySound()
        PlaySoundFromResources(My.Resources.suono_ok)
    End Sub

    Private Sub PlayFailureSound()
        PlaySoundFromResources(My.Resources.suono_ko)
    End Sub

    'gestione applauso
    Private Sub Playapplauso()
        PlaySoundFromResources(My.Resources.applauso)
    End Sub

    ' gestione movimento oggetto
    Private Sub Picoggetto_MouseDown(sender As Object, e As MouseEventArgs) Handles PicOggetto.MouseDown
        ' Warps the cursor to the centre of the object and records that point. The object then
        ' stays centred under the pointer while dragged.
        If e.Button = MouseButtons.Left Then ' Verifica se il pulsante sinistro del mouse è premuto
            PicOggetto.BringToFront() ' Porta l'oggetto in primo piano
            Dim mouseX As Single = PicOggetto.Width / 2
            Dim mouseY As Single = PicOggetto.Height / 2
            ' For a 128×128 object, this puts the cursor at client point (64, 64), converted to
            ' screen coordinates.
            Cursor.Position = PicOggetto.PointToScreen(New Point(CInt(mouseX), CInt(mouseY)))
            dragOffset = New Point(CInt(mouseX), CInt(mouseY))
        End If
    End Sub

    Private Sub Picoggetto_MouseMove(sender As Object, e As MouseEventArgs) Handles PicOggetto.MouseMove
        If e.Button = MouseButtons.Left Then ' Verifica se il pulsante sinistro del mouse è premuto
            With PicOggetto
                ' e is relative to the object itself. With dragOffset at 64 and the mouse at e.X =
                ' 80, the object moves 16 pixels right.
                Dim newX As Integer = .Left + e.X - dragOffset.X
                Dim newY As Integer = .Top + e.Y - dragOffset.Y
                Dim parentBounds As Rectangle = .Parent.ClientRectangle
                Dim imageBounds As Rectangle = New Rectangle(newX, newY, .Width, .Height)
                ' Verifica che la nuova posizione rientri completamente nei limiti
                If parentBounds.Contains(imageBounds) Then
                    .Left = newX
                    .Top = newY
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Judges a drop by the cursor position, not the object's bounds. A release outside all three
    ''' shelf panels does nothing, and the object stays where it was left.
    ''' </summary>
    Private Sub picOggetto_mouseup(sender As Object, e As MouseEventArgs) Handles PicOggetto.MouseUp

        ' Rilascio dell'immagine nel ripiano
        Dim mousePosition As Point = Control.MousePosition
        'Coordinate punto di rilascio rispetto ai ripiani 
        Dim ripianoAltoPoint As Point = PanelRipianoAlto.PointToClient(mousePosition)
        Dim ripianoMedioPoint As Point = PanelRipianoMedio.PointToClient(mousePosition)
        Dim ripianoBassoPoint As Point = PanelRipianoBasso.PointToClient(mousePosition)
        ' Verifica se l'oggetto è stato trascinato su un ripiano
        If PanelRipianoAlto.ClientRectangle.Contains(ripianoAltoPoint) Then
            ' Indices 0–2 belong on the top shelf, whatever the phase.
            If indiceimage < 3 Then
                RispostaEsatta()
            Else
                Rispostasbagliata()
            End If
        ElseIf PanelRipianoMedio.ClientRectangle.Contains(ripianoMedioPoint) Then
            ' Indices 3–5 belong on the middle shelf.
            If indiceimage > 2 And indiceimage < 6 Then
                RispostaEsatta()
            Else
                Rispostasbagliata()
            End If
        ElseIf PanelRipianoBasso.ClientRectangle.Contains(ripianoBassoPoint) Then
            ' Only indices 6–8 match the bottom shelf. Size images stop at 5, so in phase 3 this
            ' branch always reports a wrong answer.
            If indiceimage > 5 Then
                RispostaEsatta()
            Else
                Rispostasbagliata()
            End If
        End If

    End Sub

    'GESTIONE LA FINE DEL VIDEO
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        ' State 8 is the Windows Media Player MediaEnded state. It is reached after Provasuperata
        ' starts the reward video.
        If e.newState = 8 Then ' Video terminato

            ' Holds the last frame for one second. This blocks the UI thread for that time.
            Threading.Thread.Sleep(1000)
            ' nasconde la MediaPlayer
            AxWindowsMediaPlayer1.Visible = False
            ' Closing the media and clearing the URL releases the player's hold on the temporary
            ' video file.
            AxWindowsMediaPlayer1.close()
            AxWindowsMediaPlayer1.URL = ""

            TableLayoutPanel1.Visible = True
            PanelNoFlick1.BackgroundImage = My.Resources.sfumatoazzurro
            PanelNoFlick1.BackgroundImageLayout = ImageLayout.Tile
            PicEsito.Visible = False
            PanelNoFlick1.Visible = True
            LblConsegna.Visible = False
            LblProvaSuperata.Visible = True
            LblProvaSuperata.BringToFront()
            ' Moves the market button into the second column of the table layout, sized for the
            ' end screen.
            BtnMarket.Size = New System.Drawing.Size(270, 56)
            TableLayoutPanel1.SetColumn(BtnMarket, 1)
            BtnMarket.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Runs once punti reaches 24. It records one more passed test in Module1, hides the game, sets
    ''' the congratulation text for that count, and plays the reward video from a temporary file. If
    ''' playback fails, it goes straight to the end screen.
    ''' </summary>
    Private Sub Provasuperata()
        Dim bytes() As Byte
        Dim ripiano As PictureBox


        TableLayoutPanel1.Visible = False
        LblInfo.Text = ""              ' gestione label informativa
        LblInfo.Enabled = False
        LblConsegna.Enabled = False
        PanelNoFlick1.Visible = False    'resettaggio del panel sfondo schermata bacchetta
        Module1.provasuperataclassificazione = True
        ' This count is shared across the program. It picks both the congratulation text here and
        ' the recording in the LblProvaSuperata prompt.
        Module1.provesuperate = Module1.provesuperate + 1

        ' The top and middle shelves are hidden here. The bottom shelf and PicCriterio3 are
        ' already hidden from the start of the size phase.
        For Each ripiano In Ripiano1Array
            ripiano.Visible = False
        Next
        For Each ripiano In Ripiano2Array
            ripiano.Visible = False
        Next

        PicCriterio1.Visible = False
        PicCriterio2.Visible = False

        ' Counts 1 to 4 each have a message. Any other count leaves the label text unchanged.
        Select Case Module1.provesuperate
            Case 1 : LblProvaSuperata.Text = "COMPLIMENTI!" & Chr(13) & Chr(10) & "HAI SUPERATO LA TUA " & Chr(13) & Chr(10) & "PRIMA PROVA!" & Chr(13) & Chr(10) & " TORNA ALL'INGRESSO " & Chr(13) & Chr(10) & "DEL MAGIC MARKET"
            Case 2 : LblProvaSuperata.Text = "COMPLIMENTI! " & Chr(13) & Chr(10) & "HAI SUPERATO LA TUA" & Chr(13) & Chr(10) & " SECONDA PROVA! " & Chr(13) & Chr(10) & "TORNA ALL'INGRESSO " & Chr(13) & Chr(10) & "DEL MAGIC MARKET"
            Case 3 : LblProvaSuperata.Text = "COMPLIMENTI! " & Chr(13) & Chr(10) & "HAI SUPERATO LA TUA " & Chr(13) & Chr(10) & "TERZA PROVA!" & Chr(13) & Chr(10) & " TORNA ALL'INGRESSO " & Chr(13) & Chr(10) & "DEL MAGIC MARKET"
            Case 4 : LblProvaSuperata.Text = "COMPLIMENTI! " & Chr(13) & Chr(10) & "HAI SUPERATO " & Chr(13) & Chr(10) & "L'ULTIMA PROVA! " & Chr(13) & Chr(10) & "TORNA ALL'INGRESSO " & Chr(13) & Chr(10) & "DEL MAGIC MARKET"
        End Select

        ' The video is embedded as bytes, but the player needs a file path, so the bytes are
        ' written to a fixed name in the temp folder. The file is overwritten on each pass.
        bytes = My.Resources.consegna_bacchetta
        ' Specifica il percorso del file temporaneo
        Module1.tempPath = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "tempVideo.mp4")
        ' Scrive i byte nel file temporaneo
        System.IO.File.WriteAllBytes(Module1.tempPath, bytes)
        ' If any player call throws, the catch block builds the same end screen that
        ' PlayStateChange builds after the video, and also centres the label.
        Try
            ' Configura e riproduci il file video
            AxWindowsMediaPlayer1.uiMode = "none" ' abilita controlli lettore "none/full"
            AxWindowsMediaPlayer1.settings.volume = 80 ' Imposta il volume al 80%
            AxWindowsMediaPlayer1.settings.mute = False
            AxWindowsMediaPlayer1.URL = Module1.tempPath
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            AxWindowsMediaPlayer1.stretchToFit = True
            AxWindowsMediaPlayer1.Visible = True
        Catch ex As Exception
            ' Fallback in caso di errori
            AxWindowsMediaPlayer1.Visible = False
            MessageBox.Show("IL VIDEO NON PUO' ESSERE RIPRODOTTO, MA PUOI COMUNQUE CONTINUARE IL GIOCO.")

            TableLayoutPanel1.Visible = True
            PanelNoFlick1.BackgroundImage = My.Resources.sfumatoazzurro
            PanelNoFlick1.BackgroundImageLayout = ImageLayout.Tile
            PicEsito.Visible = False
            PanelNoFlick1.Visible = True
            LblConsegna.Visible = False
            ' Centres the label in the client area. For example, a 1000-wide form and a 400-wide
            ' label give Left = 300.
            LblProvaSuperata.Left = CInt((Me.ClientSize.Width - LblProvaSuperata.Width) / 2.0)
            LblProvaSuperata.Top = CInt((Me.ClientSize.Height - LblProvaSuperata.Height) / 2.0)
            LblProvaSuperata.Visible = True
            LblProvaSuperata.BringToFront()
            BtnMarket.Size = New System.Drawing.Size(270, 56)
            TableLayoutPanel1.SetColumn(BtnMarket, 1)
            BtnMarket.Visible = True
        End Try
    End Sub

    ''' <summary>
    ''' Only a close started by the user asks for confirmation. Answering No cancels the close; Yes
    ''' ends the whole application.
    ''' </summary>
    Private Sub Form_closing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        If e.CloseReason = CloseReason.UserClosing Then
            ' Mostra il messaggio e memorizza la risposta in una variabile
            Dim result As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita",
                                                     MessageBoxButtons.YesNo,
                                                     MessageBoxIcon.Question)

            If result = DialogResult.No Then
                e.Cancel = True
            Else
                ' Application.Exit closes the remaining forms with
                ' CloseReason.ApplicationExitCall, so this handler does not ask a second time.
                Application.Exit()
            End If
        End If
    End Sub

    'GESTIONE TASTO MENU
    Private Sub INFOPROGRAMMAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INFOPROGRAMMAToolStripMenuItem.Click
        Dim messaggio As String
        Dim titolo As String
        messaggio = "MathMagicSchool - Versione 1.0" & Chr(13) & Chr(10) & "Progettato e realizzato da Laura Bianchi, con la collaborazione di Marco Verdi, che l'autrice ringrazia sentitamente per il preziosissimo supporto tecnico." & Chr(13) & Chr(10) & "Data di rilascio: Giugno 2026" & Chr(13) & Chr(10) & "Copyright © 2026 Laura Bianchi. Tutti i diritti riservati." & Chr(13) & Chr(10) & "Sito dell'autrice: https://www.sito-autrice.example"
        titolo = "Informazioni sul programma"
        MessageBox.Show(messaggio, titolo)
    End Sub

    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EsciToolStripMenuItem.Click
        Dim messaggio As String
        Dim titolo As String
        Dim risposta As DialogResult


        messaggio = "Sei sicuro di voler uscire?"
        titolo = "Conferma uscita"
        risposta = MessageBox.Show(messaggio, titolo, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' Any answer other than Yes keeps the game open.
        If risposta = DialogResult.Yes Then
            Application.Exit()
        End If


    End Sub


    'GESTIONE PULSANTI
    Private Sub BtnVia_Click(sender As Object, e As EventArgs) Handles BtnVia.Click

        ' Starts the game: enables the criterion and drag prompts, shows the shelf panels and the
        ' object, and draws the first object with punti at 0.
        criterio = True
        consegnatrascina = True ' setta la variabile dell'aiuto lettura in modalità trascina
        PanelNoFlick1.Visible = True ' resettaggio del panel per la schermata della bacchetta
        Panel1.Visible = True
        Panel2.Visible = True
        PicEsito.Visible = True
        Me.BackgroundImage = My.Resources.sfumatoazzurro       ' fa scomparire il pavimento con l'overlayer opaco
        BtnVia.Visible = False
        Me.BackgroundImageLayout = ImageLayout.Tile
        'gestione consegne e trascina
        LblConsegna.Text = "TRASCINA L'OGGETTO SUL RIPIANO GIUSTO!"
        'gestione grafica oggetto
        PicOggetto.Visible = True
        LblProvaSuperata.Visible = False    ' rende invisibile il risultato vittoria / sconfitta
        ' NuovoOggetto is async and not awaited, so this handler returns while the first image is
        ' still waiting on its one-second delay.
        NuovoOggetto()                      ' richiama la procedura che setta l'immagine dell'oggetto

    End Sub

    'gestisce il pulsante magic market
    Private Sub BtnMarket_Click_1(sender As Object, e As EventArgs) Handles BtnMarket.Click
        'chiude il form e apre il market
        LayoutManager.Salva(Me) 'salvataggio layout finestra
        ' Saves the window layout for the market, then hides this form instead of closing it.
        ' punti, the shelves and the drawn-image flags stay as they are until the form is shown
        ' again.
        My.Computer.Audio.Stop() 'stoppo eventuale audio
        FrmMarket.Show()
        Me.Hide()
    End Sub

    'gestioni menu funzionalità
    Private Sub DisattivaSuoniToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles DisattivaSuoniToolStripMenuItem.Click
        ' Module1.suoni is the shared switch that every sound call in this form checks before
        ' playing.
        If Module1.suoni Then
            Module1.suoni = False
            DisattivaSuoniToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            Module1.suoni = True
            DisattivaSuoniToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If
    End Sub

    Private Sub ATTIVAAIUTOLETTURAToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles ATTIVAAIUTOLETTURAToolStripMenuItem.Click
        ' Turning the aid off makes every registered callback return Nothing. The hand cursor
        ' marks the labels as speakable only while the aid is on.
        If Module1.aiutolettura Then
            Module1.aiutolettura = False
            LblConsegna.Cursor = Cursors.Default
            LblInfo.Cursor = Cursors.Default
            ATTIVAAIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
        Else
            Module1.aiutolettura = True

            ' The jingle plays in the background; a failure is reported but does not stop the aid
            ' from being enabled.
            Try
                ' Carica il suono dall'archivio risorse e lo riproduce
                My.Computer.Audio.Play(My.Resources.aiutolettura, AudioPlayMode.Background)
            Catch ex As Exception
                ' Gestione degli errori
                MessageBox.Show("Errore durante la riproduzione del suono: " & ex.Message)
            End Try
            MsgBox("HAI ATTIVATO L'AIUTO ALLA LETTURA. PASSA IL MOUSE SUL TESTO PER SENTIRE IL COMANDO VOCALE")
            'gestione consegne e trascina
            LblConsegna.Cursor = Cursors.Hand
            'gestione info
            LblInfo.Cursor = Cursors.Hand

            ATTIVAAIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If
    End Sub

    Private Sub MagicMarketToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles MagicMarketToolStripMenuItem.Click
        'chiude il form e apre il market
        LayoutManager.Salva(Me) 'salvataggio layout finestra
        My.Computer.Audio.Stop() 'stoppo eventuale audio
        FrmMarket.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Prepares the next object for the current punti. At the start of a phase it clears the
    ''' shelves and plays applause, then after one second draws an unused image, resets the shelf
    ''' counters and swaps the criterion icons. Callers do not await it.
    ''' </summary>
    Private Async Sub NuovoOggetto()

        ' At 9 and 18 the previous phase is complete: the object box is shown empty while the
        ' applause plays.
        If punti = 9 Or punti = 18 Then
            PicOggetto.BackgroundImage = Nothing
            PicOggetto.Visible = True
            If Module1.suoni Then
                ' Processes pending window messages first, so the cleared object box is repainted
                ' before the applause starts.
                Application.DoEvents()
                Playapplauso()
            End If
        End If

        ' punti 0–8 give the colour phase, 9–17 the shape phase and 18–23 the size phase. At 24 no
        ' branch matches and tipo keeps its last value.
        If punti < 9 Then
            tipo = 1
            LblInfo.Text = "CRITERIO: COLORE"
        ElseIf punti > 8 And punti < 18 Then
            tipo = 2
            LblInfo.Text = "CRITERIO: FORMA"
            ' Hides the nine shelf pictures filled in the previous phase, so the new phase starts
            ' with empty shelves.
            If punti = 9 Then
                For Each ripiano In Ripiano1Array
                    ripiano.Visible = False
                Next
                For Each ripiano In Ripiano2Array
                    ripiano.Visible = False
                Next
                For Each ripiano In Ripiano3Array
                    ripiano.Visible = False
                Next
            End If

        ElseIf punti > 17 And punti < 24 Then
            tipo = 3
            LblInfo.Text = "CRITERIO: GRANDEZZA. USA SOLO I PRIMI 2 RIPIANI"

            If punti = 18 Then
                For Each ripiano In Ripiano1Array
                    ripiano.Visible = False
                Next
                For Each ripiano In Ripiano2Array
                    ripiano.Visible = False
                Next
                For Each ripiano In Ripiano3Array
                    ripiano.Visible = False
                Next

            End If
        End If

        ' Leaves the applause or success face on screen for one second before the next image
        ' appears. PicOggetto stays disabled until the draw below.
        Await Task.Delay(1000)

        ' Sorteggio delle immagini
        Select Case tipo
            Case 1
                Do
                    ' Redraws until it finds an index whose flag is still False. Each phase draws
                    ' exactly as many objects as its array holds, so every image appears once.
                    indiceimage = sorteggio.Next(0, 9)
                Loop While imgcolorevista(indiceimage)
                PicOggetto.BackgroundImage = immaginicolore(indiceimage)
                imgcolorevista(indiceimage) = True
                RitagliaBackgroundImage(PicOggetto, 128)
            Case 2
                Do
                    indiceimage = sorteggio.Next(0, 9)
                Loop While imgformavista(indiceimage)
                PicOggetto.BackgroundImage = immaginiforma(indiceimage)
                RitagliaBackgroundImage(PicOggetto, 128)
                imgformavista(indiceimage) = True
            Case 3
                Do
                    indiceimage = sorteggio.Next(0, 6)
                Loop While imggrandezzavista(indiceimage)
                PicOggetto.BackgroundImage = immaginigrandezza(indiceimage)
                RitagliaBackgroundImage(PicOggetto, 128)
                imggrandezzavista(indiceimage) = True
        End Select
        ' Re-enables dropping, which RispostaEsatta turned off, only after the new image is in
        ' place.
        PicOggetto.Enabled = True


        ' Resettaggio variabili
        If punti = 0 Or punti = 9 Or punti = 18 Then
            indicepicripiano1 = 0
            indicepicripiano2 = 0
            indicepicripiano3 = 0
        End If

        ' Indicazione dell'attributo in base al quale posizionare gli oggetti:
        If punti = 9 Then
            'sostituisce le icone
            PicCriterio1.Image = My.Resources.icona_quadrato
            ' From the shape phase on, the three shelf icons show square, circle and triangle,
            ' matching the groups of immaginiforma.
            PicCriterio2.Image = My.Resources.icona_cerchio
            PicCriterio3.Image = My.Resources.icona_triangolo
        End If

        ' Indicazione dell'attributo grandezza per posizionare gli oggetti:


        If punti = 18 Then
            'sostituisce le icone
            PicCriterio1.Image = My.Resources.icona_grande
            ' The size phase has only two groups, so the third icon is hidden along with the
            ' unused bottom shelf.
            PicCriterio2.Image = My.Resources.icona_piccolo
            PicCriterio3.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' Handles a correct drop. It scores the point, shows the success face, waits for the shake,
    ''' copies the image into the next free slot of the matching shelf, then either draws the next
    ''' object or, at 24 points, ends the test.
    ''' </summary>
    Private Async Sub RispostaEsatta()

        ' The object takes no further drop until NuovoOggetto has drawn the next one.
        PicOggetto.Enabled = False
        ' The score rises before placement and the checks below, so the ninth colour drop already
        ' reads punti = 9 and triggers the phase change.
        punti = punti + 1                 ' incremento di un punto
        If Module1.suoni Then
            PlayVictorySound()
        End If
        PicEsito.Image = My.Resources.smile_bacchetta_ok
        PicEsito.Visible = True

        ' Effetto vibrazione
        Await Module1.Shake(PicOggetto, True)

        ' Each shelf has three slots, and each phase sends at most three objects to a shelf, so
        ' the slot index stays within 0–2.
        Select Case tipo
            Case 1

                If indiceimage < 3 Then ' *** ripiano in alto ***
                    Ripiano1Array(indicepicripiano1).Image = PicOggetto.BackgroundImage
                    Ripiano1Array(indicepicripiano1).Visible = True
                    indicepicripiano1 = indicepicripiano1 + 1
                ElseIf indiceimage > 2 And indiceimage < 6 Then ' *** ripiano in mezzo ***
                    Ripiano2Array(indicepicripiano2).Image = PicOggetto.BackgroundImage
                    indicepicripiano2 = indicepicripiano2 + 1
                Else '' *** ripiano in basso ***
                    Ripiano3Array(indicepicripiano3).Image = PicOggetto.BackgroundImage
                    Ripiano3Array(indicepicripiano3).Visible = True
                    indicepicripiano3 = indicepicripiano3 + 1
                End If

            Case 2

                ' *** ripiano in alto ***
                If indiceimage < 3 Then
                    Ripiano1Array(indicepicripiano1).Image = PicOggetto.BackgroundImage
                    Ripiano1Array(indicepicripiano1).Visible = True
                    indicepicripiano1 = indicepicripiano1 + 1
                ElseIf indiceimage > 2 And indiceimage < 6 Then ' *** ripiano in mezzo ***
                    Ripiano2Array(indicepicripiano2).Image = PicOggetto.BackgroundImage
                    Ripiano2Array(indicepicripiano2).Visible = True
                    indicepicripiano2 = indicepicripiano2 + 1
                Else '' *** ripiano in basso ***
                    Ripiano3Array(indicepicripiano3).Image = PicOggetto.BackgroundImage
                    Ripiano3Array(indicepicripiano3).Visible = True
                    indicepicripiano3 = indicepicripiano3 + 1
                End If

            ' Only the top and middle shelves are used here, matching the two size groups.
            Case 3

                If indiceimage < 3 Then ' *** ripiano in alto ***
                    Ripiano1Array(indicepicripiano1).Image = PicOggetto.BackgroundImage
                    Ripiano1Array(indicepicripiano1).Visible = True
                    indicepicripiano1 = indicepicripiano1 + 1
                ElseIf indiceimage > 2 And indiceimage < 6 Then ' *** ripiano in mezzo ***
                    Ripiano2Array(indicepicripiano2).Image = PicOggetto.BackgroundImage
                    Ripiano2Array(indicepicripiano2).Visible = True
                    indicepicripiano2 = indicepicripiano2 + 1
                End If
        End Select


        ' Hides the object and face between phases; NuovoOggetto shows the empty box again.
        If punti = 9 Or punti = 18 Then
            PicOggetto.Visible = False
            PicEsito.Visible = False
        End If

        ' Under 24 points, the object returns to its start position without an image before the
        ' next draw. At exactly 24, the test is over.
        If punti < 24 Then
            PicOggetto.Location = posizioneoggetto
            PicOggetto.BackgroundImage = Nothing
            NuovoOggetto()
        ElseIf punti = 24 Then
            PicOggetto.Visible = False
            LblProvaSuperata.Visible = False
            Provasuperata()
        End If

    End Sub

    ''' <summary>
    ''' Handles a wrong drop. No point is scored, and after the failure shake the object is sent
    ''' back toward its start position. Its image stays the same, so the player tries the same
    ''' object again.
    ''' </summary>
    Private Async Sub Rispostasbagliata()
        If Module1.suoni Then
            PlayFailureSound()
        End If
        PicEsito.Image = My.Resources.smile_bacchetta_ko
        Await Module1.Shake(PicOggetto, False)
        ' Waits for the shake to finish first, then passes the saved start position to Rimbalzo.
        Await Module1.Rimbalzo(PicOggetto, posizioneoggetto)
        PicEsito.Visible = True
    End Sub


End Class
