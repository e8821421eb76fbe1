<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmQuantificatori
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmQuantificatori))
        TableLayoutPanel1 = New TableLayoutPanel()
        LblPunti = New Label()
        BtnMarket = New Button()
        BtnVia = New Button()
        LblInfo3 = New Label()
        MenuStrip1 = New MenuStrip()
        ATTIVAAIUTOLETTURAToolStripMenuItem = New ToolStripMenuItem()
        DisattivaSuoniToolStripMenuItem = New ToolStripMenuItem()
        MagicMarketToolStripMenuItem = New ToolStripMenuItem()
        EsciToolStripMenuItem = New ToolStripMenuItem()
        INFOPROGRAMMAToolStripMenuItem = New ToolStripMenuItem()
        Contenitore = New PanelNoFlick()
        LblProvaSuperata = New Label()
        PanelPietre = New PanelNoFlick()
        picpietra = New PictureBox()
        PicEsito = New PictureBox()
        TableLayoutPanel2 = New TableLayoutPanel()
        BtnScelta1 = New Button()
        BtnScelta2 = New Button()
        BtnScelta3 = New Button()
        Panel1 = New PanelNoFlick()
        Panel2 = New PanelNoFlick()
        AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        ImageList1 = New ImageList(components)
        TableLayoutPanel1.SuspendLayout()
        MenuStrip1.SuspendLayout()
        Contenitore.SuspendLayout()
        PanelPietre.SuspendLayout()
        CType(picpietra, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicEsito, ComponentModel.ISupportInitialize).BeginInit()
        TableLayoutPanel2.SuspendLayout()
        CType(AxWindowsMediaPlayer1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.AutoSizeMode = AutoSizeMode.GrowAndShrink
        TableLayoutPanel1.BackColor = Color.Transparent
        TableLayoutPanel1.ColumnCount = 3
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9.94926F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 80.10149F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 9.94926F))
        TableLayoutPanel1.Controls.Add(LblPunti, 0, 1)
        TableLayoutPanel1.Controls.Add(BtnMarket, 0, 3)
        TableLayoutPanel1.Controls.Add(BtnVia, 2, 1)
        TableLayoutPanel1.Controls.Add(LblInfo3, 1, 1)
        TableLayoutPanel1.Controls.Add(MenuStrip1, 0, 0)
        TableLayoutPanel1.Controls.Add(Contenitore, 1, 2)
        TableLayoutPanel1.Controls.Add(TableLayoutPanel2, 1, 3)
        TableLayoutPanel1.Controls.Add(Panel1, 0, 2)
        TableLayoutPanel1.Controls.Add(Panel2, 2, 2)
        TableLayoutPanel1.Dock = DockStyle.Fill
        TableLayoutPanel1.Location = New Point(0, 0)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 5
        TableLayoutPanel1.RowStyles.Add(New RowStyle())
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 10.1010094F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 80.8080749F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 9.090908F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel1.Size = New Size(1002, 687)
        TableLayoutPanel1.TabIndex = 1
        ' 
        ' LblPunti
        ' 
        LblPunti.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        LblPunti.BackColor = Color.FromArgb(CByte(111), CByte(36), CByte(30))
        LblPunti.Font = New Font("Arial", 17.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblPunti.ForeColor = Color.White
        LblPunti.Location = New Point(0, 24)
        LblPunti.Margin = New Padding(0)
        LblPunti.Name = "LblPunti"
        LblPunti.Padding = New Padding(5, 0, 5, 0)
        LblPunti.Size = New Size(99, 64)
        LblPunti.TabIndex = 28
        LblPunti.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BtnMarket
        ' 
        BtnMarket.Anchor = AnchorStyles.None
        BtnMarket.BackColor = Color.FromArgb(CByte(111), CByte(36), CByte(30))
        BtnMarket.BackgroundImageLayout = ImageLayout.Stretch
        BtnMarket.Cursor = Cursors.Hand
        BtnMarket.Font = New Font("Arial", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnMarket.ForeColor = Color.White
        BtnMarket.Location = New Point(5, 611)
        BtnMarket.Name = "BtnMarket"
        BtnMarket.Size = New Size(89, 50)
        BtnMarket.TabIndex = 25
        BtnMarket.Text = "MAGIC MARKET"
        BtnMarket.UseVisualStyleBackColor = False
        BtnMarket.Visible = False
        ' 
        ' BtnVia
        ' 
        BtnVia.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        BtnVia.BackColor = Color.FromArgb(CByte(111), CByte(36), CByte(30))
        BtnVia.BackgroundImageLayout = ImageLayout.Stretch
        BtnVia.Cursor = Cursors.Hand
        BtnVia.Font = New Font("Arial", 21.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnVia.ForeColor = Color.White
        BtnVia.Location = New Point(904, 27)
        BtnVia.Name = "BtnVia"
        BtnVia.Size = New Size(95, 58)
        BtnVia.TabIndex = 19
        BtnVia.Text = "VIA"
        BtnVia.UseVisualStyleBackColor = False
        ' 
        ' LblInfo3
        ' 
        LblInfo3.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        LblInfo3.BackColor = Color.FromArgb(CByte(235), CByte(185), CByte(177))
        LblInfo3.Font = New Font("Arial", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblInfo3.Location = New Point(102, 24)
        LblInfo3.Name = "LblInfo3"
        LblInfo3.Padding = New Padding(5, 3, 0, 0)
        LblInfo3.Size = New Size(796, 64)
        LblInfo3.TabIndex = 18
        LblInfo3.Text = "PER CONQUISTARE IL CAPPELLO MAGICO SERVONO 10 PUNTI." & vbCrLf & "PREMI VIA PER INIZIARE."
        LblInfo3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MenuStrip1
        ' 
        MenuStrip1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        MenuStrip1.AutoSize = False
        MenuStrip1.BackColor = Color.FromArgb(CByte(140), CByte(49), CByte(38))
        TableLayoutPanel1.SetColumnSpan(MenuStrip1, 3)
        MenuStrip1.Dock = DockStyle.None
        MenuStrip1.Font = New Font("Segoe UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        MenuStrip1.Items.AddRange(New ToolStripItem() {ATTIVAAIUTOLETTURAToolStripMenuItem, DisattivaSuoniToolStripMenuItem, MagicMarketToolStripMenuItem, EsciToolStripMenuItem, INFOPROGRAMMAToolStripMenuItem})
        MenuStrip1.Location = New Point(0, 0)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.Size = New Size(1002, 24)
        MenuStrip1.TabIndex = 1
        MenuStrip1.Text = "MenuStrip1"
        ' 
        ' ATTIVAAIUTOLETTURAToolStripMenuItem
        ' 
        ATTIVAAIUTOLETTURAToolStripMenuItem.ForeColor = Color.White
        ATTIVAAIUTOLETTURAToolStripMenuItem.Name = "ATTIVAAIUTOLETTURAToolStripMenuItem"
        ATTIVAAIUTOLETTURAToolStripMenuItem.Size = New Size(173, 20)
        ATTIVAAIUTOLETTURAToolStripMenuItem.Text = " ATTIVA AIUTO LETTURA"
        ' 
        ' DisattivaSuoniToolStripMenuItem
        ' 
        DisattivaSuoniToolStripMenuItem.ForeColor = Color.White
        DisattivaSuoniToolStripMenuItem.Name = "DisattivaSuoniToolStripMenuItem"
        DisattivaSuoniToolStripMenuItem.Size = New Size(130, 20)
        DisattivaSuoniToolStripMenuItem.Text = "DISATTIVA SUONI"
        ' 
        ' MagicMarketToolStripMenuItem
        ' 
        MagicMarketToolStripMenuItem.Font = New Font("Segoe UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        MagicMarketToolStripMenuItem.ForeColor = Color.White
        MagicMarketToolStripMenuItem.Name = "MagicMarketToolStripMenuItem"
        MagicMarketToolStripMenuItem.Size = New Size(118, 20)
        MagicMarketToolStripMenuItem.Text = "MAGIC MARKET"
        ' 
        ' EsciToolStripMenuItem
        ' 
        EsciToolStripMenuItem.Font = New Font("Segoe UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        EsciToolStripMenuItem.ForeColor = Color.White
        EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        EsciToolStripMenuItem.Size = New Size(121, 20)
        EsciToolStripMenuItem.Text = "ESCI DAL GIOCO"
        ' 
        ' INFOPROGRAMMAToolStripMenuItem
        ' 
        INFOPROGRAMMAToolStripMenuItem.ForeColor = Color.White
        INFOPROGRAMMAToolStripMenuItem.Name = "INFOPROGRAMMAToolStripMenuItem"
        INFOPROGRAMMAToolStripMenuItem.Size = New Size(140, 20)
        INFOPROGRAMMAToolStripMenuItem.Text = "INFO PROGRAMMA"
        ' 
        ' Contenitore
        ' 
        Contenitore.Anchor = AnchorStyles.None
        Contenitore.BackgroundImage = My.Resources.Resources.pergamena
        Contenitore.BackgroundImageLayout = ImageLayout.Stretch
        Contenitore.Controls.Add(LblProvaSuperata)
        Contenitore.Controls.Add(PanelPietre)
        Contenitore.Location = New Point(102, 95)
        Contenitore.Name = "Contenitore"
        Contenitore.Size = New Size(796, 504)
        Contenitore.TabIndex = 0
        ' 
        ' LblProvaSuperata
        ' 
        LblProvaSuperata.BackColor = Color.Transparent
        LblProvaSuperata.Dock = DockStyle.Fill
        LblProvaSuperata.Font = New Font("Segoe UI", 26.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblProvaSuperata.ForeColor = Color.Black
        LblProvaSuperata.Location = New Point(0, 0)
        LblProvaSuperata.Name = "LblProvaSuperata"
        LblProvaSuperata.Size = New Size(796, 504)
        LblProvaSuperata.TabIndex = 32
        LblProvaSuperata.TextAlign = ContentAlignment.MiddleCenter
        LblProvaSuperata.Visible = False
        ' 
        ' PanelPietre
        ' 
        PanelPietre.Anchor = AnchorStyles.None
        PanelPietre.Controls.Add(picpietra)
        PanelPietre.Controls.Add(PicEsito)
        PanelPietre.Location = New Point(80, 56)
        PanelPietre.Name = "PanelPietre"
        PanelPietre.Size = New Size(637, 397)
        PanelPietre.TabIndex = 1
        ' 
        ' picpietra
        ' 
        picpietra.Anchor = AnchorStyles.None
        picpietra.Image = My.Resources.Resources.rubino
        picpietra.Location = New Point(285, 159)
        picpietra.Name = "picpietra"
        picpietra.Size = New Size(63, 60)
        picpietra.SizeMode = PictureBoxSizeMode.StretchImage
        picpietra.TabIndex = 0
        picpietra.TabStop = False
        ' 
        ' PicEsito
        ' 
        PicEsito.BackColor = Color.FromArgb(CByte(240), CByte(240), CByte(240))
        PicEsito.Dock = DockStyle.Fill
        PicEsito.Image = My.Resources.Resources.cappello_ko
        PicEsito.Location = New Point(0, 0)
        PicEsito.Name = "PicEsito"
        PicEsito.Size = New Size(637, 397)
        PicEsito.SizeMode = PictureBoxSizeMode.CenterImage
        PicEsito.TabIndex = 1
        PicEsito.TabStop = False
        ' 
        ' TableLayoutPanel2
        ' 
        TableLayoutPanel2.BackColor = Color.Transparent
        TableLayoutPanel2.ColumnCount = 3
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 33.3333317F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 33.3333317F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 33.3333317F))
        TableLayoutPanel2.Controls.Add(BtnScelta1, 0, 0)
        TableLayoutPanel2.Controls.Add(BtnScelta2, 1, 0)
        TableLayoutPanel2.Controls.Add(BtnScelta3, 2, 0)
        TableLayoutPanel2.Dock = DockStyle.Fill
        TableLayoutPanel2.Location = New Point(102, 610)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 1
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel2.Size = New Size(796, 52)
        TableLayoutPanel2.TabIndex = 20
        ' 
        ' BtnScelta1
        ' 
        BtnScelta1.Anchor = AnchorStyles.None
        BtnScelta1.BackColor = Color.FromArgb(CByte(111), CByte(36), CByte(30))
        BtnScelta1.BackgroundImageLayout = ImageLayout.Stretch
        BtnScelta1.Cursor = Cursors.Hand
        BtnScelta1.Font = New Font("Arial", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnScelta1.ForeColor = Color.White
        BtnScelta1.Location = New Point(42, 3)
        BtnScelta1.Name = "BtnScelta1"
        BtnScelta1.Size = New Size(180, 46)
        BtnScelta1.TabIndex = 27
        BtnScelta1.Text = "TUTTI"
        BtnScelta1.UseVisualStyleBackColor = False
        ' 
        ' BtnScelta2
        ' 
        BtnScelta2.Anchor = AnchorStyles.None
        BtnScelta2.BackColor = Color.FromArgb(CByte(111), CByte(36), CByte(30))
        BtnScelta2.BackgroundImageLayout = ImageLayout.Stretch
        BtnScelta2.Cursor = Cursors.Hand
        BtnScelta2.Font = New Font("Arial", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnScelta2.ForeColor = Color.White
        BtnScelta2.Location = New Point(307, 3)
        BtnScelta2.Name = "BtnScelta2"
        BtnScelta2.Size = New Size(180, 46)
        BtnScelta2.TabIndex = 25
        BtnScelta2.Text = "ALCUNI"
        BtnScelta2.UseVisualStyleBackColor = False
        ' 
        ' BtnScelta3
        ' 
        BtnScelta3.Anchor = AnchorStyles.None
        BtnScelta3.BackColor = Color.FromArgb(CByte(111), CByte(36), CByte(30))
        BtnScelta3.BackgroundImageLayout = ImageLayout.Stretch
        BtnScelta3.Cursor = Cursors.Hand
        BtnScelta3.Font = New Font("Arial", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnScelta3.ForeColor = Color.White
        BtnScelta3.Location = New Point(573, 3)
        BtnScelta3.Name = "BtnScelta3"
        BtnScelta3.Size = New Size(180, 46)
        BtnScelta3.TabIndex = 26
        BtnScelta3.Text = "NESSUNO"
        BtnScelta3.UseVisualStyleBackColor = False
        ' 
        ' Panel1
        ' 
        Panel1.BackgroundImage = My.Resources.Resources.strisciacappelli
        Panel1.BackgroundImageLayout = ImageLayout.Stretch
        Panel1.Dock = DockStyle.Fill
        Panel1.Location = New Point(3, 91)
        Panel1.Name = "Panel1"
        Panel1.Size = New Size(93, 513)
        Panel1.TabIndex = 23
        ' 
        ' Panel2
        ' 
        Panel2.BackgroundImage = My.Resources.Resources.strisciacappelli
        Panel2.BackgroundImageLayout = ImageLayout.Stretch
        Panel2.Dock = DockStyle.Fill
        Panel2.Location = New Point(904, 91)
        Panel2.Name = "Panel2"
        Panel2.Size = New Size(95, 513)
        Panel2.TabIndex = 24
        ' 
        ' AxWindowsMediaPlayer1
        ' 
        AxWindowsMediaPlayer1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        AxWindowsMediaPlayer1.Enabled = True
        AxWindowsMediaPlayer1.Location = New Point(0, 0)
        AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), AxHost.State)
        AxWindowsMediaPlayer1.Size = New Size(1002, 687)
        AxWindowsMediaPlayer1.TabIndex = 13
        AxWindowsMediaPlayer1.Visible = False
        ' 
        ' ImageList1
        ' 
        ImageList1.ColorDepth = ColorDepth.Depth32Bit
        ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), ImageListStreamer)
        ImageList1.TransparentColor = Color.Transparent
        ImageList1.Images.SetKeyName(0, "ametista.png")
        ImageList1.Images.SetKeyName(1, "diamante.png")
        ImageList1.Images.SetKeyName(2, "smeraldo.png")
        ImageList1.Images.SetKeyName(3, "topazio.png")
        ImageList1.Images.SetKeyName(4, "zaffiro.png")
        ImageList1.Images.SetKeyName(5, "rubino.png")
        ' 
        ' FrmQuantificatori
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.Black
        BackgroundImage = My.Resources.Resources.sfondo_negozio_cappelli2
        BackgroundImageLayout = ImageLayout.Zoom
        ClientSize = New Size(1002, 687)
        Controls.Add(TableLayoutPanel1)
        Controls.Add(AxWindowsMediaPlayer1)
        DoubleBuffered = True
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MinimumSize = New Size(1018, 726)
        Name = "FrmQuantificatori"
        StartPosition = FormStartPosition.CenterScreen
        Text = "TANTI, POCHI, UNO, NESSUNO..."
        TableLayoutPanel1.ResumeLayout(False)
        MenuStrip1.ResumeLayout(False)
        MenuStrip1.PerformLayout()
        Contenitore.ResumeLayout(False)
        PanelPietre.ResumeLayout(False)
        CType(picpietra, ComponentModel.ISupportInitialize).EndInit()
        CType(PicEsito, ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel2.ResumeLayout(False)
        CType(AxWindowsMediaPlayer1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Contenitore As PanelNoFlick
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ATTIVAAIUTOLETTURAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DisattivaSuoniToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MagicMarketToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents INFOPROGRAMMAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LblInfo3 As Label
    Friend WithEvents BtnVia As Button
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents BtnScelta2 As Button
    Friend WithEvents BtnScelta3 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Panel1 As PanelNoFlick
    Friend WithEvents Panel2 As PanelNoFlick
    Friend WithEvents BtnScelta1 As Button
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents BtnMarket As Button
    Friend WithEvents picpietra As PictureBox
    Friend WithEvents PanelPietre As PanelNoFlick
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents PicEsito As PictureBox
    Friend WithEvents LblProvaSuperata As Label
    Friend WithEvents LblPunti As Label
End Class
