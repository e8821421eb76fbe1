' Runs a counting game: pressing VIA starts rounds, and each correct answer adds one point until
' ten points complete the test. Below six points, each round fills two fences with non-overlapping
' copies of two different animal pictures and asks for the fence with more or fewer animals. From
' six points on, the player must reveal one animal per visible PicMaghetti picture and confirm
' with OK. NuovoOggetto builds every round and sets the fields the click handlers check;
' RispostaEsatta or RispostaSbagliata then shows the outcome for one second before a new round or
' a retry. At ten points Provasuperata plays an embedded video, and its end event reveals the
' message and the button leading to FrmMarket. Window layout is saved through LayoutManager on
' leaving and restored when the form becomes visible again.
Imports System.IO
Imports System.Media
Imports System.Threading
Imports AxWMPLib

Public Class FrmConfronto
    '-------------------------------------------------------------------------------------

    Private AM As New AudioManager(500, 1000)

    ''' <summary>
    ''' Called once, at the end of Load. Each registered function reads the fields when it runs, so
    ''' it returns Nothing while aiutolettura is off and otherwise the clip matching the current
    ''' game phase.
    ''' </summary>
    Public Sub RegistraControlli()
        AM.Register(LblInfo,
                   Function()
                       If Not aiutolettura Then Return Nothing
                       ' Before VIA is pressed, giocoiniziato is False and the opening instruction
                       ' is used; afterwards tipo and sottotipo, set by NuovoOggetto, choose
                       ' between the more, fewer and give-an-animal clips.
                       If Not giocoiniziato Then Return My.Resources.consegna_animale
                       If tipo = 1 Then
                           If sottotipo = 1 Then Return My.Resources.recinto_piùanimali
                           If sottotipo = 2 Then Return My.Resources.recinto_meno_animali
                       End If
                       If tipo = 2 Then Return My.Resources.dai_animale
                       Return Nothing
                   End Function, False, True)
        AM.Register(LblProvaSuperata,
           Function()
               If Not aiutolettura Then Return Nothing
               ' Provasuperata increments provesuperate before filling the label, so the clip
               ' index matches the text shown; any value outside 1 to 4 gives no clip.
               Select Case provesuperate
                   Case 1 : Return My.Resources.provasuperata1
                   Case 2 : Return My.Resources.provasuperata2
                   Case 3 : Return My.Resources.provasuperata3
                   Case 4 : Return My.Resources.provasuperata4
                   Case Else : Return Nothing
               End Select
           End Function, False, True)
        AM.Register(BtnAnimale,
        Function()
            If Not aiutolettura Then Return Nothing
            Return My.Resources.aggiungi
        End Function, False, True)
        AM.Register(BtnCancella,
        Function()
            If Not aiutolettura Then Return Nothing
            Return My.Resources.cancella
        End Function, False, True)
        AM.Register(BtnVia,
        Function()
            If Not aiutolettura Then Return Nothing
            Return My.Resources.btnvia
        End Function, False, True)
        AM.Register(BtnMarket,
        Function()
            If Not aiutolettura Then Return Nothing
            Return My.Resources.btnmagicmarket
        End Function, False, True)

    End Sub
    ''' <summary>
    ''' Correct answers in this session and never decreased: 0 to 5 selects fence rounds, 6 to 9
    ''' selects hand-out rounds, and reaching 10 ends the test.
    ''' </summary>
    Dim punti As Integer = 0
    ''' <summary>
    ''' 1 means fence comparison and 2 means hand-out; the outcome handlers read it to choose their
    ''' picture and follow-up.
    ''' </summary>
    Dim tipo As Integer
    Dim sorteggio As New Random
    Dim giocoiniziato As Boolean = False
    ''' <summary>
    ''' 1 asks for the fence with more animals, 2 for the one with fewer.
    ''' </summary>
    Dim sottotipo As Integer
    ''' <summary>
    ''' Highest visible index in PicMaghetti, from 0 to 5, so the number of pictures shown is this
    ''' value plus one.
    ''' </summary>
    Dim numeromaghetti As Integer
    ''' <summary>
    ''' Seven flags, indices 0 to 6, one per ImageList1 picture, marking pictures already drawn so
    ''' they are not drawn again until the flags are cleared.
    ''' </summary>
    Dim imgvista(6) As Boolean
    ''' <summary>
    ''' Count of flags set in imgvista; it is cleared whenever it reaches 6.
    ''' </summary>
    Dim numeroimgviste As Integer = 0
    Dim indiceanimale1 As Integer
    Dim indiceanimale2 As Integer
    Dim numeroanimali1 As Integer
    ''' <summary>
    ''' In fence rounds, the number of clones in fence 2; in hand-out rounds, how many animal
    ''' pictures the player has revealed.
    ''' </summary>
    Dim numeroanimali2 As Integer
    ''' <summary>
    ''' The fence, 1 or 2, whose button counts as the correct answer.
    ''' </summary>
    Dim recintogiusto As Integer
    Dim PicMaghetti(6) As PictureBox
    Dim PicAnimals(6) As PictureBox
    Dim ripetizione As Boolean = False
    Dim leftpanel As Integer
    Dim toppanel As Integer
    ''' <summary>
    ''' Previous numeromaghetti, so two hand-out rounds in a row never show the same number of
    ''' pictures; because it starts at 0, the first hand-out round never shows exactly one.
    ''' </summary>
    Dim ultimouscito As Integer = 0
    Private Sub CentraMediaPlayer()
        ' Integer division centres the player; this runs on Load and on every Resize so the video
        ' stays centred.
        AxWindowsMediaPlayer1.Left = (Me.ClientSize.Width - AxWindowsMediaPlayer1.Width) \ 2
        AxWindowsMediaPlayer1.Top = (Me.ClientSize.Height - AxWindowsMediaPlayer1.Height) \ 2
    End Sub

    Private Sub FrmConfronto_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.CenterToScreen()
    End Sub
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' WS_EX_COMPOSITED paints the form and its children in one composited pass, which cuts
            ' flicker while many panels and picture boxes switch visibility.
            cp.ExStyle = cp.ExStyle Or &H2000000 ' WS_EX_COMPOSITED
            Return cp
        End Get
    End Property
    Private Sub FrmConfronto_load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the intro text and VIA stay visible until the game starts.
        Panel1.Visible = False
        CentraMediaPlayer()
        Panel2.Visible = False
        Contenitore.Visible = False
        BtnOk.Visible = False
        LblPunti.Visible = False
        TableLayoutPanel2.Visible = False
        BtnVia.Visible = True
        ' The menu text names the action a click would perform, the opposite of the current suoni
        ' value.
        If suoni = False Then DisattivaSuoniToolStripMenuItem.Text = "ATTIVA SUONI" Else DisattivaSuoniToolStripMenuItem.Text = "DISATTIVA SUONI"
        LblInfo.Text = "PER MERITARE UN ANIMALE MAGICO SERVONO 10 PUNTI." & vbCrLf & " PREMI VIA PER INIZIARE."
        For I As Integer = 0 To 5
            imgvista(I) = False
        Next
        ' The arrays let NuovoOggetto and the add and remove buttons address the six pictures by
        ' index, so each index must match its designer control.
        PicAnimals(0) = PicAnimal0
        PicAnimals(1) = PicAnimal1
        PicAnimals(2) = PicAnimal2
        PicAnimals(3) = PicAnimal3
        PicAnimals(4) = PicAnimal4
        PicAnimals(5) = PicAnimal5
        PicMaghetti(0) = PicMaghetto0
        PicMaghetti(1) = PicMaghetto1
        PicMaghetti(2) = PicMaghetto2
        PicMaghetti(3) = PicMaghetto3
        PicMaghetti(4) = PicMaghetto4
        PicMaghetti(5) = PicMaghetto5
        RegistraControlli()
    End Sub

    Private Sub FrmConfronto_Resized(sender As Object, e As EventArgs) Handles Me.Resize
        CentraMediaPlayer()
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ' Restores the state that LayoutManager.Salva recorded before the form was hidden;
            ' size and location are applied only for a Normal window.
            Me.WindowState = LayoutManager.LastState
            If LayoutManager.LastState = FormWindowState.Normal Then
                Me.Size = LayoutManager.LastSize
                If LayoutManager.HasLocation Then
                    ' Manual start position lets the saved Location take effect instead of the
                    ' designer's start position.
                    Me.StartPosition = FormStartPosition.Manual
                    Me.Location = LayoutManager.LastLocation
                End If
            End If
        End If
    End Sub

    ' Chiamato quando la finestra viene attivata
    '----------------------------------------------------------------------------------------
    Private Sub FrmConfronto_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Stops any sound started with My.Computer.Audio, such as the background clip played when
        ' reading help is switched on.
        My.Computer.Audio.Stop()
    End Sub
    '=============================================================================================================================
    Private Sub PlaySoundFromResources(resStream As System.IO.UnmanagedMemoryStream)
        ' PlaySync blocks the UI thread until the sound ends, so callers show their outcome
        ' picture only afterwards; any playback error is swallowed and the game continues
        ' silently.
        Try
            Using sp As New SoundPlayer(resStream)
                sp.PlaySync() ' Riproduce in modo sincrono
            End Using
        Catch ex As Exception
            ' Invece di MsgBox, silenzio
        End Try
    End Sub
    '===============================================================================================================================================
    Private Sub PlayVictorySound()
        PlaySoundFromResources(My.Resources.suono_ok)
    End Sub
    '=================================================================================================================================
    Private Sub PlayFailureSound()
        PlaySoundFromResources(My.Resources.suono_ko)
    End Sub

    Private Sub BtnVia_Click(sender As Object, e As EventArgs) Handles BtnVia.Click
        Panel1.Visible = True
        Panel2.Visible = True
        LblPunti.Text = $"Punti: {punti}"
        Contenitore.Visible = True
        PicEsito.Visible = False
        TableLayoutPanel2.Visible = True
        Me.BackgroundImage = My.Resources.sfondo_equipotenza
        Me.BackgroundImageLayout = ImageLayout.Tile
        BtnVia.Visible = False
        ' Setting giocoiniziato switches LblInfo's clip from the opening instruction to the round
        ' instructions.
        giocoiniziato = True
        NuovoOggetto()
    End Sub
    ''' <summary>
    ''' Builds one round from punti. It clears the outcome picture and delete controls, picks tipo,
    ''' then sets recintogiusto for fence rounds or numeromaghetti for hand-out rounds, which the
    ''' answer handlers compare against.
    ''' </summary>
    Public Sub NuovoOggetto()
        PicEsito.Visible = False
        BtnCancella.Visible = False
        LblCancella.Visible = False
        LblAggiungi.Visible = False
        '-------------------------------------------------------------------------------------
        If punti < 6 Then
            tipo = 1  ' confronta recinti
        Else
            tipo = 2  ' aggiungi maghetti animali
            ' On the first hand-out round (punti exactly 6), every used-picture flag is cleared so
            ' all seven pictures are available again.
            If punti = 6 Then
                For I As Integer = 0 To 6
                    imgvista(I) = False
                Next
                numeroimgviste = 0
            End If
        End If
        '-------------------------------------------------------------------------------------
        Select Case tipo
            Case 1

                Contenitore.Visible = True
                Contenitore.BackgroundImage = My.Resources.magic_farm
                BtnScelta1.Enabled = True
                BtnScelta2.Enabled = True
                BtnAnimale.Visible = False
                BtnOk.Visible = False
                PanelMaghetti.Visible = False
                PanelAnimali.Visible = False
                For I = 0 To 5
                    PicMaghetti(I).Visible = False
                    PicAnimals(I).Visible = False
                Next
                ' Each fence round uses two pictures, so after three rounds the count is 6 and
                ' only one picture is left; clearing the flags here keeps the two draw loops below
                ' from running out.
                If numeroimgviste = 6 Then
                    For I As Integer = 0 To 6
                        imgvista(I) = False
                    Next
                    numeroimgviste = 0
                End If
                ' The upper bound of Next is exclusive, so the result is 1 or 2.
                sottotipo = sorteggio.Next(1, 3) ' o 1 o 2
                'calcolo animale e colore------------------------------------------------------------------------------------------------
                Do
                    indiceanimale1 = sorteggio.Next(0, 7)
                Loop While imgvista(indiceanimale1)
                PicAnimale1.Image = ImageList1.Images(indiceanimale1)
                imgvista(indiceanimale1) = True
                numeroimgviste += 1
                Do
                    indiceanimale2 = sorteggio.Next(0, 7)
                Loop While imgvista(indiceanimale2)
                PicAnimale2.Image = ImageList1.Images(indiceanimale2)
                imgvista(indiceanimale2) = True
                numeroimgviste += 1
                'calcolo numero animali---------------------------------------------------------------------------------------------------
                Do
                    ' Fence 1 gets 1 to 6 and fence 2 gets 1 to 4, redrawn until they differ by at
                    ' least 2; for example, 5 and 2 are kept while 3 and 2 are drawn again, so a
                    ' round is never a tie or off by one.
                    numeroanimali1 = sorteggio.Next(1, 7)
                    numeroanimali2 = sorteggio.Next(1, 5)
                Loop While Not ((numeroanimali1 - numeroanimali2 > 1) Or (numeroanimali2 - numeroanimali1 > 1))
                ' Clonazione1 fills fence 1 and then calls Clonazione2 for fence 2. It may lower
                ' numeroanimali1 and raise numeroanimali2 when a clone finds no space, so
                ' recintogiusto must be computed after this call, from the adjusted counts.
                Clonazione1(PicAnimale1, PanelRecinto1, numeroanimali1)
                Select Case sottotipo
                    Case 1

                        LblInfo.Text = "CLICCA SULLA PORTA DEL RECINTO CON PIÙ ANIMALI"
                        If numeroanimali1 > numeroanimali2 Then recintogiusto = 1 Else recintogiusto = 2
                    Case 2
                        LblInfo.Text = "CLICCA SULLA PORTA DEL RECINTO CON MENO ANIMALI"
                        If numeroanimali1 > numeroanimali2 Then recintogiusto = 2 Else recintogiusto = 1
                End Select
            Case 2
                Contenitore.BackgroundImage = My.Resources.sfondo_prato
                BtnScelta1.Visible = False
                BtnScelta2.Visible = False
                PanelRecinto1.Visible = False
                PanelRecinto2.Visible = False
                PanelMaghetti.Visible = True
                PanelAnimali.Visible = True
                For I = 0 To 5
                    PicAnimals(I).Visible = False
                    PicMaghetti(I).Visible = False
                Next
                LblInfo.Text = "DAI UN ANIMALE A OGNI MAGHETTO, POI PREMI OK"
                ' The player's count restarts at 0 each round; BtnAnimale reveals the picture at
                ' this index.
                numeroanimali2 = 0
                ' scelta casuale maghetti----------------------------------------------------------------------------------
                Do
                    ' Gives 0 to 5; the pictures at indices 0 through numeromaghetti are shown, so
                    ' a value of 3 shows four and needs four animals.
                    numeromaghetti = sorteggio.Next(0, 6)
                Loop While numeromaghetti = ultimouscito
                ultimouscito = numeromaghetti
                For I = 0 To numeromaghetti
                    PicMaghetti(I).Visible = True
                Next
                'scelta animale------------------------------------------------------------------------------------
                If numeroimgviste = 6 Then
                    For I As Integer = 0 To 6
                        imgvista(I) = False
                    Next
                    numeroimgviste = 0
                End If
                ' Only one picture is drawn per hand-out round, and the reset just above keeps at
                ' least one undrawn index available.
                Do
                    indiceanimale1 = sorteggio.Next(0, 7)
                Loop While imgvista(indiceanimale1)
                ' All six animal pictures get the same image; the add and remove buttons only
                ' change which ones are visible.
                For I As Integer = 0 To 5
                    PicAnimals(I).Image = ImageList1.Images(indiceanimale1)
                Next
                imgvista(indiceanimale1) = True
                numeroimgviste += 1
                BtnOk.Visible = True
                BtnAnimale.Visible = True
                LblAggiungi.Visible = True
                BtnOk.Enabled = True
                BtnAnimale.Enabled = True
        End Select

    End Sub
    ''' <summary>
    ''' Places n copies of the template at random, non-overlapping spots in the panel by rejection
    ''' sampling: each copy tries up to 30000 positions against the rectangles already placed. The
    ''' loop runs n times even though numeroanimali1 changes inside it.
    ''' </summary>
    Private Sub Clonazione1(pbOriginale As PictureBox, pannelloDestinazione As Panel, n As Integer)
        Dim listaPosizioni As New List(Of Rectangle)

        ' Pulisce il pannello
        pannelloDestinazione.Controls.Clear()

        For i As Integer = 1 To n
            Dim pb As New PictureBox With {
                    .Size = pbOriginale.Size,
                    .Image = pbOriginale.Image,
                    .SizeMode = pbOriginale.SizeMode,
                    .BackColor = pbOriginale.BackColor
                }

            Dim spostato As Boolean = False
            Dim tentativiLocali As Integer = 0
            Dim maxTentativi As Integer = 30000

            While Not spostato AndAlso tentativiLocali < maxTentativi
                tentativiLocali += 1
                ' Next excludes its upper bound, so X runs from 0 to panel width minus clone width
                ' minus 1 and the clone lies fully inside the panel; Y works the same way.
                Dim nuovoX As Integer = sorteggio.Next(0, pannelloDestinazione.Width - pb.Width)
                Dim nuovoY As Integer = sorteggio.Next(0, pannelloDestinazione.Height - pb.Height)
                Dim nuovoRect As New Rectangle(nuovoX, nuovoY, pb.Width, pb.Height)

                Dim hasOverlap As Boolean = False
                For Each r As Rectangle In listaPosizioni
                    ' IntersectsWith needs a shared area, so clones may touch edge to edge but
                    ' never cover each other.
                    If nuovoRect.IntersectsWith(r) Then
                        hasOverlap = True
                        Exit For
                    End If
                Next

                If Not hasOverlap Then
                    pb.Location = New Point(nuovoX, nuovoY)
                    listaPosizioni.Add(nuovoRect)
                    pb.Visible = True
                    spostato = True
                End If
            End While

            ' A placed copy joins the panel; a copy with no free spot is dropped, and the counts
            ' are changed so that what is shown still decides the answer. For example, planned
            ' counts of 3 and 2 become 2 against 3.
            If spostato Then
                pannelloDestinazione.Controls.Add(pb)
            Else
                ' Diminuisci il numero di animali visibili nel primo recinto
                numeroanimali1 = numeroanimali1 - 1

                ' Se ora il numero di animali del primo recinto coincide con quello del secondo
                ' incrementa il numero del secondo recinto
                If numeroanimali1 = numeroanimali2 Then
                    numeroanimali2 = numeroanimali2 + 1
                End If
                ' Se entrambi i recinti hanno 4 animali, incrementa numeroanimali2
                If numeroanimali1 = 4 And numeroanimali2 = 4 Then
                    numeroanimali2 = numeroanimali2 + 1
                End If

            End If
        Next
        ' The template is hidden so that only the clones are visible.
        PicAnimale1.Visible = False
        ' Fence 2 is filled only here, with numeroanimali2 read after any adjustment made above.
        Clonazione2(PicAnimale2, PanelRecinto2, numeroanimali2)
    End Sub
    ''' <summary>
    ''' Uses the same placement as Clonazione1 with up to 20000 tries per copy; a copy with no free
    ''' spot is not added and no count is changed.
    ''' </summary>
    Private Sub Clonazione2(pbOriginale As PictureBox, pannelloDestinazione As Panel, n As Integer)
        Dim listaPosizioni As New List(Of Rectangle)

        ' Pulisce il pannello
        pannelloDestinazione.Controls.Clear()

        For i As Integer = 1 To n
            Dim pb As New PictureBox With {
                    .Size = pbOriginale.Size,
                    .Image = pbOriginale.Image,
                    .SizeMode = pbOriginale.SizeMode,
                    .BackColor = pbOriginale.BackColor
                }

            Dim spostato As Boolean = False
            Dim tentativiLocali As Integer = 0
            Dim maxTentativi As Integer = 20000

            While Not spostato AndAlso tentativiLocali < maxTentativi
                tentativiLocali += 1
                Dim nuovoX As Integer = sorteggio.Next(0, pannelloDestinazione.Width - pb.Width)
                Dim nuovoY As Integer = sorteggio.Next(0, pannelloDestinazione.Height - pb.Height)
                Dim nuovoRect As New Rectangle(nuovoX, nuovoY, pb.Width, pb.Height)

                Dim hasOverlap As Boolean = False
                For Each r As Rectangle In listaPosizioni
                    If nuovoRect.IntersectsWith(r) Then
                        hasOverlap = True
                        Exit For
                    End If
                Next

                If Not hasOverlap Then
                    pb.Location = New Point(nuovoX, nuovoY)
                    listaPosizioni.Add(nuovoRect)
                    pb.Visible = True
                    spostato = True
                End If
            End While

            If spostato Then
                pannelloDestinazione.Controls.Add(pb)

            End If
        Next
        PicAnimale2.Visible = False
    End Sub

    '------------------------------------------------------------------------------------------------------------
    Private Sub Btnscelta1_Click_1(sender As Object, e As EventArgs) Handles BtnScelta1.Click
        ' Both fence buttons are disabled before judging, so extra clicks during the one-second
        ' outcome can't score twice; NuovoOggetto enables them again.
        BtnScelta1.Enabled = False
        BtnScelta2.Enabled = False
        If recintogiusto = 1 Then RispostaEsatta() Else RispostaSbagliata()
    End Sub

    Private Sub Btnscelta2_Click_1(sender As Object, e As EventArgs) Handles BtnScelta2.Click
        BtnScelta1.Enabled = False
        BtnScelta2.Enabled = False
        If recintogiusto = 2 Then RispostaEsatta() Else RispostaSbagliata()
    End Sub
    '--------------------------------------------------------------------------------------------------------
    Private Sub BtnAnimale_Click(sender As Object, e As EventArgs) Handles BtnAnimale.Click
        BtnCancella.Visible = True
        LblCancella.Visible = True
        'aggiunge un animale------------------------------------------------------------------------------------
        PicAnimals(numeroanimali2).Visible = True
        numeroanimali2 += 1
        If numeroanimali2 > 5 Then BtnAnimale.Visible = False
    End Sub
    Private Sub BtnCancella_Click(sender As Object, e As EventArgs) Handles BtnCancella.Click
        ' At zero there is nothing to remove.
        If numeroanimali2 = 0 Then
            Exit Sub
        End If

        ' Hides index count minus one, then decrements, which reverses one BtnAnimale click
        ' exactly.
        PicAnimals(numeroanimali2 - 1).Visible = False
        numeroanimali2 -= 1
        ' Shows the add button again in case it was hidden at six.
        BtnAnimale.Visible = True
    End Sub
    Private Sub BtnOk_Click_1(sender As Object, e As EventArgs) Handles BtnOk.Click
        BtnOk.Enabled = False
        BtnAnimale.Enabled = False
        ' The answer is correct when the revealed count equals the visible PicMaghetti count,
        ' numeromaghetti + 1. OK and add stay disabled until RispostaSbagliata enables them or a
        ' new round starts.
        If numeroanimali2 = numeromaghetti + 1 Then RispostaEsatta() Else RispostaSbagliata()
    End Sub
    ''' <summary>
    ''' Runs when punti reaches 10. It hides the main layout, records the test in
    ''' provasuperatacorrispondenza and provesuperate, fills the message for tests 1 to 4, then
    ''' writes the embedded video to a temp file and plays it. The message and market button appear
    ''' from PlayStateChange when playback ends, or at once if setting up playback throws.
    ''' </summary>
    Private Sub Provasuperata()
        TableLayoutPanel1.Visible = False
        provasuperatacorrispondenza = True
        provesuperate += 1
        LblInfo.Text = ""
        LblInfo.Enabled = False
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
        ' The bytes go to disk because the player is given a file path through URL; the same temp
        ' file name is overwritten on every run.
        Dim videoData As Byte() = My.Resources.consegna_draghetto ' risorsa MP4 incorporata
        ' Percorso temporaneo disponibile nel modulo condiviso
        tempPath = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "tempVideo.mp4")

        ' Scrive i dati del video incorporato sul file temporaneo
        System.IO.File.WriteAllBytes(tempPath, videoData)

        Try
            AxWindowsMediaPlayer1.uiMode = "none"
            ' Configura il volume e lo stato di mute
            AxWindowsMediaPlayer1.settings.volume = 80
            AxWindowsMediaPlayer1.settings.mute = False

            ' Imposta il file URL su quello temporaneo
            AxWindowsMediaPlayer1.URL = tempPath
            AxWindowsMediaPlayer1.BringToFront()
            AxWindowsMediaPlayer1.Ctlcontrols.play()

            AxWindowsMediaPlayer1.stretchToFit = True
            AxWindowsMediaPlayer1.Visible = True

        Catch ex As Exception
            ' If the player can't be set up, this does the end-of-video step instead: centred
            ' message, a 140-pixel market button in column 1, and the game area hidden.
            AxWindowsMediaPlayer1.Visible = False
            MessageBox.Show("IL VIDEO NON PUO' ESSERE RIPRODOTTO, MA PUOI COMUNQUE CONTINUARE IL GIOCO.")
            TableLayoutPanel1.Visible = True
            Contenitore.Visible = False
            LblProvaSuperata.Left = CInt((Me.ClientSize.Width - LblProvaSuperata.Width) / 2)
            LblProvaSuperata.Top = CInt((Me.ClientSize.Height - LblProvaSuperata.Height) / 2)
            LblProvaSuperata.Visible = True
            LblProvaSuperata.BringToFront()
            BtnMarket.Size = New Size(140, 56)
            TableLayoutPanel1.SetColumn(BtnMarket, 1)
            BtnMarket.Visible = True
        End Try
    End Sub
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As _WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        If e.newState = 8 Then ' 8 = wmppsMediaEnded
            ' Pauses the UI thread for one second after the video ends, then closes the player,
            ' clears URL, shows the message and a 270-pixel market button, and hides the score and
            ' TableLayoutPanel2.
            Thread.Sleep(1000)
            AxWindowsMediaPlayer1.Visible = False
            AxWindowsMediaPlayer1.close()
            AxWindowsMediaPlayer1.URL = ""
            TableLayoutPanel1.Visible = True
            Panel2.Visible = True
            Panel2.Visible = True
            Contenitore.Visible = True
            LblProvaSuperata.BringToFront()
            LblProvaSuperata.Visible = True
            BtnMarket.Size = New Size(270, 56)
            TableLayoutPanel1.SetColumn(BtnMarket, 1)
            TableLayoutPanel2.Visible = False
            BtnMarket.Visible = True
            LblPunti.Visible = False
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
        End If
    End Sub
    ''' <summary>
    ''' Shows a fixed information dialog about the program.
    ''' </summary>
    Private Sub INFOPROGRAMMAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INFOPROGRAMMAToolStripMenuItem.Click
        MessageBox.Show("MathMagicSchool - Versione 1.0" & vbCrLf &
    "Progettato e realizzato da Maria Rossi, con la collaborazione di Paolo Bianchi, che l'autrice ringrazia sentitamente per il preziosissimo supporto tecnico." & vbCrLf &
    "Data di rilascio: Giugno 2026" & vbCrLf &
    "Copyright © 2026 Maria Rossi. Tutti i diritti riservati." & vbCrLf &
    "Sito dell'autrice: https://www.autrice.example", "Informazioni sul programma")


    End Sub
    '--------------------------------------------------------------------------------------------------------------
    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EsciToolStripMenuItem.Click
        Dim result As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            ' Application.Exit raises FormClosing with a reason other than UserClosing, so
            ' Form_closing does not ask a second time.
            Application.Exit() ' Chiude l'applicazione
        End If
    End Sub

    ''' <summary>
    ''' Only a user close asks for confirmation; No cancels the close, and Yes exits the whole
    ''' application, not only this form.
    ''' </summary>
    Private Sub Form_closing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Gestione del pulsante X
        If e.CloseReason = CloseReason.UserClosing Then
            Dim result As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then
                e.Cancel = True ' Annulla la chiusura
            Else
                Application.Exit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles aiutolettura. Each function registered with AM reads the flag when it runs, so the
    ''' change applies at once without registering again; a hand cursor on LblInfo marks that
    ''' reading help is on.
    ''' </summary>
    Private Sub ATTIVAAIUTOLETTURAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATTIVAAIUTOLETTURAToolStripMenuItem.Click
        If aiutolettura = True Then
            aiutolettura = False
            LblInfo.Cursor = Cursors.Default
            ATTIVAAIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
        Else
            aiutolettura = True
            ' --- Riproduzione del suono ---
            Try
                ' Background mode returns at once, so the message box appears while the clip
                ' plays; a playback error is reported, but the flag stays on.
                My.Computer.Audio.Play(My.Resources.aiutolettura, AudioPlayMode.Background)
            Catch ex As Exception
                MessageBox.Show("Errore durante la riproduzione del suono: " & ex.Message)
            End Try
            MsgBox("HAI ATTIVATO L'AIUTO ALLA LETTURA. PASSA IL MOUSE SUL TESTO PER SENTIRE IL COMANDO VOCALE")
            LblInfo.Cursor = Cursors.Hand
            ATTIVAAIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If
    End Sub

    Private Sub DisattivaSuoniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisattivaSuoniToolStripMenuItem.Click
        ' suoni is read by RispostaEsatta and RispostaSbagliata before each outcome sound.
        If suoni Then
            suoni = False
            DisattivaSuoniToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            suoni = True
            DisattivaSuoniToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If
    End Sub
    '=========================================================================================================================================
    Private Sub MagicMarketToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MagicMarketToolStripMenuItem.Click
        ' Saves this window's state and bounds for Form_VisibleChanged, and stops background audio
        ' before switching forms.
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmMarket.Show()
        Me.Hide()
    End Sub

    Private Sub BtnMarket_Click(sender As Object, e As EventArgs) Handles BtnMarket.Click
        ' Same steps as the Magic Market menu item, reached from the button shown after the test
        ' is passed.
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmMarket.Show()
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Async Sub, so the one-second Await frees the UI thread and resumes on it. At 10 points it
    ''' goes straight to Provasuperata, with no sound, picture or new round. For example, the sixth
    ''' correct answer makes punti 6, and the following NuovoOggetto starts the first hand-out
    ''' round.
    ''' </summary>
    Private Async Sub RispostaEsatta()
        punti += 1
        LblPunti.Text = $"Punti: {punti}"
        LblPunti.Visible = True
        If punti = 10 Then
            Provasuperata()
        Else
            ' The sound plays to the end before the picture appears, because PlaySound uses
            ' PlaySync.
            If suoni Then PlayVictorySound()
            If tipo = 1 Then
                PicEsito.Image = My.Resources.gufo_felice
            Else
                PicEsito.Image = My.Resources.fenice_felice
            End If
            PicEsito.BringToFront()
            PicEsito.Visible = True
            Await Task.Delay(1000)  ' Mostra l'esito per 1 secondo
            NuovoOggetto()
        End If
    End Sub

    ''' <summary>
    ''' No point is removed. A wrong fence answer moves to a fresh round after one second.
    ''' </summary>
    Private Async Sub RispostaSbagliata()
        If suoni Then PlayFailureSound()
        If tipo = 1 Then
            PicEsito.Image = My.Resources.drago_arrabbiato
            PicEsito.BringToFront()
            PicEsito.Visible = True
            Await Task.Delay(1000)  ' Mostra l'errore per 1 secondo
            NuovoOggetto()
        Else
            ' A wrong hand-out answer keeps the round and the animals already revealed, then
            ' enables OK and add again so the player can correct the count.
            PicEsito.Image = My.Resources.gatto_arrabbiato
            PicEsito.BringToFront()
            PicEsito.Visible = True
            Await Task.Delay(1000)  ' Mostra l'errore per 1 secondo
            LblInfo.Text = "CORREGGI L'ERRORE"
            PicEsito.Visible = False
            BtnAnimale.Enabled = True
            BtnOk.Enabled = True
        End If
    End Sub
End Class
