<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmIntro
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIntro))
        Me.LblCiao = New System.Windows.Forms.Label()
        Me.BoxNome = New System.Windows.Forms.TextBox()
        Me.LblPosta = New System.Windows.Forms.Label()
        Me.PicColomba = New System.Windows.Forms.PictureBox()
        Me.PicBusta = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.LblNomeBusta = New System.Windows.Forms.Label()
        Me.LblInvito = New System.Windows.Forms.Label()
        Me.BtnNo = New System.Windows.Forms.Button()
        Me.BtnSì = New System.Windows.Forms.Button()
        Me.PicAudio = New System.Windows.Forms.PictureBox()
        Me.BtnSalta = New System.Windows.Forms.Button()
        CType(Me.PicColomba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBusta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAudio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblCiao
        '
        Me.LblCiao.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblCiao.AutoSize = True
        Me.LblCiao.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblCiao.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCiao.Location = New System.Drawing.Point(210, 9)
        Me.LblCiao.Name = "LblCiao"
        Me.LblCiao.Size = New System.Drawing.Size(415, 41)
        Me.LblCiao.TabIndex = 0
        Me.LblCiao.Text = "CIAO, COME TI CHIAMI?"
        '
        'BoxNome
        '
        Me.BoxNome.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BoxNome.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxNome.Location = New System.Drawing.Point(260, 63)
        Me.BoxNome.Name = "BoxNome"
        Me.BoxNome.Size = New System.Drawing.Size(310, 48)
        Me.BoxNome.TabIndex = 1
        Me.BoxNome.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblPosta
        '
        Me.LblPosta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblPosta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblPosta.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPosta.Location = New System.Drawing.Point(49, 9)
        Me.LblPosta.Name = "LblPosta"
        Me.LblPosta.Size = New System.Drawing.Size(798, 82)
        Me.LblPosta.TabIndex = 2
        Me.LblPosta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblPosta.Visible = False
        '
        'PicColomba
        '
        Me.PicColomba.Image = My.Resources.Resources.colomba_lettera
        Me.PicColomba.Location = New System.Drawing.Point(-42, -49)
        Me.PicColomba.Name = "PicColomba"
        Me.PicColomba.Size = New System.Drawing.Size(85, 99)
        Me.PicColomba.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicColomba.TabIndex = 3
        Me.PicColomba.TabStop = False
        '
        'PicBusta
        '
        Me.PicBusta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PicBusta.BackColor = System.Drawing.Color.Transparent
        Me.PicBusta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBusta.Image = My.Resources.Resources.busta2
        Me.PicBusta.Location = New System.Drawing.Point(258, 219)
        Me.PicBusta.Name = "PicBusta"
        Me.PicBusta.Size = New System.Drawing.Size(406, 364)
        Me.PicBusta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBusta.TabIndex = 4
        Me.PicBusta.TabStop = False
        '
        'Timer1
        '
        '
        'Timer2
        '
        '
        'LblNomeBusta
        '
        Me.LblNomeBusta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblNomeBusta.AutoSize = True
        Me.LblNomeBusta.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.LblNomeBusta.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNomeBusta.Location = New System.Drawing.Point(354, 360)
        Me.LblNomeBusta.Name = "LblNomeBusta"
        Me.LblNomeBusta.Size = New System.Drawing.Size(72, 22)
        Me.LblNomeBusta.TabIndex = 5
        Me.LblNomeBusta.Text = "Label1"
        Me.LblNomeBusta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblInvito
        '
        Me.LblInvito.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblInvito.BackColor = System.Drawing.Color.Transparent
        Me.LblInvito.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInvito.Location = New System.Drawing.Point(30, 1)
        Me.LblInvito.Name = "LblInvito"
        Me.LblInvito.Size = New System.Drawing.Size(830, 521)
        Me.LblInvito.TabIndex = 6
        Me.LblInvito.Text = resources.GetString("LblInvito.Text")
        Me.LblInvito.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnNo
        '
        Me.BtnNo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnNo.BackColor = System.Drawing.Color.Gold
        Me.BtnNo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnNo.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNo.Location = New System.Drawing.Point(99, 509)
        Me.BtnNo.Name = "BtnNo"
        Me.BtnNo.Size = New System.Drawing.Size(236, 54)
        Me.BtnNo.TabIndex = 7
        Me.BtnNo.Text = "NO, VOGLIO USCIRE"
        Me.BtnNo.UseVisualStyleBackColor = False
        '
        'BtnSì
        '
        Me.BtnSì.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnSì.BackColor = System.Drawing.Color.Gold
        Me.BtnSì.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSì.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSì.Location = New System.Drawing.Point(523, 511)
        Me.BtnSì.Name = "BtnSì"
        Me.BtnSì.Size = New System.Drawing.Size(233, 54)
        Me.BtnSì.TabIndex = 7
        Me.BtnSì.Text = "SÌ, NON VEDO L'ORA!"
        Me.BtnSì.UseVisualStyleBackColor = False
        '
        'PicAudio
        '
        Me.PicAudio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicAudio.BackColor = System.Drawing.Color.Transparent
        Me.PicAudio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicAudio.Image = My.Resources.Resources.icona_audio
        Me.PicAudio.Location = New System.Drawing.Point(791, 9)
        Me.PicAudio.Name = "PicAudio"
        Me.PicAudio.Size = New System.Drawing.Size(56, 67)
        Me.PicAudio.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicAudio.TabIndex = 8
        Me.PicAudio.TabStop = False
        '
        'BtnSalta
        '
        Me.BtnSalta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnSalta.BackColor = System.Drawing.Color.PaleTurquoise
        Me.BtnSalta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSalta.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalta.Location = New System.Drawing.Point(12, 509)
        Me.BtnSalta.Name = "BtnSalta"
        Me.BtnSalta.Size = New System.Drawing.Size(262, 56)
        Me.BtnSalta.TabIndex = 9
        Me.BtnSalta.Text = "SALTA L'INTRODUZIONE"
        Me.BtnSalta.UseVisualStyleBackColor = False
        '
        'FrmIntro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(884, 636)
        Me.Controls.Add(Me.BtnSalta)
        Me.Controls.Add(Me.PicAudio)
        Me.Controls.Add(Me.BtnSì)
        Me.Controls.Add(Me.BtnNo)
        Me.Controls.Add(Me.LblInvito)
        Me.Controls.Add(Me.LblNomeBusta)
        Me.Controls.Add(Me.PicBusta)
        Me.Controls.Add(Me.PicColomba)
        Me.Controls.Add(Me.LblPosta)
        Me.Controls.Add(Me.BoxNome)
        Me.Controls.Add(Me.LblCiao)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmIntro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "C’È POSTA PER TE!"
        CType(Me.PicColomba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBusta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAudio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblCiao As Label
    Friend WithEvents BoxNome As TextBox
    Friend WithEvents LblPosta As Label
    Friend WithEvents PicColomba As PictureBox
    Friend WithEvents PicBusta As PictureBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents LblNomeBusta As Label
    Friend WithEvents LblInvito As Label
    Friend WithEvents BtnNo As Button
    Friend WithEvents BtnSì As Button
    Friend WithEvents PicAudio As PictureBox
    Friend WithEvents BtnSalta As Button
End Class
