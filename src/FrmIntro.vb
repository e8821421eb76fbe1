' Runs a one-time animated intro. Pressing Enter in the name box shows a greeting and plays a
' bell, and Timer1 starts. Timer1 moves a dove in and then hands over to Timer2, which reveals an
' envelope addressed to the name. Clicking the envelope shows the invitation. Accepting or
' skipping saves the layout, opens FrmMarket and hides this form, while refusing or closing asks
' before exiting. The tempo counters are never reset, so each stage runs once per form instance.
Imports System.IO
Imports System.Media

Public Class FrmIntro
    Dim nome As String
    Dim tempo As Integer
    Dim tempo2 As Integer
    ''' <summary>
    ''' Any playback exception is swallowed, so a bad resource or audio device never interrupts the
    ''' intro.
    ''' </summary>
    Private Sub PlaySoundFromResources(resStream As UnmanagedMemoryStream)

        Try
            Using player As New SoundPlayer(resStream)
                player.Play() ' Play in background thread
            End Using
        Catch ex As Exception
            ' Gli errori di riproduzione (file non supportato, dispositivo audio) vengono ignorati
        End Try
    End Sub

    Private Sub PlaySoundConsegna()
        ' Check if the resource isn't Nothing before playing
        If My.Resources.consegnalettera2 IsNot Nothing Then
            PlaySoundFromResources(My.Resources.consegnalettera2)
        End If
    End Sub
    Private Sub PlaySoundInvito()
        ' Check if the resource isn't Nothing before playing
        If My.Resources.invito2 IsNot Nothing Then
            PlaySoundFromResources(My.Resources.invito2)
        End If
    End Sub

    Private Sub BoxNome_KeyDown(sender As Object, e As KeyEventArgs) Handles BoxNome.KeyDown
        ' Only Enter submits. The upper-cased name feeds both the greeting and the envelope label.
        If e.KeyCode = Keys.Enter Then
            nome = BoxNome.Text
            'deve apparire scritto sempre in stampatello maiuscolo
            nome = nome.ToUpper
            LblCiao.Visible = False
            BoxNome.Visible = False
            LblPosta.Text = "BUONE NOTIZIE " & nome & "," & vbCrLf & "C’È POSTA PER TE!"
            LblNomeBusta.Text = "PER  " & nome
            LblPosta.Visible = True
            Timer1.Enabled = True
            ' Starting above and left of the form lets the dove fly in diagonally.
            PicColomba.Location = New Point(-42, -49)
            Timer1.Start()
            'suona campanello
            PlaySoundConsegna()
        End If
    End Sub

    Private Sub FrmIntro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackgroundImage = Nothing
        LblPosta.Visible = False
        PicBusta.Visible = False
        ' This position is temporary, because Timer2 recomputes it when the envelope appears.
        LblNomeBusta.Location = New Point(100, 135)
        PicColomba.Visible = False
        Timer1.Enabled = False
        Timer2.Enabled = False
        LblNomeBusta.Visible = False
        LblInvito.Visible = False
        BtnNo.Visible = False
        BtnSì.Visible = False
        PicAudio.Visible = False
    End Sub

    Private Sub Form_closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Other close reasons, such as the Application.Exit calls elsewhere in this form, skip the
        ' prompt. Answering No cancels the close.
        If (e.CloseReason = CloseReason.UserClosing) Then


            ' Mostra un messaggio di conferma solo se l'utente sta chiudendo il form
            ' È importante specificare il CloseReason per non mostrare il messaggio
            ' anche quando l'applicazione termina a seguito della chiusura del Form1
            If MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

                e.Cancel = True
            Else
                ' Chiude l'applicazione
                Application.Exit()

            End If
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        tempo = tempo + 1
        ' Ticks 1 to 35 only delay while the greeting is shown. Each later tick moves the dove 6
        ' right and 5 down and grows it by 5. From Left -42 it needs 49 moves to reach 252, ending
        ' at Top 196 and 245 pixels larger.
        If tempo > 35 Then
            PicColomba.Visible = True
            LblPosta.Visible = False
            PicColomba.Left += 6
            PicColomba.Top += 5
            PicColomba.Size = New Size(PicColomba.Size.Width + 5, PicColomba.Size.Height + 5)
            If PicColomba.Left >= 250 Then
                Timer1.Stop()
                ' Timer1 stops before Timer2 begins, so the two stages never overlap.
                Timer2.Enabled = True
                Timer2.Start()

            End If
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        tempo2 = tempo2 + 1
        ' The dove rests for 25 ticks before the envelope replaces it.
        If tempo2 > 25 Then
            PicColomba.Visible = False
            ' The envelope is centred horizontally at a fixed top of 219.
            PicBusta.Location = New Point((Me.Width - PicBusta.Width) \ 2, 219)
            PicBusta.Visible = True
            ' The label is centred horizontally and placed 50 pixels above the envelope's vertical
            ' middle.
            LblNomeBusta.Location = New Point((Me.Width - LblNomeBusta.Width) \ 2,
                      PicBusta.Top + PicBusta.Height / 2 - 50)
            LblNomeBusta.Visible = True
            LblPosta.Text = "CLICCA  SULLA BUSTA PER LEGGERE IL MESSAGGIO!"
            LblPosta.Visible = True
            Timer2.Enabled = False
        End If
    End Sub

    Private Sub PicBusta_Click(sender As Object, e As EventArgs) Handles PicBusta.Click
        PicBusta.Visible = False
        LblNomeBusta.Visible = False
        LblPosta.Visible = False
        ' Swapping the background is what turns the screen into the letter view.
        Me.BackgroundImage = My.Resources.sfondo_lettera4
        BtnSalta.Visible = False

        'messaggio 

        LblInvito.Visible = True
        BtnNo.Visible = True
        BtnSì.Visible = True
        PicAudio.Visible = True

    End Sub

    ''' <summary>
    ''' This does the same as BtnSalta, so the skip button bypasses the whole animation.
    ''' </summary>
    Private Sub BtnSì_Click(sender As Object, e As EventArgs) Handles BtnSì.Click
        LayoutManager.Salva(Me)
        FrmMarket.Show()
        Me.Hide()

    End Sub

    Private Sub BtnNo_Click(sender As Object, e As EventArgs) Handles BtnNo.Click
        ' Answering No here just leaves the invitation on screen.
        If MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ' Chiude l'applicazione
            Application.Exit()

        End If

    End Sub

    Private Sub PicAudio_Click(sender As Object, e As EventArgs) Handles PicAudio.Click

        'suona campanello
        PlaySoundInvito()
    End Sub

    Private Sub BtnSalta_Click(sender As Object, e As EventArgs) Handles BtnSalta.Click
        LayoutManager.Salva(Me)
        FrmMarket.Show()
        Me.Hide()
    End Sub

    Private Sub LblInvito_Click(sender As Object, e As EventArgs) Handles LblInvito.Click

    End Sub

End Class
