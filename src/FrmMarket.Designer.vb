<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMarket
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
        TableLayoutPanel1 = New TableLayoutPanel()
        MenuStrip1 = New MenuStrip()
        ATTIVAAIUTOLETTURAToolStripMenuItem = New ToolStripMenuItem()
        DisattivaSuoniToolStripMenuItem = New ToolStripMenuItem()
        EsciToolStripMenuItem = New ToolStripMenuItem()
        LblInfo = New Label()
        BtnBacchetta = New Button()
        BtnCappello = New Button()
        BtnDraghetto = New Button()
        BtnScopa = New Button()
        TableLayoutPanel1.SuspendLayout()
        MenuStrip1.SuspendLayout()
        SuspendLayout()
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.BackColor = Color.Transparent
        TableLayoutPanel1.ColumnCount = 4
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25F))
        TableLayoutPanel1.Controls.Add(MenuStrip1, 0, 0)
        TableLayoutPanel1.Controls.Add(LblInfo, 0, 1)
        TableLayoutPanel1.Controls.Add(BtnBacchetta, 0, 2)
        TableLayoutPanel1.Controls.Add(BtnCappello, 1, 2)
        TableLayoutPanel1.Controls.Add(BtnDraghetto, 2, 2)
        TableLayoutPanel1.Controls.Add(BtnScopa, 3, 2)
        TableLayoutPanel1.Dock = DockStyle.Fill
        TableLayoutPanel1.Location = New Point(0, 0)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 3
        TableLayoutPanel1.RowStyles.Add(New RowStyle())
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 20F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 80F))
        TableLayoutPanel1.Size = New Size(1002, 687)
        TableLayoutPanel1.TabIndex = 0
        ' 
        ' MenuStrip1
        ' 
        MenuStrip1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        MenuStrip1.AutoSize = False
        MenuStrip1.BackColor = Color.FromArgb(CByte(75), CByte(0), CByte(130))
        TableLayoutPanel1.SetColumnSpan(MenuStrip1, 4)
        MenuStrip1.Dock = DockStyle.None
        MenuStrip1.Font = New Font("Segoe UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        MenuStrip1.Items.AddRange(New ToolStripItem() {ATTIVAAIUTOLETTURAToolStripMenuItem, DisattivaSuoniToolStripMenuItem, EsciToolStripMenuItem})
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
        ' EsciToolStripMenuItem
        ' 
        EsciToolStripMenuItem.ForeColor = Color.White
        EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        EsciToolStripMenuItem.Size = New Size(121, 20)
        EsciToolStripMenuItem.Text = "ESCI DAL GIOCO"
        ' 
        ' LblInfo
        ' 
        LblInfo.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        LblInfo.BackColor = Color.FromArgb(CByte(216), CByte(191), CByte(216))
        TableLayoutPanel1.SetColumnSpan(LblInfo, 4)
        LblInfo.Font = New Font("Arial", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblInfo.Location = New Point(103, 55)
        LblInfo.Margin = New Padding(100, 0, 100, 0)
        LblInfo.Name = "LblInfo"
        LblInfo.Size = New Size(796, 72)
        LblInfo.TabIndex = 2
        LblInfo.Text = "BENVENUTO AL MAGIC MARKET!" & vbCrLf & "SCEGLI UN REPARTO PER CONQUISTARE UN OGGETTO MAGICO."
        LblInfo.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BtnBacchetta
        ' 
        BtnBacchetta.Anchor = AnchorStyles.None
        BtnBacchetta.BackgroundImage = My.Resources.Resources.btnbacchetta
        BtnBacchetta.BackgroundImageLayout = ImageLayout.Zoom
        BtnBacchetta.Cursor = Cursors.Hand
        BtnBacchetta.Name = "BtnBacchetta"
        BtnBacchetta.Size = New Size(200, 200)
        BtnBacchetta.TabIndex = 3
        BtnBacchetta.UseVisualStyleBackColor = False
        ' 
        ' BtnCappello
        ' 
        BtnCappello.Anchor = AnchorStyles.None
        BtnCappello.BackgroundImage = My.Resources.Resources.btncappello
        BtnCappello.BackgroundImageLayout = ImageLayout.Zoom
        BtnCappello.Cursor = Cursors.Hand
        BtnCappello.Name = "BtnCappello"
        BtnCappello.Size = New Size(200, 200)
        BtnCappello.TabIndex = 4
        BtnCappello.UseVisualStyleBackColor = False
        ' 
        ' BtnDraghetto
        ' 
        BtnDraghetto.Anchor = AnchorStyles.None
        BtnDraghetto.BackgroundImage = My.Resources.Resources.btndraghetto
        BtnDraghetto.BackgroundImageLayout = ImageLayout.Zoom
        BtnDraghetto.Cursor = Cursors.Hand
        BtnDraghetto.Name = "BtnDraghetto"
        BtnDraghetto.Size = New Size(200, 200)
        BtnDraghetto.TabIndex = 5
        BtnDraghetto.UseVisualStyleBackColor = False
        ' 
        ' BtnScopa
        ' 
        BtnScopa.Anchor = AnchorStyles.None
        BtnScopa.BackgroundImage = My.Resources.Resources.btnscopa
        BtnScopa.BackgroundImageLayout = ImageLayout.Zoom
        BtnScopa.Cursor = Cursors.Hand
        BtnScopa.Name = "BtnScopa"
        BtnScopa.Size = New Size(200, 200)
        BtnScopa.TabIndex = 6
        BtnScopa.UseVisualStyleBackColor = False
        ' 
        ' FrmMarket
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.Black
        BackgroundImage = My.Resources.Resources.sfondo_market2
        BackgroundImageLayout = ImageLayout.Zoom
        ClientSize = New Size(1002, 687)
        Controls.Add(TableLayoutPanel1)
        DoubleBuffered = True
        MinimumSize = New Size(1018, 726)
        Name = "FrmMarket"
        StartPosition = FormStartPosition.CenterScreen
        Text = "MAGIC MARKET"
        TableLayoutPanel1.ResumeLayout(False)
        MenuStrip1.ResumeLayout(False)
        MenuStrip1.PerformLayout()
        ResumeLayout(False)
    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ATTIVAAIUTOLETTURAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DisattivaSuoniToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LblInfo As Label
    Friend WithEvents BtnBacchetta As Button
    Friend WithEvents BtnCappello As Button
    Friend WithEvents BtnDraghetto As Button
    Friend WithEvents BtnScopa As Button
End Class
