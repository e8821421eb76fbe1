<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConfronto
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
    'Non modificarla tramite l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConfronto))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPunti = New System.Windows.Forms.Label()
        Me.BtnMarket = New System.Windows.Forms.Button()
        Me.BtnVia = New System.Windows.Forms.Button()
        Me.LblInfo = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ATTIVAAIUTOLETTURAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisattivaSuoniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MagicMarketToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.INFOPROGRAMMAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Contenitore = New PanelNoFlick()
        Me.PanelAnimali = New PanelNoFlick()
        Me.PicAnimal5 = New System.Windows.Forms.PictureBox()
        Me.PicAnimal4 = New System.Windows.Forms.PictureBox()
        Me.PicAnimal3 = New System.Windows.Forms.PictureBox()
        Me.PicAnimal2 = New System.Windows.Forms.PictureBox()
        Me.PicAnimal1 = New System.Windows.Forms.PictureBox()
        Me.PicAnimal0 = New System.Windows.Forms.PictureBox()
        Me.PanelMaghetti = New PanelNoFlick()
        Me.PicMaghetto0 = New System.Windows.Forms.PictureBox()
        Me.PicMaghetto5 = New System.Windows.Forms.PictureBox()
        Me.PicMaghetto4 = New System.Windows.Forms.PictureBox()
        Me.PicMaghetto3 = New System.Windows.Forms.PictureBox()
        Me.PicMaghetto2 = New System.Windows.Forms.PictureBox()
        Me.PicMaghetto1 = New System.Windows.Forms.PictureBox()
        Me.PicEsito = New System.Windows.Forms.PictureBox()
        Me.BtnScelta2 = New System.Windows.Forms.Button()
        Me.BtnScelta1 = New System.Windows.Forms.Button()
        Me.PanelRecinto2 = New PanelNoFlick()
        Me.PicAnimale2 = New System.Windows.Forms.PictureBox()
        Me.PanelRecinto1 = New PanelNoFlick()
        Me.PicAnimale1 = New System.Windows.Forms.PictureBox()
        Me.LblProvaSuperata = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnAnimale = New System.Windows.Forms.Button()
        Me.LblAggiungi = New System.Windows.Forms.Label()
        Me.LblCancella = New System.Windows.Forms.Label()
        Me.BtnCancella = New System.Windows.Forms.Button()
        Me.Panel1 = New PanelNoFlick()
        Me.Panel2 = New PanelNoFlick()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Contenitore.SuspendLayout()
        Me.PanelAnimali.SuspendLayout()
        CType(Me.PicAnimal5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAnimal4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAnimal3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAnimal2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAnimal1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAnimal0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMaghetti.SuspendLayout()
        CType(Me.PicMaghetto0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMaghetto5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMaghetto4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMaghetto3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMaghetto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMaghetto1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicEsito, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRecinto2.SuspendLayout()
        CType(Me.PicAnimale2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRecinto1.SuspendLayout()
        CType(Me.PicAnimale1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.94926!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.10149!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.94926!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblPunti, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnMarket, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnVia, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblInfo, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.MenuStrip1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Contenitore, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 2, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.307047!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 77.356346!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.336608!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1002, 687)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'LblPunti
        '
        Me.LblPunti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPunti.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblPunti.Font = New System.Drawing.Font("Arial", 17.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPunti.ForeColor = System.Drawing.Color.White
        Me.LblPunti.Location = New System.Drawing.Point(0, 28)
        Me.LblPunti.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPunti.Name = "LblPunti"
        Me.LblPunti.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblPunti.Size = New System.Drawing.Size(99, 64)
        Me.LblPunti.TabIndex = 28
        Me.LblPunti.Text = "PUNTI"
        Me.LblPunti.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnMarket
        '
        Me.BtnMarket.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnMarket.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnMarket.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnMarket.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnMarket.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMarket.ForeColor = System.Drawing.Color.White
        Me.BtnMarket.Location = New System.Drawing.Point(5, 620)
        Me.BtnMarket.Name = "BtnMarket"
        Me.BtnMarket.Size = New System.Drawing.Size(89, 50)
        Me.BtnMarket.TabIndex = 25
        Me.BtnMarket.Text = "MAGIC MARKET"
        Me.BtnMarket.UseVisualStyleBackColor = False
        Me.BtnMarket.Visible = False
        '
        'BtnVia
        '
        Me.BtnVia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnVia.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnVia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnVia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnVia.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVia.ForeColor = System.Drawing.Color.White
        Me.BtnVia.Location = New System.Drawing.Point(904, 27)
        Me.BtnVia.Name = "BtnVia"
        Me.BtnVia.Size = New System.Drawing.Size(95, 62)
        Me.BtnVia.TabIndex = 19
        Me.BtnVia.Text = "VIA"
        Me.BtnVia.UseVisualStyleBackColor = False
        '
        'LblInfo
        '
        Me.LblInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.LblInfo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfo.Location = New System.Drawing.Point(102, 28)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Padding = New System.Windows.Forms.Padding(5, 3, 0, 0)
        Me.LblInfo.Size = New System.Drawing.Size(796, 64)
        Me.LblInfo.TabIndex = 18
        Me.LblInfo.Text = "PER MERITARE  UN ANIMALE MAGICO SERVONO 10 PUNTI." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PREMI VIA PER INIZIARE."
        Me.LblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.MenuStrip1, 3)
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ATTIVAAIUTOLETTURAToolStripMenuItem, Me.DisattivaSuoniToolStripMenuItem, Me.MagicMarketToolStripMenuItem, Me.EsciToolStripMenuItem, Me.INFOPROGRAMMAToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1002, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ATTIVAAIUTOLETTURAToolStripMenuItem
        '
        Me.ATTIVAAIUTOLETTURAToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ATTIVAAIUTOLETTURAToolStripMenuItem.Name = "ATTIVAAIUTOLETTURAToolStripMenuItem"
        Me.ATTIVAAIUTOLETTURAToolStripMenuItem.Size = New System.Drawing.Size(173, 20)
        Me.ATTIVAAIUTOLETTURAToolStripMenuItem.Text = " ATTIVA AIUTO LETTURA"
        '
        'DisattivaSuoniToolStripMenuItem
        '
        Me.DisattivaSuoniToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.DisattivaSuoniToolStripMenuItem.Name = "DisattivaSuoniToolStripMenuItem"
        Me.DisattivaSuoniToolStripMenuItem.Size = New System.Drawing.Size(130, 20)
        Me.DisattivaSuoniToolStripMenuItem.Text = "DISATTIVA SUONI"
        '
        'MagicMarketToolStripMenuItem
        '
        Me.MagicMarketToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MagicMarketToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.MagicMarketToolStripMenuItem.Name = "MagicMarketToolStripMenuItem"
        Me.MagicMarketToolStripMenuItem.Size = New System.Drawing.Size(118, 20)
        Me.MagicMarketToolStripMenuItem.Text = "MAGIC MARKET"
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EsciToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(121, 20)
        Me.EsciToolStripMenuItem.Text = "ESCI DAL GIOCO"
        '
        'INFOPROGRAMMAToolStripMenuItem
        '
        Me.INFOPROGRAMMAToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.INFOPROGRAMMAToolStripMenuItem.Name = "INFOPROGRAMMAToolStripMenuItem"
        Me.INFOPROGRAMMAToolStripMenuItem.Size = New System.Drawing.Size(140, 20)
        Me.INFOPROGRAMMAToolStripMenuItem.Text = "INFO PROGRAMMA"
        '
        'Contenitore
        '
        Me.Contenitore.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Contenitore.BackgroundImage = My.Resources.Resources.sfondo_prato
        Me.Contenitore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Contenitore.Controls.Add(Me.PanelAnimali)
        Me.Contenitore.Controls.Add(Me.PanelMaghetti)
        Me.Contenitore.Controls.Add(Me.PicEsito)
        Me.Contenitore.Controls.Add(Me.BtnScelta2)
        Me.Contenitore.Controls.Add(Me.BtnScelta1)
        Me.Contenitore.Controls.Add(Me.PanelRecinto2)
        Me.Contenitore.Controls.Add(Me.PanelRecinto1)
        Me.Contenitore.Controls.Add(Me.LblProvaSuperata)
        Me.Contenitore.Location = New System.Drawing.Point(102, 96)
        Me.Contenitore.Name = "Contenitore"
        Me.Contenitore.Size = New System.Drawing.Size(796, 504)
        Me.Contenitore.TabIndex = 0
        '
        'PanelAnimali
        '
        Me.PanelAnimali.Controls.Add(Me.PicAnimal5)
        Me.PanelAnimali.Controls.Add(Me.PicAnimal4)
        Me.PanelAnimali.Controls.Add(Me.PicAnimal3)
        Me.PanelAnimali.Controls.Add(Me.PicAnimal2)
        Me.PanelAnimali.Controls.Add(Me.PicAnimal1)
        Me.PanelAnimali.Controls.Add(Me.PicAnimal0)
        Me.PanelAnimali.Location = New System.Drawing.Point(30, 296)
        Me.PanelAnimali.Name = "PanelAnimali"
        Me.PanelAnimali.Size = New System.Drawing.Size(731, 140)
        Me.PanelAnimali.TabIndex = 37
        '
        'PicAnimal5
        '
        Me.PicAnimal5.Image = My.Resources.Resources.maghetto
        Me.PicAnimal5.Location = New System.Drawing.Point(617, 16)
        Me.PicAnimal5.Name = "PicAnimal5"
        Me.PicAnimal5.Size = New System.Drawing.Size(100, 121)
        Me.PicAnimal5.TabIndex = 6
        Me.PicAnimal5.TabStop = False
        '
        'PicAnimal4
        '
        Me.PicAnimal4.Image = My.Resources.Resources.maghetto
        Me.PicAnimal4.Location = New System.Drawing.Point(498, 16)
        Me.PicAnimal4.Name = "PicAnimal4"
        Me.PicAnimal4.Size = New System.Drawing.Size(100, 121)
        Me.PicAnimal4.TabIndex = 5
        Me.PicAnimal4.TabStop = False
        '
        'PicAnimal3
        '
        Me.PicAnimal3.Image = My.Resources.Resources.maghetto
        Me.PicAnimal3.Location = New System.Drawing.Point(378, 16)
        Me.PicAnimal3.Name = "PicAnimal3"
        Me.PicAnimal3.Size = New System.Drawing.Size(100, 121)
        Me.PicAnimal3.TabIndex = 4
        Me.PicAnimal3.TabStop = False
        '
        'PicAnimal2
        '
        Me.PicAnimal2.Image = My.Resources.Resources.maghetto
        Me.PicAnimal2.Location = New System.Drawing.Point(259, 18)
        Me.PicAnimal2.Name = "PicAnimal2"
        Me.PicAnimal2.Size = New System.Drawing.Size(100, 121)
        Me.PicAnimal2.TabIndex = 3
        Me.PicAnimal2.TabStop = False
        '
        'PicAnimal1
        '
        Me.PicAnimal1.Image = My.Resources.Resources.maghetto
        Me.PicAnimal1.Location = New System.Drawing.Point(136, 16)
        Me.PicAnimal1.Name = "PicAnimal1"
        Me.PicAnimal1.Size = New System.Drawing.Size(100, 121)
        Me.PicAnimal1.TabIndex = 2
        Me.PicAnimal1.TabStop = False
        '
        'PicAnimal0
        '
        Me.PicAnimal0.Image = My.Resources.Resources.maghetto
        Me.PicAnimal0.Location = New System.Drawing.Point(22, 16)
        Me.PicAnimal0.Name = "PicAnimal0"
        Me.PicAnimal0.Size = New System.Drawing.Size(100, 121)
        Me.PicAnimal0.TabIndex = 1
        Me.PicAnimal0.TabStop = False
        '
        'PanelMaghetti
        '
        Me.PanelMaghetti.Controls.Add(Me.PicMaghetto0)
        Me.PanelMaghetti.Controls.Add(Me.PicMaghetto5)
        Me.PanelMaghetti.Controls.Add(Me.PicMaghetto4)
        Me.PanelMaghetti.Controls.Add(Me.PicMaghetto3)
        Me.PanelMaghetti.Controls.Add(Me.PicMaghetto2)
        Me.PanelMaghetti.Controls.Add(Me.PicMaghetto1)
        Me.PanelMaghetti.Location = New System.Drawing.Point(30, 61)
        Me.PanelMaghetti.Name = "PanelMaghetti"
        Me.PanelMaghetti.Size = New System.Drawing.Size(731, 140)
        Me.PanelMaghetti.TabIndex = 36
        '
        'PicMaghetto0
        '
        Me.PicMaghetto0.Image = My.Resources.Resources.maghetto
        Me.PicMaghetto0.Location = New System.Drawing.Point(22, 11)
        Me.PicMaghetto0.Name = "PicMaghetto0"
        Me.PicMaghetto0.Size = New System.Drawing.Size(100, 121)
        Me.PicMaghetto0.TabIndex = 5
        Me.PicMaghetto0.TabStop = False
        '
        'PicMaghetto5
        '
        Me.PicMaghetto5.Image = My.Resources.Resources.maghetto
        Me.PicMaghetto5.Location = New System.Drawing.Point(617, 11)
        Me.PicMaghetto5.Name = "PicMaghetto5"
        Me.PicMaghetto5.Size = New System.Drawing.Size(100, 121)
        Me.PicMaghetto5.TabIndex = 4
        Me.PicMaghetto5.TabStop = False
        '
        'PicMaghetto4
        '
        Me.PicMaghetto4.Image = My.Resources.Resources.maghetto
        Me.PicMaghetto4.Location = New System.Drawing.Point(498, 11)
        Me.PicMaghetto4.Name = "PicMaghetto4"
        Me.PicMaghetto4.Size = New System.Drawing.Size(100, 121)
        Me.PicMaghetto4.TabIndex = 3
        Me.PicMaghetto4.TabStop = False
        '
        'PicMaghetto3
        '
        Me.PicMaghetto3.Image = My.Resources.Resources.maghetto
        Me.PicMaghetto3.Location = New System.Drawing.Point(378, 11)
        Me.PicMaghetto3.Name = "PicMaghetto3"
        Me.PicMaghetto3.Size = New System.Drawing.Size(100, 121)
        Me.PicMaghetto3.TabIndex = 2
        Me.PicMaghetto3.TabStop = False
        '
        'PicMaghetto2
        '
        Me.PicMaghetto2.Image = My.Resources.Resources.maghetto
        Me.PicMaghetto2.Location = New System.Drawing.Point(259, 11)
        Me.PicMaghetto2.Name = "PicMaghetto2"
        Me.PicMaghetto2.Size = New System.Drawing.Size(100, 121)
        Me.PicMaghetto2.TabIndex = 1
        Me.PicMaghetto2.TabStop = False
        '
        'PicMaghetto1
        '
        Me.PicMaghetto1.Image = My.Resources.Resources.maghetto
        Me.PicMaghetto1.Location = New System.Drawing.Point(136, 11)
        Me.PicMaghetto1.Name = "PicMaghetto1"
        Me.PicMaghetto1.Size = New System.Drawing.Size(100, 121)
        Me.PicMaghetto1.TabIndex = 0
        Me.PicMaghetto1.TabStop = False
        '
        'PicEsito
        '
        Me.PicEsito.BackColor = System.Drawing.Color.Transparent
        Me.PicEsito.Location = New System.Drawing.Point(243, 72)
        Me.PicEsito.Name = "PicEsito"
        Me.PicEsito.Size = New System.Drawing.Size(319, 345)
        Me.PicEsito.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicEsito.TabIndex = 1
        Me.PicEsito.TabStop = False
        '
        'BtnScelta2
        '
        Me.BtnScelta2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnScelta2.BackColor = System.Drawing.Color.SaddleBrown
        Me.BtnScelta2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnScelta2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnScelta2.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnScelta2.ForeColor = System.Drawing.Color.White
        Me.BtnScelta2.Location = New System.Drawing.Point(594, 411)
        Me.BtnScelta2.Name = "BtnScelta2"
        Me.BtnScelta2.Size = New System.Drawing.Size(46, 54)
        Me.BtnScelta2.TabIndex = 35
        Me.BtnScelta2.Text = "B"
        Me.BtnScelta2.UseVisualStyleBackColor = False
        '
        'BtnScelta1
        '
        Me.BtnScelta1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnScelta1.BackColor = System.Drawing.Color.SaddleBrown
        Me.BtnScelta1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnScelta1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnScelta1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnScelta1.ForeColor = System.Drawing.Color.White
        Me.BtnScelta1.Location = New System.Drawing.Point(154, 412)
        Me.BtnScelta1.Name = "BtnScelta1"
        Me.BtnScelta1.Size = New System.Drawing.Size(46, 54)
        Me.BtnScelta1.TabIndex = 29
        Me.BtnScelta1.Text = "A"
        Me.BtnScelta1.UseVisualStyleBackColor = False
        '
        'PanelRecinto2
        '
        Me.PanelRecinto2.Controls.Add(Me.PicAnimale2)
        Me.PanelRecinto2.Location = New System.Drawing.Point(488, 113)
        Me.PanelRecinto2.Name = "PanelRecinto2"
        Me.PanelRecinto2.Size = New System.Drawing.Size(272, 291)
        Me.PanelRecinto2.TabIndex = 34
        '
        'PicAnimale2
        '
        Me.PicAnimale2.BackColor = System.Drawing.Color.Transparent
        Me.PicAnimale2.Location = New System.Drawing.Point(167, 201)
        Me.PicAnimale2.Name = "PicAnimale2"
        Me.PicAnimale2.Size = New System.Drawing.Size(79, 79)
        Me.PicAnimale2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicAnimale2.TabIndex = 1
        Me.PicAnimale2.TabStop = False
        '
        'PanelRecinto1
        '
        Me.PanelRecinto1.Controls.Add(Me.PicAnimale1)
        Me.PanelRecinto1.Location = New System.Drawing.Point(43, 113)
        Me.PanelRecinto1.Name = "PanelRecinto1"
        Me.PanelRecinto1.Size = New System.Drawing.Size(270, 291)
        Me.PanelRecinto1.TabIndex = 33
        '
        'PicAnimale1
        '
        Me.PicAnimale1.BackColor = System.Drawing.Color.Transparent
        Me.PicAnimale1.Location = New System.Drawing.Point(3, 201)
        Me.PicAnimale1.Name = "PicAnimale1"
        Me.PicAnimale1.Size = New System.Drawing.Size(79, 79)
        Me.PicAnimale1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicAnimale1.TabIndex = 0
        Me.PicAnimale1.TabStop = False
        '
        'LblProvaSuperata
        '
        Me.LblProvaSuperata.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblProvaSuperata.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.LblProvaSuperata.Font = New System.Drawing.Font("Segoe UI", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvaSuperata.ForeColor = System.Drawing.Color.Black
        Me.LblProvaSuperata.Location = New System.Drawing.Point(42, 47)
        Me.LblProvaSuperata.Name = "LblProvaSuperata"
        Me.LblProvaSuperata.Size = New System.Drawing.Size(710, 400)
        Me.LblProvaSuperata.TabIndex = 32
        Me.LblProvaSuperata.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblProvaSuperata.Visible = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.BtnOk, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnAnimale, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblAggiungi, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblCancella, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnCancella, 3, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(102, 607)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(796, 77)
        Me.TableLayoutPanel2.TabIndex = 20
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnOk.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.ForeColor = System.Drawing.Color.White
        Me.BtnOk.Location = New System.Drawing.Point(345, 3)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(105, 71)
        Me.BtnOk.TabIndex = 29
        Me.BtnOk.Text = "OK"
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'BtnAnimale
        '
        Me.BtnAnimale.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnAnimale.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnAnimale.BackgroundImage = My.Resources.Resources.dragobutton
        Me.BtnAnimale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnAnimale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAnimale.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAnimale.ForeColor = System.Drawing.Color.White
        Me.BtnAnimale.Location = New System.Drawing.Point(219, 3)
        Me.BtnAnimale.Name = "BtnAnimale"
        Me.BtnAnimale.Size = New System.Drawing.Size(103, 71)
        Me.BtnAnimale.TabIndex = 25
        Me.BtnAnimale.UseVisualStyleBackColor = False
        '
        'LblAggiungi
        '
        Me.LblAggiungi.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LblAggiungi.AutoEllipsis = True
        Me.LblAggiungi.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.LblAggiungi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAggiungi.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAggiungi.Location = New System.Drawing.Point(16, 22)
        Me.LblAggiungi.Name = "LblAggiungi"
        Me.LblAggiungi.Size = New System.Drawing.Size(180, 32)
        Me.LblAggiungi.TabIndex = 27
        Me.LblAggiungi.Text = "AGGIUNGI"
        Me.LblAggiungi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCancella
        '
        Me.LblCancella.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblCancella.AutoEllipsis = True
        Me.LblCancella.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.LblCancella.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCancella.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCancella.Location = New System.Drawing.Point(599, 22)
        Me.LblCancella.Name = "LblCancella"
        Me.LblCancella.Size = New System.Drawing.Size(180, 32)
        Me.LblCancella.TabIndex = 28
        Me.LblCancella.Text = "CANCELLA"
        Me.LblCancella.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnCancella
        '
        Me.BtnCancella.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnCancella.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BtnCancella.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnCancella.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCancella.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancella.ForeColor = System.Drawing.Color.Black
        Me.BtnCancella.Location = New System.Drawing.Point(469, 3)
        Me.BtnCancella.Name = "BtnCancella"
        Me.BtnCancella.Size = New System.Drawing.Size(110, 71)
        Me.BtnCancella.TabIndex = 26
        Me.BtnCancella.Text = "X"
        Me.BtnCancella.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.striscia_animali
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 95)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(93, 506)
        Me.Panel1.TabIndex = 23
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.striscia_animali
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(904, 95)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(95, 506)
        Me.Panel2.TabIndex = 24
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(0, 0)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(1002, 687)
        Me.AxWindowsMediaPlayer1.TabIndex = 13
        Me.AxWindowsMediaPlayer1.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "draghetto.jpg")
        Me.ImageList1.Images.SetKeyName(1, "fenice.jpg")
        Me.ImageList1.Images.SetKeyName(2, "gatto.jpg")
        Me.ImageList1.Images.SetKeyName(3, "gufo.jpg")
        Me.ImageList1.Images.SetKeyName(4, "orso.jpg")
        Me.ImageList1.Images.SetKeyName(5, "unicorno.jpg")
        Me.ImageList1.Images.SetKeyName(6, "volpe.jpg")
        '
        'FrmConfronto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.sfondo_negozio_animali2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(1002, 687)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1018, 726)
        Me.Name = "FrmConfronto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TANTI, POCHI, UNO, NESSUNO..."
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Contenitore.ResumeLayout(False)
        Me.Contenitore.PerformLayout()
        Me.PanelAnimali.ResumeLayout(False)
        CType(Me.PicAnimal5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAnimal4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAnimal3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAnimal2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAnimal1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAnimal0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMaghetti.ResumeLayout(False)
        CType(Me.PicMaghetto0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMaghetto5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMaghetto4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMaghetto3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMaghetto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMaghetto1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicEsito, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRecinto2.ResumeLayout(False)
        CType(Me.PicAnimale2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRecinto1.ResumeLayout(False)
        CType(Me.PicAnimale1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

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
    Friend WithEvents BtnVia As Button
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents BtnAnimale As Button
    Friend WithEvents BtnScelta2 As Button
    Friend WithEvents Panel1 As PanelNoFlick
    Friend WithEvents Panel2 As PanelNoFlick
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents BtnMarket As Button
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents PicEsito As PictureBox
    Friend WithEvents LblProvaSuperata As Label
    Friend WithEvents LblPunti As Label
    Friend WithEvents PanelRecinto1 As PanelNoFlick
    Friend WithEvents PanelRecinto2 As PanelNoFlick
    Friend WithEvents PicAnimale1 As PictureBox
    Friend WithEvents PicAnimale2 As PictureBox
    Friend WithEvents BtnScelta1 As Button
    Friend WithEvents PanelMaghetti As PanelNoFlick
    Friend WithEvents PanelAnimali As PanelNoFlick
    Friend WithEvents PicMaghetto1 As PictureBox
    Friend WithEvents PicMaghetto3 As PictureBox
    Friend WithEvents PicMaghetto2 As PictureBox
    Friend WithEvents PicMaghetto0 As PictureBox
    Friend WithEvents PicMaghetto5 As PictureBox
    Friend WithEvents PicMaghetto4 As PictureBox
    Friend WithEvents PicAnimal0 As PictureBox
    Friend WithEvents PicAnimal3 As PictureBox
    Friend WithEvents PicAnimal2 As PictureBox
    Friend WithEvents PicAnimal1 As PictureBox
    Friend WithEvents PicAnimal5 As PictureBox
    Friend WithEvents PicAnimal4 As PictureBox
    Friend WithEvents BtnCancella As Button
    Friend WithEvents LblAggiungi As Label
    Friend WithEvents LblCancella As Label
    Friend WithEvents BtnOk As Button
End Class
