<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmTopologico
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()

        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmTopologico))
        TableLayoutPanel1 = New TableLayoutPanel()
        LblPunti = New Label()
        BtnVia = New Button()
        LblInfo = New Label()
        MenuStrip1 = New MenuStrip()
        ATTIVAAIUTOLETTURAToolStripMenuItem = New ToolStripMenuItem()
        DisattivaSuoniToolStripMenuItem = New ToolStripMenuItem()
        MagicMarketToolStripMenuItem = New ToolStripMenuItem()
        EsciToolStripMenuItem = New ToolStripMenuItem()
        INFOPROGRAMMAToolStripMenuItem = New ToolStripMenuItem()
        Contenitore = New PanelNoFlick()
        PicDentrofuori = New PictureBox()
        PicOggetto = New PictureBox()
        LblProvaSuperata = New Label()
        PicEsito = New PictureBox()
        TableLayoutPanel2 = New TableLayoutPanel()
        BtnScelta1 = New Button()
        BtnScelta2 = New Button()
        Panel1 = New PanelNoFlick()
        Panel2 = New PanelNoFlick()
        BtnMarket = New Button()
        AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        ImageList2 = New ImageList(components)
        TableLayoutPanel1.SuspendLayout()
        MenuStrip1.SuspendLayout()
        Contenitore.SuspendLayout()
        CType(PicDentrofuori, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicOggetto, ComponentModel.ISupportInitialize).BeginInit()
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
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 10F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 80F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 10F))
        TableLayoutPanel1.Controls.Add(LblPunti, 0, 1)
        TableLayoutPanel1.Controls.Add(BtnVia, 2, 1)
        TableLayoutPanel1.Controls.Add(LblInfo, 1, 1)
        TableLayoutPanel1.Controls.Add(MenuStrip1, 0, 0)
        TableLayoutPanel1.Controls.Add(Contenitore, 1, 2)
        TableLayoutPanel1.Controls.Add(TableLayoutPanel2, 1, 3)
        TableLayoutPanel1.Controls.Add(Panel1, 0, 2)
        TableLayoutPanel1.Controls.Add(Panel2, 2, 2)
        TableLayoutPanel1.Controls.Add(BtnMarket, 0, 3)
        TableLayoutPanel1.Dock = DockStyle.Fill
        TableLayoutPanel1.Location = New Point(0, 0)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 4
        TableLayoutPanel1.RowStyles.Add(New RowStyle())
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 10F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 80F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 10F))
        TableLayoutPanel1.Size = New Size(1002, 687)
        TableLayoutPanel1.TabIndex = 1
        ' 
        ' LblPunti
        ' 
        LblPunti.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        LblPunti.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        LblPunti.Font = New Font("Arial", 17.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblPunti.ForeColor = Color.Black
        LblPunti.Location = New Point(0, 24)
        LblPunti.Margin = New Padding(0)
        LblPunti.Name = "LblPunti"
        LblPunti.Padding = New Padding(5, 0, 5, 0)
        LblPunti.Size = New Size(100, 66)
        LblPunti.TabIndex = 27
        LblPunti.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BtnVia
        ' 
        BtnVia.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        BtnVia.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        BtnVia.Cursor = Cursors.Hand
        BtnVia.Font = New Font("Arial", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnVia.Location = New Point(904, 27)
        BtnVia.Name = "BtnVia"
        BtnVia.Size = New Size(95, 60)
        BtnVia.TabIndex = 26
        BtnVia.Text = "VIA"
        BtnVia.UseVisualStyleBackColor = False
        ' 
        ' LblInfo
        ' 
        LblInfo.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        LblInfo.BackColor = Color.FromArgb(CByte(255), CByte(176), CByte(104))
        LblInfo.Font = New Font("Arial", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblInfo.Location = New Point(103, 24)
        LblInfo.Name = "LblInfo"
        LblInfo.Padding = New Padding(5, 3, 0, 0)
        LblInfo.Size = New Size(795, 66)
        LblInfo.TabIndex = 18
        LblInfo.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MenuStrip1
        ' 
        MenuStrip1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        MenuStrip1.AutoSize = False
        MenuStrip1.BackColor = Color.FromArgb(CByte(192), CByte(64), CByte(0))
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
        Contenitore.BackgroundImage = My.Resources.Resources.lavagna
        Contenitore.BackgroundImageLayout = ImageLayout.Stretch
        Contenitore.Controls.Add(PicDentrofuori)
        Contenitore.Controls.Add(PicOggetto)
        Contenitore.Controls.Add(LblProvaSuperata)
        Contenitore.Controls.Add(PicEsito)
        Contenitore.Location = New Point(104, 93)
        Contenitore.Name = "Contenitore"
        Contenitore.Size = New Size(792, 524)
        Contenitore.TabIndex = 0
        ' 
        ' PicDentrofuori
        ' 
        PicDentrofuori.AccessibleRole = AccessibleRole.Cursor
        PicDentrofuori.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        PicDentrofuori.Location = New Point(32, 35)
        PicDentrofuori.Name = "PicDentrofuori"
        PicDentrofuori.Size = New Size(727, 455)
        PicDentrofuori.SizeMode = PictureBoxSizeMode.StretchImage
        PicDentrofuori.TabIndex = 6
        PicDentrofuori.TabStop = False
        ' 
        ' PicOggetto
        ' 
        PicOggetto.Anchor = AnchorStyles.None
        PicOggetto.BackColor = Color.Transparent
        PicOggetto.Location = New Point(91, 362)
        PicOggetto.Name = "PicOggetto"
        PicOggetto.Size = New Size(103, 72)
        PicOggetto.SizeMode = PictureBoxSizeMode.AutoSize
        PicOggetto.TabIndex = 3
        PicOggetto.TabStop = False
        ' 
        ' LblProvaSuperata
        ' 
        LblProvaSuperata.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        LblProvaSuperata.BackColor = Color.Black
        LblProvaSuperata.Font = New Font("Segoe UI", 26.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblProvaSuperata.ForeColor = Color.White
        LblProvaSuperata.Location = New Point(138, 46)
        LblProvaSuperata.Name = "LblProvaSuperata"
        LblProvaSuperata.Size = New Size(561, 407)
        LblProvaSuperata.TabIndex = 5
        LblProvaSuperata.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' PicEsito
        ' 
        PicEsito.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        PicEsito.BackColor = Color.Transparent
        PicEsito.Image = My.Resources.Resources.aperta2
        PicEsito.Location = New Point(155, 26)
        PicEsito.Name = "PicEsito"
        PicEsito.Size = New Size(494, 473)
        PicEsito.SizeMode = PictureBoxSizeMode.CenterImage
        PicEsito.TabIndex = 4
        PicEsito.TabStop = False
        ' 
        ' TableLayoutPanel2
        ' 
        TableLayoutPanel2.BackColor = Color.Transparent
        TableLayoutPanel2.ColumnCount = 2
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel2.Controls.Add(BtnScelta1, 0, 0)
        TableLayoutPanel2.Controls.Add(BtnScelta2, 1, 0)
        TableLayoutPanel2.Dock = DockStyle.Fill
        TableLayoutPanel2.Location = New Point(103, 623)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 1
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel2.Size = New Size(795, 61)
        TableLayoutPanel2.TabIndex = 20
        ' 
        ' BtnScelta1
        ' 
        BtnScelta1.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        BtnScelta1.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        BtnScelta1.BackgroundImageLayout = ImageLayout.Stretch
        BtnScelta1.Cursor = Cursors.Hand
        BtnScelta1.Font = New Font("Arial", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnScelta1.ForeColor = Color.Black
        BtnScelta1.Location = New Point(144, 3)
        BtnScelta1.Name = "BtnScelta1"
        BtnScelta1.Size = New Size(250, 50)
        BtnScelta1.TabIndex = 27
        BtnScelta1.Text = "TUTTI"
        BtnScelta1.UseVisualStyleBackColor = False
        ' 
        ' BtnScelta2
        ' 
        BtnScelta2.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        BtnScelta2.BackgroundImageLayout = ImageLayout.Stretch
        BtnScelta2.Cursor = Cursors.Hand
        BtnScelta2.Font = New Font("Arial", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnScelta2.ForeColor = Color.Black
        BtnScelta2.Location = New Point(400, 3)
        BtnScelta2.Name = "BtnScelta2"
        BtnScelta2.Size = New Size(250, 50)
        BtnScelta2.TabIndex = 25
        BtnScelta2.Text = "ALCUNI"
        BtnScelta2.UseVisualStyleBackColor = False
        ' 
        ' Panel1
        ' 
        Panel1.BackgroundImage = My.Resources.Resources.striscia_scope
        Panel1.BackgroundImageLayout = ImageLayout.Stretch
        Panel1.Dock = DockStyle.Fill
        Panel1.Location = New Point(3, 93)
        Panel1.Name = "Panel1"
        Panel1.Size = New Size(94, 524)
        Panel1.TabIndex = 23
        ' 
        ' Panel2
        ' 
        Panel2.BackgroundImage = My.Resources.Resources.striscia_scope
        Panel2.BackgroundImageLayout = ImageLayout.Stretch
        Panel2.Dock = DockStyle.Fill
        Panel2.Location = New Point(904, 93)
        Panel2.Name = "Panel2"
        Panel2.Size = New Size(95, 524)
        Panel2.TabIndex = 24
        ' 
        ' BtnMarket
        ' 
        BtnMarket.Anchor = AnchorStyles.Bottom
        BtnMarket.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        BtnMarket.Cursor = Cursors.Hand
        BtnMarket.Font = New Font("Arial", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnMarket.Location = New Point(3, 628)
        BtnMarket.Name = "BtnMarket"
        BtnMarket.Size = New Size(93, 56)
        BtnMarket.TabIndex = 25
        BtnMarket.Text = "MAGIC MARKET"
        BtnMarket.UseVisualStyleBackColor = False
        ' 
        ' AxWindowsMediaPlayer1
        ' 
        AxWindowsMediaPlayer1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        AxWindowsMediaPlayer1.Enabled = True
        AxWindowsMediaPlayer1.Location = New Point(0, 27)
        AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), AxHost.State)
        AxWindowsMediaPlayer1.Size = New Size(1002, 590)
        AxWindowsMediaPlayer1.TabIndex = 13
        AxWindowsMediaPlayer1.Visible = False
        ' 
        ' ImageList2
        ' 
        ImageList2.ColorDepth = ColorDepth.Depth32Bit
        ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), ImageListStreamer)
        ImageList2.TransparentColor = Color.Transparent
        ImageList2.Images.SetKeyName(0, "davanti1.png")
        ImageList2.Images.SetKeyName(1, "davanti2.png")
        ImageList2.Images.SetKeyName(2, "davanti3.png")
        ImageList2.Images.SetKeyName(3, "davanti4.png")
        ImageList2.Images.SetKeyName(4, "dietro1.png")
        ImageList2.Images.SetKeyName(5, "dietro2.png")
        ImageList2.Images.SetKeyName(6, "dietro3.png")
        ImageList2.Images.SetKeyName(7, "dietro4.png")
        ' 
        ' FrmTopologico
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = SystemColors.ActiveCaptionText
        BackgroundImage = My.Resources.Resources.sfondo_negozio_scope2
        BackgroundImageLayout = ImageLayout.Zoom
        ClientSize = New Size(1002, 687)
        Controls.Add(TableLayoutPanel1)
        Controls.Add(AxWindowsMediaPlayer1)
        DoubleBuffered = True
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MinimumSize = New Size(1018, 726)
        Name = "FrmTopologico"
        StartPosition = FormStartPosition.CenterScreen
        Text = "SOPRA, SOTTO, DENTRO, FUORI E COMPAGNIA..."
        TableLayoutPanel1.ResumeLayout(False)
        MenuStrip1.ResumeLayout(False)
        MenuStrip1.PerformLayout()
        Contenitore.ResumeLayout(False)
        Contenitore.PerformLayout()
        CType(PicDentrofuori, ComponentModel.ISupportInitialize).EndInit()
        CType(PicOggetto, ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblInfo As Label
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents BtnScelta2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Panel1 As PanelNoFlick
    Friend WithEvents Panel2 As PanelNoFlick
    Friend WithEvents BtnScelta1 As Button
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents BtnMarket As Button
    Friend WithEvents BtnVia As Button
    Friend WithEvents PicOggetto As PictureBox
    Friend WithEvents LblProvaSuperata As Label
    Friend WithEvents PicEsito As PictureBox
    Friend WithEvents LblPunti As Label
    Friend WithEvents ImageList2 As ImageList
    Friend WithEvents PicDentrofuori As PictureBox
End Class
