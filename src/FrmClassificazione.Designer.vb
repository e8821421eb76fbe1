<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmClassificazione
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    'Non modificarla usando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmClassificazione))
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnMarket = New System.Windows.Forms.Button()
        Me.LblConsegna = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnVia = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ATTIVAAIUTOLETTURAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisattivaSuoniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MagicMarketToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.INFOPROGRAMMAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblInfo = New System.Windows.Forms.Label()
        Me.PanelNoFlick1 = New MathMagicSchool.PanelNoFlick()
        Me.PicOggetto = New System.Windows.Forms.PictureBox()
        Me.PicEsito = New System.Windows.Forms.PictureBox()
        Me.PicCriterio1 = New System.Windows.Forms.PictureBox()
        Me.PicCriterio2 = New System.Windows.Forms.PictureBox()
        Me.PicCriterio3 = New System.Windows.Forms.PictureBox()
        Me.PanelRipianoAlto = New MathMagicSchool.PanelNoFlick()
        Me.PicRipiano3 = New System.Windows.Forms.PictureBox()
        Me.PicRipiano2 = New System.Windows.Forms.PictureBox()
        Me.PicRipiano1 = New System.Windows.Forms.PictureBox()
        Me.PanelRipianoMedio = New MathMagicSchool.PanelNoFlick()
        Me.PicRipiano5 = New System.Windows.Forms.PictureBox()
        Me.PicRipiano6 = New System.Windows.Forms.PictureBox()
        Me.PicRipiano4 = New System.Windows.Forms.PictureBox()
        Me.PanelRipianoBasso = New MathMagicSchool.PanelNoFlick()
        Me.PicRipiano9 = New System.Windows.Forms.PictureBox()
        Me.PicRipiano8 = New System.Windows.Forms.PictureBox()
        Me.PicRipiano7 = New System.Windows.Forms.PictureBox()
        Me.LblProvaSuperata = New System.Windows.Forms.Label()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.PanelNoFlick1.SuspendLayout()
        CType(Me.PicOggetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicEsito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCriterio1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCriterio2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCriterio3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRipianoAlto.SuspendLayout()
        CType(Me.PicRipiano3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRipiano2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRipiano1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRipianoMedio.SuspendLayout()
        CType(Me.PicRipiano5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRipiano6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRipiano4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRipianoBasso.SuspendLayout()
        CType(Me.PicRipiano9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRipiano8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRipiano7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(0, 27)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(1002, 590)
        Me.AxWindowsMediaPlayer1.TabIndex = 12
        Me.AxWindowsMediaPlayer1.Visible = False
        '
        'ImageList2
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "davanti1.png")
        Me.ImageList2.Images.SetKeyName(1, "davanti2.png")
        Me.ImageList2.Images.SetKeyName(2, "davanti3.png")
        Me.ImageList2.Images.SetKeyName(3, "davanti4.png")
        Me.ImageList2.Images.SetKeyName(4, "dietro1.png")
        Me.ImageList2.Images.SetKeyName(5, "dietro2.png")
        Me.ImageList2.Images.SetKeyName(6, "dietro3.png")
        Me.ImageList2.Images.SetKeyName(7, "dietro4.png")
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BtnMarket, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblConsegna, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnVia, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.MenuStrip1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblInfo, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelNoFlick1, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.101009!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 80.808075!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1002, 687)
        Me.TableLayoutPanel1.TabIndex = 14
        '
        'BtnMarket
        '
        Me.BtnMarket.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnMarket.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.BtnMarket.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnMarket.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMarket.ForeColor = System.Drawing.Color.White
        Me.BtnMarket.Location = New System.Drawing.Point(18, 628)
        Me.BtnMarket.Name = "BtnMarket"
        Me.BtnMarket.Size = New System.Drawing.Size(64, 56)
        Me.BtnMarket.TabIndex = 1
        Me.BtnMarket.Text = "MAGIC MARKET"
        Me.BtnMarket.UseVisualStyleBackColor = False
        '
        'LblConsegna
        '
        Me.LblConsegna.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblConsegna.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.LblConsegna.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblConsegna.Location = New System.Drawing.Point(103, 628)
        Me.LblConsegna.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblConsegna.Name = "LblConsegna"
        Me.LblConsegna.Padding = New System.Windows.Forms.Padding(3, 3, 0, 0)
        Me.LblConsegna.Size = New System.Drawing.Size(795, 41)
        Me.LblConsegna.TabIndex = 24
        Me.LblConsegna.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.striscia_bacchette
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(904, 93)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(95, 529)
        Me.Panel2.TabIndex = 22
        '
        'BtnVia
        '
        Me.BtnVia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnVia.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.BtnVia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnVia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnVia.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVia.ForeColor = System.Drawing.Color.White
        Me.BtnVia.Location = New System.Drawing.Point(904, 27)
        Me.BtnVia.Name = "BtnVia"
        Me.BtnVia.Size = New System.Drawing.Size(95, 60)
        Me.BtnVia.TabIndex = 19
        Me.BtnVia.Text = "VIA"
        Me.BtnVia.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.MenuStrip1, 3)
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ATTIVAAIUTOLETTURAToolStripMenuItem, Me.DisattivaSuoniToolStripMenuItem, Me.MagicMarketToolStripMenuItem, Me.EsciToolStripMenuItem, Me.INFOPROGRAMMAToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1002, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip2"
        '
        'ATTIVAAIUTOLETTURAToolStripMenuItem
        '
        Me.ATTIVAAIUTOLETTURAToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ATTIVAAIUTOLETTURAToolStripMenuItem.Name = "ATTIVAAIUTOLETTURAToolStripMenuItem"
        Me.ATTIVAAIUTOLETTURAToolStripMenuItem.Size = New System.Drawing.Size(173, 21)
        Me.ATTIVAAIUTOLETTURAToolStripMenuItem.Text = " ATTIVA AIUTO LETTURA"
        '
        'DisattivaSuoniToolStripMenuItem
        '
        Me.DisattivaSuoniToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.DisattivaSuoniToolStripMenuItem.Name = "DisattivaSuoniToolStripMenuItem"
        Me.DisattivaSuoniToolStripMenuItem.Size = New System.Drawing.Size(130, 21)
        Me.DisattivaSuoniToolStripMenuItem.Text = "DISATTIVA SUONI"
        '
        'MagicMarketToolStripMenuItem
        '
        Me.MagicMarketToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MagicMarketToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.MagicMarketToolStripMenuItem.Name = "MagicMarketToolStripMenuItem"
        Me.MagicMarketToolStripMenuItem.Size = New System.Drawing.Size(118, 21)
        Me.MagicMarketToolStripMenuItem.Text = "MAGIC MARKET"
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EsciToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(121, 21)
        Me.EsciToolStripMenuItem.Text = "ESCI DAL GIOCO"
        '
        'INFOPROGRAMMAToolStripMenuItem
        '
        Me.INFOPROGRAMMAToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.INFOPROGRAMMAToolStripMenuItem.Name = "INFOPROGRAMMAToolStripMenuItem"
        Me.INFOPROGRAMMAToolStripMenuItem.Size = New System.Drawing.Size(140, 21)
        Me.INFOPROGRAMMAToolStripMenuItem.Text = "INFO PROGRAMMA"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.striscia_bacchette
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 93)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(94, 529)
        Me.Panel1.TabIndex = 21
        '
        'LblInfo
        '
        Me.LblInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.LblInfo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfo.Location = New System.Drawing.Point(103, 24)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Padding = New System.Windows.Forms.Padding(5, 3, 0, 0)
        Me.LblInfo.Size = New System.Drawing.Size(795, 66)
        Me.LblInfo.TabIndex = 18
        Me.LblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelNoFlick1
        '
        Me.PanelNoFlick1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelNoFlick1.BackgroundImage = My.Resources.Resources.scaffale2
        Me.PanelNoFlick1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelNoFlick1.Controls.Add(Me.PicOggetto)
        Me.PanelNoFlick1.Controls.Add(Me.PicEsito)
        Me.PanelNoFlick1.Controls.Add(Me.PicCriterio1)
        Me.PanelNoFlick1.Controls.Add(Me.PicCriterio2)
        Me.PanelNoFlick1.Controls.Add(Me.PicCriterio3)
        Me.PanelNoFlick1.Controls.Add(Me.PanelRipianoAlto)
        Me.PanelNoFlick1.Controls.Add(Me.PanelRipianoMedio)
        Me.PanelNoFlick1.Controls.Add(Me.PanelRipianoBasso)
        Me.PanelNoFlick1.Controls.Add(Me.LblProvaSuperata)
        Me.PanelNoFlick1.Location = New System.Drawing.Point(103, 93)
        Me.PanelNoFlick1.Name = "PanelNoFlick1"
        Me.PanelNoFlick1.Size = New System.Drawing.Size(795, 529)
        Me.PanelNoFlick1.TabIndex = 23
        '
        'PicOggetto
        '
        Me.PicOggetto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicOggetto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicOggetto.Location = New System.Drawing.Point(583, 208)
        Me.PicOggetto.Name = "PicOggetto"
        Me.PicOggetto.Size = New System.Drawing.Size(95, 95)
        Me.PicOggetto.TabIndex = 32
        Me.PicOggetto.TabStop = False
        '
        'PicEsito
        '
        Me.PicEsito.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PicEsito.BackColor = System.Drawing.Color.Transparent
        Me.PicEsito.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PicEsito.Location = New System.Drawing.Point(501, 31)
        Me.PicEsito.Name = "PicEsito"
        Me.PicEsito.Size = New System.Drawing.Size(187, 172)
        Me.PicEsito.TabIndex = 1
        Me.PicEsito.TabStop = False
        '
        'PicCriterio1
        '
        Me.PicCriterio1.BackColor = System.Drawing.Color.Transparent
        Me.PicCriterio1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PicCriterio1.Image = My.Resources.Resources.icona_blu
        Me.PicCriterio1.Location = New System.Drawing.Point(60, 122)
        Me.PicCriterio1.Name = "PicCriterio1"
        Me.PicCriterio1.Size = New System.Drawing.Size(35, 44)
        Me.PicCriterio1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCriterio1.TabIndex = 28
        Me.PicCriterio1.TabStop = False
        '
        'PicCriterio2
        '
        Me.PicCriterio2.BackColor = System.Drawing.Color.Transparent
        Me.PicCriterio2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PicCriterio2.Image = My.Resources.Resources.icona_rosso
        Me.PicCriterio2.Location = New System.Drawing.Point(60, 241)
        Me.PicCriterio2.Name = "PicCriterio2"
        Me.PicCriterio2.Size = New System.Drawing.Size(35, 44)
        Me.PicCriterio2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCriterio2.TabIndex = 29
        Me.PicCriterio2.TabStop = False
        '
        'PicCriterio3
        '
        Me.PicCriterio3.BackColor = System.Drawing.Color.Transparent
        Me.PicCriterio3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PicCriterio3.Image = My.Resources.Resources.icona_verde
        Me.PicCriterio3.Location = New System.Drawing.Point(60, 354)
        Me.PicCriterio3.Name = "PicCriterio3"
        Me.PicCriterio3.Size = New System.Drawing.Size(35, 44)
        Me.PicCriterio3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCriterio3.TabIndex = 30
        Me.PicCriterio3.TabStop = False
        '
        'PanelRipianoAlto
        '
        Me.PanelRipianoAlto.AllowDrop = True
        Me.PanelRipianoAlto.BackColor = System.Drawing.Color.Transparent
        Me.PanelRipianoAlto.Controls.Add(Me.PicRipiano3)
        Me.PanelRipianoAlto.Controls.Add(Me.PicRipiano2)
        Me.PanelRipianoAlto.Controls.Add(Me.PicRipiano1)
        Me.PanelRipianoAlto.Location = New System.Drawing.Point(84, 81)
        Me.PanelRipianoAlto.Name = "PanelRipianoAlto"
        Me.PanelRipianoAlto.Size = New System.Drawing.Size(322, 122)
        Me.PanelRipianoAlto.TabIndex = 25
        '
        'PicRipiano3
        '
        Me.PicRipiano3.BackColor = System.Drawing.Color.Transparent
        Me.PicRipiano3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicRipiano3.Location = New System.Drawing.Point(218, 21)
        Me.PicRipiano3.Name = "PicRipiano3"
        Me.PicRipiano3.Size = New System.Drawing.Size(95, 95)
        Me.PicRipiano3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicRipiano3.TabIndex = 26
        Me.PicRipiano3.TabStop = False
        '
        'PicRipiano2
        '
        Me.PicRipiano2.BackColor = System.Drawing.Color.Transparent
        Me.PicRipiano2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicRipiano2.Location = New System.Drawing.Point(114, 21)
        Me.PicRipiano2.Name = "PicRipiano2"
        Me.PicRipiano2.Size = New System.Drawing.Size(95, 95)
        Me.PicRipiano2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicRipiano2.TabIndex = 25
        Me.PicRipiano2.TabStop = False
        '
        'PicRipiano1
        '
        Me.PicRipiano1.BackColor = System.Drawing.Color.Transparent
        Me.PicRipiano1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicRipiano1.Location = New System.Drawing.Point(9, 21)
        Me.PicRipiano1.Name = "PicRipiano1"
        Me.PicRipiano1.Size = New System.Drawing.Size(95, 95)
        Me.PicRipiano1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicRipiano1.TabIndex = 24
        Me.PicRipiano1.TabStop = False
        '
        'PanelRipianoMedio
        '
        Me.PanelRipianoMedio.AllowDrop = True
        Me.PanelRipianoMedio.BackColor = System.Drawing.Color.Transparent
        Me.PanelRipianoMedio.Controls.Add(Me.PicRipiano5)
        Me.PanelRipianoMedio.Controls.Add(Me.PicRipiano6)
        Me.PanelRipianoMedio.Controls.Add(Me.PicRipiano4)
        Me.PanelRipianoMedio.Location = New System.Drawing.Point(84, 213)
        Me.PanelRipianoMedio.Name = "PanelRipianoMedio"
        Me.PanelRipianoMedio.Size = New System.Drawing.Size(322, 112)
        Me.PanelRipianoMedio.TabIndex = 26
        '
        'PicRipiano5
        '
        Me.PicRipiano5.BackColor = System.Drawing.Color.Transparent
        Me.PicRipiano5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicRipiano5.Location = New System.Drawing.Point(110, 13)
        Me.PicRipiano5.Name = "PicRipiano5"
        Me.PicRipiano5.Size = New System.Drawing.Size(95, 95)
        Me.PicRipiano5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicRipiano5.TabIndex = 26
        Me.PicRipiano5.TabStop = False
        '
        'PicRipiano6
        '
        Me.PicRipiano6.BackColor = System.Drawing.Color.Transparent
        Me.PicRipiano6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicRipiano6.Location = New System.Drawing.Point(215, 12)
        Me.PicRipiano6.Name = "PicRipiano6"
        Me.PicRipiano6.Size = New System.Drawing.Size(95, 95)
        Me.PicRipiano6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicRipiano6.TabIndex = 26
        Me.PicRipiano6.TabStop = False
        '
        'PicRipiano4
        '
        Me.PicRipiano4.BackColor = System.Drawing.Color.Transparent
        Me.PicRipiano4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicRipiano4.Location = New System.Drawing.Point(5, 12)
        Me.PicRipiano4.Name = "PicRipiano4"
        Me.PicRipiano4.Size = New System.Drawing.Size(95, 95)
        Me.PicRipiano4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicRipiano4.TabIndex = 25
        Me.PicRipiano4.TabStop = False
        '
        'PanelRipianoBasso
        '
        Me.PanelRipianoBasso.AllowDrop = True
        Me.PanelRipianoBasso.BackColor = System.Drawing.Color.Transparent
        Me.PanelRipianoBasso.Controls.Add(Me.PicRipiano9)
        Me.PanelRipianoBasso.Controls.Add(Me.PicRipiano8)
        Me.PanelRipianoBasso.Controls.Add(Me.PicRipiano7)
        Me.PanelRipianoBasso.Location = New System.Drawing.Point(84, 336)
        Me.PanelRipianoBasso.Name = "PanelRipianoBasso"
        Me.PanelRipianoBasso.Size = New System.Drawing.Size(322, 108)
        Me.PanelRipianoBasso.TabIndex = 27
        '
        'PicRipiano9
        '
        Me.PicRipiano9.BackColor = System.Drawing.Color.Transparent
        Me.PicRipiano9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicRipiano9.Location = New System.Drawing.Point(216, 5)
        Me.PicRipiano9.Name = "PicRipiano9"
        Me.PicRipiano9.Size = New System.Drawing.Size(95, 95)
        Me.PicRipiano9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicRipiano9.TabIndex = 27
        Me.PicRipiano9.TabStop = False
        '
        'PicRipiano8
        '
        Me.PicRipiano8.BackColor = System.Drawing.Color.Transparent
        Me.PicRipiano8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicRipiano8.Location = New System.Drawing.Point(110, 5)
        Me.PicRipiano8.Name = "PicRipiano8"
        Me.PicRipiano8.Size = New System.Drawing.Size(95, 95)
        Me.PicRipiano8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicRipiano8.TabIndex = 25
        Me.PicRipiano8.TabStop = False
        '
        'PicRipiano7
        '
        Me.PicRipiano7.BackColor = System.Drawing.Color.Transparent
        Me.PicRipiano7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicRipiano7.Location = New System.Drawing.Point(4, 5)
        Me.PicRipiano7.Name = "PicRipiano7"
        Me.PicRipiano7.Size = New System.Drawing.Size(95, 95)
        Me.PicRipiano7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicRipiano7.TabIndex = 28
        Me.PicRipiano7.TabStop = False
        '
        'LblProvaSuperata
        '
        Me.LblProvaSuperata.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.LblProvaSuperata.Font = New System.Drawing.Font("Segoe UI", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvaSuperata.ForeColor = System.Drawing.Color.White
        Me.LblProvaSuperata.Location = New System.Drawing.Point(117, 44)
        Me.LblProvaSuperata.Name = "LblProvaSuperata"
        Me.LblProvaSuperata.Size = New System.Drawing.Size(600, 400)
        Me.LblProvaSuperata.TabIndex = 31
        Me.LblProvaSuperata.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblProvaSuperata.Visible = False
        '
        'FrmClassificazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.sfondo_negozio_bacchette2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(1002, 687)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1018, 726)
        Me.Name = "FrmClassificazione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "METTIAMO ORDINE!"
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.PanelNoFlick1.ResumeLayout(False)
        CType(Me.PicOggetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicEsito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicCriterio1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicCriterio2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicCriterio3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRipianoAlto.ResumeLayout(False)
        CType(Me.PicRipiano3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRipiano2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRipiano1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRipianoMedio.ResumeLayout(False)
        CType(Me.PicRipiano5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRipiano6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRipiano4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRipianoBasso.ResumeLayout(False)
        CType(Me.PicRipiano9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRipiano8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRipiano7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents ImageList2 As ImageList
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LblConsegna As Label
    Friend WithEvents PanelNoFlick1 As PanelNoFlick
    Friend WithEvents LblProvaSuperata As Label
    Friend WithEvents PicEsito As PictureBox
    Friend WithEvents PanelRipianoBasso As PanelNoFlick
    Friend WithEvents PicRipiano9 As PictureBox
    Friend WithEvents PicRipiano8 As PictureBox
    Friend WithEvents PicRipiano7 As PictureBox
    Friend WithEvents PanelRipianoMedio As PanelNoFlick
    Friend WithEvents PicRipiano5 As PictureBox
    Friend WithEvents PicRipiano6 As PictureBox
    Friend WithEvents PicRipiano4 As PictureBox
    Friend WithEvents PanelRipianoAlto As PanelNoFlick
    Friend WithEvents PicRipiano3 As PictureBox
    Friend WithEvents PicRipiano2 As PictureBox
    Friend WithEvents PicRipiano1 As PictureBox
    Friend WithEvents BtnMarket As Button
    Friend WithEvents PicCriterio3 As PictureBox
    Friend WithEvents PicCriterio2 As PictureBox
    Friend WithEvents PicCriterio1 As PictureBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents BtnVia As Button
    Friend WithEvents LblInfo As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ATTIVAAIUTOLETTURAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DisattivaSuoniToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MagicMarketToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents INFOPROGRAMMAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PicOggetto As PictureBox
End Class
