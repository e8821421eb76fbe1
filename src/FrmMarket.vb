''' <summary>
''' The Magic Market entrance. Each department button opens its trial; a passed trial's button can
''' no longer be chosen, and once all four are passed the market shows the end of the game.
''' </summary>
Public Class FrmMarket

    ''' <summary>
    ''' The pointer must rest 500 ms on a registered control before its clip starts, and a control
    ''' whose clip started less than 1000 ms ago stays silent when rested on again.
    ''' </summary>
    Private AM As New AudioManager(500, 1000)

    ''' <summary>
    ''' Each function reads aiutolettura when the hover delay ends, not when it is registered, so
    ''' the menu toggle takes effect without registering again. Returning Nothing makes AudioManager
    ''' skip the play. All five clips play once and stop when the pointer leaves their control.
    ''' </summary>
    Public Sub RegistraControlli()
        AM.Register(LblInfo, Function()
                                 If Not aiutolettura Then Return Nothing
                                 Return My.Resources.magicmarket
                             End Function, False, True)
        AM.Register(BtnBacchetta, Function()
                                      If Not aiutolettura Then Return Nothing
                                      Return My.Resources.btn_ordine
                                  End Function, False, True)
        AM.Register(BtnCappello, Function()
                                     If Not aiutolettura Then Return Nothing
                                     Return My.Resources.btn_unonessuno
                                 End Function, False, True)
        AM.Register(BtnDraghetto, Function()
                                      If Not aiutolettura Then Return Nothing
                                      Return My.Resources.btn_piumeno
                                  End Function, False, True)
        AM.Register(BtnScopa, Function()
                                  If Not aiutolettura Then Return Nothing
                                  Return My.Resources.btn_soprasotto
                              End Function, False, True)
    End Sub

    Private Sub FrmMarket_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RegistraControlli()
    End Sub

    Private Sub FrmMarket_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Shown fires only on the first display, after VisibleChanged has applied any stored
        ' layout, so the first appearance is centered. Later returns keep the stored location.
        CenterToScreen()
    End Sub

    ''' <summary>
    ''' A hidden form shown again raises VisibleChanged every time, so layout, menu texts and
    ''' buttons are refreshed on each return from a trial.
    ''' </summary>
    Private Sub FrmMarket_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then
            ' A maximized or minimized state is restored alone. Size, and location when one was
            ' stored, are copied only for a normal window, with StartPosition set to Manual so the
            ' location is kept.
            Me.WindowState = LayoutManager.LastState
            If LayoutManager.LastState = FormWindowState.Normal Then
                Me.Size = LayoutManager.LastSize
                If LayoutManager.HasLocation Then
                    Me.StartPosition = FormStartPosition.Manual
                    Me.Location = LayoutManager.LastLocation
                End If
            End If
            ' The menu texts name the action a click will take; a trial may have changed the flags.
            If aiutolettura Then
                ATTIVAAIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
            Else
                ATTIVAAIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
            End If
            If suoni Then
                DisattivaSuoniToolStripMenuItem.Text = "DISATTIVA SUONI"
            Else
                DisattivaSuoniToolStripMenuItem.Text = "ATTIVA SUONI"
            End If

            ' The flags are read only when the market becomes visible, so a flag changed while it
            ' shows takes effect after the next Hide and Show.
            BtnBacchetta.Enabled = Not provasuperataclassificazione
            BtnCappello.Enabled = Not provasuperataquantificatori
            BtnDraghetto.Enabled = Not provasuperatacorrispondenza
            BtnScopa.Enabled = Not provasuperatatopologia
            ' With three trials passed, the three buttons stay visible but disabled. Only when all
            ' four flags hold are the buttons hidden and the closing text shown, and nothing here
            ' makes them visible again.
            If provasuperataclassificazione And provasuperataquantificatori And provasuperatacorrispondenza And provasuperatatopologia Then
                Me.BackgroundImage = My.Resources.sfondo_school
                BtnBacchetta.Visible = False
                BtnCappello.Visible = False
                BtnDraghetto.Visible = False
                BtnScopa.Visible = False
                LblInfo.Text = "COMPLIMENTI! HAI CONQUISTATO TUTTI E QUATTRO GLI OGGETTI MAGICI:" & vbCrLf & "ORA SEI PRONTO PER LA SCUOLA DI MAGIA!"
            End If
        End If
    End Sub

    ' REPARTI
    Private Sub BtnBacchetta_Click(sender As Object, e As EventArgs) Handles BtnBacchetta.Click
        ' The layout is saved while this window still shows its current bounds, which lets
        ' MarketTests see the bounds carried between market and trial. Stopping My.Computer.Audio
        ' also silences a hover clip still playing.
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        ' This is the default form instance, the same object each time, so a trial left through
        ' the menu keeps its points when reopened.
        FrmClassificazione.Show()
        Me.Hide()
    End Sub

    Private Sub BtnCappello_Click(sender As Object, e As EventArgs) Handles BtnCappello.Click
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmQuantificatori.Show()
        Me.Hide()
    End Sub

    Private Sub BtnDraghetto_Click(sender As Object, e As EventArgs) Handles BtnDraghetto.Click
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmConfronto.Show()
        Me.Hide()
    End Sub

    Private Sub BtnScopa_Click(sender As Object, e As EventArgs) Handles BtnScopa.Click
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmTopologico.Show()
        Me.Hide()
    End Sub

    ' MENU
    Private Sub ATTIVAAIUTOLETTURAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATTIVAAIUTOLETTURAToolStripMenuItem.Click
        ' Turning the aid on plays the announcement in the background, so it keeps playing behind
        ' the modal MsgBox. A playback error is shown in a box, not thrown. Only LblInfo's cursor
        ' marks the aid, although the buttons are registered too.
        If aiutolettura = True Then
            aiutolettura = False
            LblInfo.Cursor = Cursors.Default
            ATTIVAAIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
        Else
            aiutolettura = True
            Try
                My.Computer.Audio.Play(My.Resources.aiutolettura, AudioPlayMode.Background)
            Catch ex As Exception
                MessageBox.Show("Errore durante la riproduzione del suono: " & ex.Message)
            End Try
            MsgBox("HAI ATTIVATO L'AIUTO ALLA LETTURA. PASSA IL MOUSE SUL TESTO PER SENTIRE IL COMANDO VOCALE")
            LblInfo.Cursor = Cursors.Hand
            ATTIVAAIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If
    End Sub

    ''' <summary>
    ''' Only the flag and the menu text change; no other code in this form reads suoni.
    ''' </summary>
    Private Sub DisattivaSuoniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisattivaSuoniToolStripMenuItem.Click
        If suoni = True Then
            suoni = False
            DisattivaSuoniToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            suoni = True
            DisattivaSuoniToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If
    End Sub

    ''' <summary>
    ''' Application.Exit closes the forms with CloseReason.ApplicationExitCall, so Form_closing
    ''' below lets them go without asking again.
    ''' </summary>
    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EsciToolStripMenuItem.Click
        If MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub

    Private Sub Form_closing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' FrmIntro, hidden, is the main form, so closing this window must end the program itself.
        If e.CloseReason = CloseReason.UserClosing Then
            If MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                e.Cancel = True
            Else
                Application.Exit()
            End If
        End If
    End Sub

End Class
