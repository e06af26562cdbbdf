<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImprimirVolantes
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImprimirVolantes))
        Me.PrintDocumentSistema = New System.Drawing.Printing.PrintDocument()
        Me.MenuP = New System.Windows.Forms.MenuStrip()
        Me.MenuP_Salva = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Salva_Salva = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Imprimir = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Imprimir_Proprieta = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Imprimir_Test = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Marcas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Marcas_10x7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Marcas_8x5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Marcas_5x5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewFechamento = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocumentTest = New System.Drawing.Printing.PrintDocument()
        Me.CbImprimirNumeroVolante = New System.Windows.Forms.CheckBox()
        Me.NUDlinhaNomeArquivo = New System.Windows.Forms.NumericUpDown()
        Me.CbImprimirNomeArquivo = New System.Windows.Forms.CheckBox()
        Me.PanelVolanteAtual = New System.Windows.Forms.Panel()
        Me.LabelScrittaNomeJogo = New System.Windows.Forms.Label()
        Me.PbTraRigheOld = New System.Windows.Forms.PictureBox()
        Me.PbPrimaRigaOld = New System.Windows.Forms.PictureBox()
        Me.PbTeimosinhaOld = New System.Windows.Forms.PictureBox()
        Me.PbPrimaColonnaOld = New System.Windows.Forms.PictureBox()
        Me.PbTraColonneOld = New System.Windows.Forms.PictureBox()
        Me.PbLinhaNomeArquivo = New System.Windows.Forms.PictureBox()
        Me.PanelTraRigheOld = New System.Windows.Forms.Panel()
        Me.NUDtraRigheOld = New System.Windows.Forms.NumericUpDown()
        Me.PanelTeimosinhaOld = New System.Windows.Forms.Panel()
        Me.NUDteimosinhaOld = New System.Windows.Forms.NumericUpDown()
        Me.PanelPrimaColonnaOld = New System.Windows.Forms.Panel()
        Me.NUDprimaColonnaOld = New System.Windows.Forms.NumericUpDown()
        Me.PanelPrimaRigaOld = New System.Windows.Forms.Panel()
        Me.NUDprimaRigaOld = New System.Windows.Forms.NumericUpDown()
        Me.LabelPrimaRiga = New System.Windows.Forms.Label()
        Me.LabelTeimosinha = New System.Windows.Forms.Label()
        Me.PanelTraColonneOld = New System.Windows.Forms.Panel()
        Me.NUDtraColonneOld = New System.Windows.Forms.NumericUpDown()
        Me.LabelTraColonne = New System.Windows.Forms.Label()
        Me.LabelPrimaColonna = New System.Windows.Forms.Label()
        Me.LabelTraRighe = New System.Windows.Forms.Label()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.CbPreView = New System.Windows.Forms.CheckBox()
        Me.TabControlVolantes = New System.Windows.Forms.TabControl()
        Me.TabPageAtual = New System.Windows.Forms.TabPage()
        Me.CbAtivarApostaEspelho = New System.Windows.Forms.CheckBox()
        Me.LabelNomeArquivo = New System.Windows.Forms.Label()
        Me.PanelNomeArquivo = New System.Windows.Forms.Panel()
        Me.CbImprimirVolanteAtual = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PanelRBteimosinhaOld = New System.Windows.Forms.Panel()
        Me.RB8ConcursosOld = New System.Windows.Forms.RadioButton()
        Me.RB4ConcursosOld = New System.Windows.Forms.RadioButton()
        Me.RB2ConcursosOld = New System.Windows.Forms.RadioButton()
        Me.CBattivaTeimosinhaOld = New System.Windows.Forms.CheckBox()
        Me.TabPagePascoa = New System.Windows.Forms.TabPage()
        Me.CbAtivarApostaEspelhoPascoa = New System.Windows.Forms.CheckBox()
        Me.LabelNomeArquivoPascoa = New System.Windows.Forms.Label()
        Me.PanelNomeArquivoPascoa = New System.Windows.Forms.Panel()
        Me.CbImprimirNumeroVolantePascoa = New System.Windows.Forms.CheckBox()
        Me.NUDlinhaNomeArquivoPascoa = New System.Windows.Forms.NumericUpDown()
        Me.CbImprimirNomeArquivoPascoa = New System.Windows.Forms.CheckBox()
        Me.CbImprimirVolantePascoa = New System.Windows.Forms.CheckBox()
        Me.PanelApostaEspelhoPascoa = New System.Windows.Forms.Panel()
        Me.NUDapostaEspelhoPascoa = New System.Windows.Forms.NumericUpDown()
        Me.LabelLinhaApostaEspelhoPascoa = New System.Windows.Forms.Label()
        Me.LabelTraRighePascoa = New System.Windows.Forms.Label()
        Me.PanelTraRighePascoa = New System.Windows.Forms.Panel()
        Me.NUDtraRighePascoa = New System.Windows.Forms.NumericUpDown()
        Me.PanelPrimaRigaPascoa = New System.Windows.Forms.Panel()
        Me.NUDprimaRigaPascoa = New System.Windows.Forms.NumericUpDown()
        Me.LabelPrimaRigaPascoa = New System.Windows.Forms.Label()
        Me.LabelTraColonnePascoa = New System.Windows.Forms.Label()
        Me.PanelTraColonnePascoa = New System.Windows.Forms.Panel()
        Me.NUDtraColonnePascoa = New System.Windows.Forms.NumericUpDown()
        Me.PanelPrimaColonnaPascoa = New System.Windows.Forms.Panel()
        Me.NUDprimaColonnaPascoa = New System.Windows.Forms.NumericUpDown()
        Me.LabelPrimaColonnaPascoa = New System.Windows.Forms.Label()
        Me.PanelVolantePascoa = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PbTraColonnePascoa = New System.Windows.Forms.PictureBox()
        Me.PbPrimaColonnaPascoa = New System.Windows.Forms.PictureBox()
        Me.PbLinhaNomeArquivoPascoa = New System.Windows.Forms.PictureBox()
        Me.PbTraRighePascoa = New System.Windows.Forms.PictureBox()
        Me.PbPrimaRigaPascoa = New System.Windows.Forms.PictureBox()
        Me.PbApostaEspelhoPascoa = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuP.SuspendLayout()
        CType(Me.NUDlinhaNomeArquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelVolanteAtual.SuspendLayout()
        CType(Me.PbTraRigheOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbPrimaRigaOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTeimosinhaOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbPrimaColonnaOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTraColonneOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbLinhaNomeArquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraRigheOld.SuspendLayout()
        CType(Me.NUDtraRigheOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTeimosinhaOld.SuspendLayout()
        CType(Me.NUDteimosinhaOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaColonnaOld.SuspendLayout()
        CType(Me.NUDprimaColonnaOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaRigaOld.SuspendLayout()
        CType(Me.NUDprimaRigaOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraColonneOld.SuspendLayout()
        CType(Me.NUDtraColonneOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlVolantes.SuspendLayout()
        Me.TabPageAtual.SuspendLayout()
        Me.PanelNomeArquivo.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelRBteimosinhaOld.SuspendLayout()
        Me.TabPagePascoa.SuspendLayout()
        Me.PanelNomeArquivoPascoa.SuspendLayout()
        CType(Me.NUDlinhaNomeArquivoPascoa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelApostaEspelhoPascoa.SuspendLayout()
        CType(Me.NUDapostaEspelhoPascoa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraRighePascoa.SuspendLayout()
        CType(Me.NUDtraRighePascoa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaRigaPascoa.SuspendLayout()
        CType(Me.NUDprimaRigaPascoa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraColonnePascoa.SuspendLayout()
        CType(Me.NUDtraColonnePascoa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaColonnaPascoa.SuspendLayout()
        CType(Me.NUDprimaColonnaPascoa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelVolantePascoa.SuspendLayout()
        CType(Me.PbTraColonnePascoa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbPrimaColonnaPascoa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbLinhaNomeArquivoPascoa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTraRighePascoa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbPrimaRigaPascoa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbApostaEspelhoPascoa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintDocumentSistema
        '
        '
        'MenuP
        '
        Me.MenuP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Salva, Me.MenuP_Imprimir, Me.MenuP_Marcas})
        Me.MenuP.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuP.Location = New System.Drawing.Point(0, 0)
        Me.MenuP.Name = "MenuP"
        Me.MenuP.Size = New System.Drawing.Size(812, 24)
        Me.MenuP.TabIndex = 3
        Me.MenuP.Text = "MenuStrip1"
        '
        'MenuP_Salva
        '
        Me.MenuP_Salva.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Salva_Salva})
        Me.MenuP_Salva.Name = "MenuP_Salva"
        Me.MenuP_Salva.Size = New System.Drawing.Size(98, 20)
        Me.MenuP_Salva.Text = "Salvar medidas"
        '
        'MenuP_Salva_Salva
        '
        Me.MenuP_Salva_Salva.Name = "MenuP_Salva_Salva"
        Me.MenuP_Salva_Salva.Size = New System.Drawing.Size(105, 22)
        Me.MenuP_Salva_Salva.Text = "Salvar"
        '
        'MenuP_Imprimir
        '
        Me.MenuP_Imprimir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Imprimir_Proprieta, Me.MenuP_Imprimir_Test})
        Me.MenuP_Imprimir.Name = "MenuP_Imprimir"
        Me.MenuP_Imprimir.Size = New System.Drawing.Size(65, 20)
        Me.MenuP_Imprimir.Text = "Imprimir"
        '
        'MenuP_Imprimir_Proprieta
        '
        Me.MenuP_Imprimir_Proprieta.Name = "MenuP_Imprimir_Proprieta"
        Me.MenuP_Imprimir_Proprieta.Size = New System.Drawing.Size(206, 22)
        Me.MenuP_Imprimir_Proprieta.Text = "Imprimir fechamento"
        '
        'MenuP_Imprimir_Test
        '
        Me.MenuP_Imprimir_Test.Name = "MenuP_Imprimir_Test"
        Me.MenuP_Imprimir_Test.Size = New System.Drawing.Size(206, 22)
        Me.MenuP_Imprimir_Test.Text = "Imprimir volante de teste"
        '
        'MenuP_Marcas
        '
        Me.MenuP_Marcas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Marcas_10x7, Me.MenuP_Marcas_8x5, Me.MenuP_Marcas_5x5})
        Me.MenuP_Marcas.Name = "MenuP_Marcas"
        Me.MenuP_Marcas.Size = New System.Drawing.Size(131, 20)
        Me.MenuP_Marcas.Text = "Tamanho das marcas"
        '
        'MenuP_Marcas_10x7
        '
        Me.MenuP_Marcas_10x7.CheckOnClick = True
        Me.MenuP_Marcas_10x7.Image = My.Resources.Resources.Marca10x7
        Me.MenuP_Marcas_10x7.ImageTransparentColor = System.Drawing.Color.White
        Me.MenuP_Marcas_10x7.Name = "MenuP_Marcas_10x7"
        Me.MenuP_Marcas_10x7.Size = New System.Drawing.Size(97, 22)
        Me.MenuP_Marcas_10x7.Text = "10x7"
        '
        'MenuP_Marcas_8x5
        '
        Me.MenuP_Marcas_8x5.Checked = True
        Me.MenuP_Marcas_8x5.CheckOnClick = True
        Me.MenuP_Marcas_8x5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuP_Marcas_8x5.Image = My.Resources.Resources.Marca8x5
        Me.MenuP_Marcas_8x5.Name = "MenuP_Marcas_8x5"
        Me.MenuP_Marcas_8x5.Size = New System.Drawing.Size(97, 22)
        Me.MenuP_Marcas_8x5.Text = "8x5"
        '
        'MenuP_Marcas_5x5
        '
        Me.MenuP_Marcas_5x5.CheckOnClick = True
        Me.MenuP_Marcas_5x5.Image = My.Resources.Resources.Marca5x5
        Me.MenuP_Marcas_5x5.Name = "MenuP_Marcas_5x5"
        Me.MenuP_Marcas_5x5.Size = New System.Drawing.Size(97, 22)
        Me.MenuP_Marcas_5x5.Text = "5x5"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewFechamento
        '
        Me.PrintPreviewFechamento.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewFechamento.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewFechamento.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewFechamento.Enabled = True
        Me.PrintPreviewFechamento.Icon = CType(resources.GetObject("PrintPreviewFechamento.Icon"), System.Drawing.Icon)
        Me.PrintPreviewFechamento.Name = "PrintPreviewDialog1"
        Me.PrintPreviewFechamento.Visible = False
        '
        'PrintDocumentTest
        '
        '
        'CbImprimirNumeroVolante
        '
        Me.CbImprimirNumeroVolante.AutoSize = True
        Me.CbImprimirNumeroVolante.Checked = True
        Me.CbImprimirNumeroVolante.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNumeroVolante.Location = New System.Drawing.Point(9, 60)
        Me.CbImprimirNumeroVolante.Name = "CbImprimirNumeroVolante"
        Me.CbImprimirNumeroVolante.Size = New System.Drawing.Size(152, 17)
        Me.CbImprimirNumeroVolante.TabIndex = 20
        Me.CbImprimirNumeroVolante.Text = "Imprimir número do volante"
        Me.CbImprimirNumeroVolante.UseVisualStyleBackColor = True
        '
        'NUDlinhaNomeArquivo
        '
        Me.NUDlinhaNomeArquivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDlinhaNomeArquivo.Location = New System.Drawing.Point(9, 3)
        Me.NUDlinhaNomeArquivo.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDlinhaNomeArquivo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDlinhaNomeArquivo.Name = "NUDlinhaNomeArquivo"
        Me.NUDlinhaNomeArquivo.Size = New System.Drawing.Size(106, 23)
        Me.NUDlinhaNomeArquivo.TabIndex = 0
        Me.NUDlinhaNomeArquivo.Value = New Decimal(New Integer() {450, 0, 0, 0})
        '
        'CbImprimirNomeArquivo
        '
        Me.CbImprimirNomeArquivo.AutoSize = True
        Me.CbImprimirNomeArquivo.Checked = True
        Me.CbImprimirNomeArquivo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNomeArquivo.Location = New System.Drawing.Point(9, 37)
        Me.CbImprimirNomeArquivo.Name = "CbImprimirNomeArquivo"
        Me.CbImprimirNomeArquivo.Size = New System.Drawing.Size(143, 17)
        Me.CbImprimirNomeArquivo.TabIndex = 19
        Me.CbImprimirNomeArquivo.Text = "Imprimir nome do arquivo"
        Me.CbImprimirNomeArquivo.UseVisualStyleBackColor = True
        '
        'PanelVolanteAtual
        '
        Me.PanelVolanteAtual.BackgroundImage = My.Resources.Resources.Vlotomania1
        Me.PanelVolanteAtual.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelVolanteAtual.Controls.Add(Me.LabelScrittaNomeJogo)
        Me.PanelVolanteAtual.Controls.Add(Me.PbTraRigheOld)
        Me.PanelVolanteAtual.Controls.Add(Me.PbPrimaRigaOld)
        Me.PanelVolanteAtual.Controls.Add(Me.PbTeimosinhaOld)
        Me.PanelVolanteAtual.Controls.Add(Me.PbPrimaColonnaOld)
        Me.PanelVolanteAtual.Controls.Add(Me.PbTraColonneOld)
        Me.PanelVolanteAtual.Controls.Add(Me.PbLinhaNomeArquivo)
        Me.PanelVolanteAtual.Location = New System.Drawing.Point(15, 14)
        Me.PanelVolanteAtual.Name = "PanelVolanteAtual"
        Me.PanelVolanteAtual.Size = New System.Drawing.Size(334, 440)
        Me.PanelVolanteAtual.TabIndex = 2
        '
        'LabelScrittaNomeJogo
        '
        Me.LabelScrittaNomeJogo.AutoSize = True
        Me.LabelScrittaNomeJogo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScrittaNomeJogo.Location = New System.Drawing.Point(78, 387)
        Me.LabelScrittaNomeJogo.Name = "LabelScrittaNomeJogo"
        Me.LabelScrittaNomeJogo.Size = New System.Drawing.Size(140, 13)
        Me.LabelScrittaNomeJogo.TabIndex = 41
        Me.LabelScrittaNomeJogo.Text = "Nome do Arquivo - XXX"
        '
        'PbTraRigheOld
        '
        Me.PbTraRigheOld.BackColor = System.Drawing.Color.Transparent
        Me.PbTraRigheOld.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PbTraRigheOld.Image = My.Resources.Resources.VolTraRigheOld
        Me.PbTraRigheOld.Location = New System.Drawing.Point(267, 110)
        Me.PbTraRigheOld.Name = "PbTraRigheOld"
        Me.PbTraRigheOld.Size = New System.Drawing.Size(39, 23)
        Me.PbTraRigheOld.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbTraRigheOld.TabIndex = 4
        Me.PbTraRigheOld.TabStop = False
        Me.PbTraRigheOld.Visible = False
        '
        'PbPrimaRigaOld
        '
        Me.PbPrimaRigaOld.BackColor = System.Drawing.Color.Transparent
        Me.PbPrimaRigaOld.Image = My.Resources.Resources.VolPrimaRigaOld
        Me.PbPrimaRigaOld.Location = New System.Drawing.Point(267, 4)
        Me.PbPrimaRigaOld.Name = "PbPrimaRigaOld"
        Me.PbPrimaRigaOld.Size = New System.Drawing.Size(45, 122)
        Me.PbPrimaRigaOld.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbPrimaRigaOld.TabIndex = 1
        Me.PbPrimaRigaOld.TabStop = False
        Me.PbPrimaRigaOld.Visible = False
        '
        'PbTeimosinhaOld
        '
        Me.PbTeimosinhaOld.BackColor = System.Drawing.Color.Transparent
        Me.PbTeimosinhaOld.Image = My.Resources.Resources.VolTeimosinhaOld
        Me.PbTeimosinhaOld.Location = New System.Drawing.Point(278, 3)
        Me.PbTeimosinhaOld.Name = "PbTeimosinhaOld"
        Me.PbTeimosinhaOld.Size = New System.Drawing.Size(53, 360)
        Me.PbTeimosinhaOld.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbTeimosinhaOld.TabIndex = 19
        Me.PbTeimosinhaOld.TabStop = False
        Me.PbTeimosinhaOld.Visible = False
        '
        'PbPrimaColonnaOld
        '
        Me.PbPrimaColonnaOld.BackColor = System.Drawing.Color.Transparent
        Me.PbPrimaColonnaOld.Image = CType(resources.GetObject("PbPrimaColonnaOld.Image"), System.Drawing.Image)
        Me.PbPrimaColonnaOld.Location = New System.Drawing.Point(28, 78)
        Me.PbPrimaColonnaOld.Name = "PbPrimaColonnaOld"
        Me.PbPrimaColonnaOld.Size = New System.Drawing.Size(60, 31)
        Me.PbPrimaColonnaOld.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbPrimaColonnaOld.TabIndex = 0
        Me.PbPrimaColonnaOld.TabStop = False
        Me.PbPrimaColonnaOld.Visible = False
        '
        'PbTraColonneOld
        '
        Me.PbTraColonneOld.BackColor = System.Drawing.Color.Transparent
        Me.PbTraColonneOld.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PbTraColonneOld.Image = My.Resources.Resources.VolTraColonneOld
        Me.PbTraColonneOld.Location = New System.Drawing.Point(73, 78)
        Me.PbTraColonneOld.Name = "PbTraColonneOld"
        Me.PbTraColonneOld.Size = New System.Drawing.Size(29, 31)
        Me.PbTraColonneOld.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbTraColonneOld.TabIndex = 2
        Me.PbTraColonneOld.TabStop = False
        Me.PbTraColonneOld.Visible = False
        '
        'PbLinhaNomeArquivo
        '
        Me.PbLinhaNomeArquivo.BackColor = System.Drawing.Color.Transparent
        Me.PbLinhaNomeArquivo.Image = My.Resources.Resources.VolLinhaNomeArquivo
        Me.PbLinhaNomeArquivo.Location = New System.Drawing.Point(28, 3)
        Me.PbLinhaNomeArquivo.Name = "PbLinhaNomeArquivo"
        Me.PbLinhaNomeArquivo.Size = New System.Drawing.Size(44, 397)
        Me.PbLinhaNomeArquivo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbLinhaNomeArquivo.TabIndex = 20
        Me.PbLinhaNomeArquivo.TabStop = False
        Me.PbLinhaNomeArquivo.Visible = False
        '
        'PanelTraRigheOld
        '
        Me.PanelTraRigheOld.Controls.Add(Me.NUDtraRigheOld)
        Me.PanelTraRigheOld.Location = New System.Drawing.Point(390, 272)
        Me.PanelTraRigheOld.Name = "PanelTraRigheOld"
        Me.PanelTraRigheOld.Size = New System.Drawing.Size(126, 38)
        Me.PanelTraRigheOld.TabIndex = 10
        '
        'NUDtraRigheOld
        '
        Me.NUDtraRigheOld.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.NUDtraRigheOld.BackColor = System.Drawing.Color.Beige
        Me.NUDtraRigheOld.DecimalPlaces = 1
        Me.NUDtraRigheOld.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDtraRigheOld.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDtraRigheOld.Location = New System.Drawing.Point(10, 7)
        Me.NUDtraRigheOld.Name = "NUDtraRigheOld"
        Me.NUDtraRigheOld.Size = New System.Drawing.Size(106, 23)
        Me.NUDtraRigheOld.TabIndex = 3
        Me.NUDtraRigheOld.Value = New Decimal(New Integer() {186, 0, 0, 65536})
        '
        'PanelTeimosinhaOld
        '
        Me.PanelTeimosinhaOld.Controls.Add(Me.NUDteimosinhaOld)
        Me.PanelTeimosinhaOld.Location = New System.Drawing.Point(390, 331)
        Me.PanelTeimosinhaOld.Name = "PanelTeimosinhaOld"
        Me.PanelTeimosinhaOld.Size = New System.Drawing.Size(126, 38)
        Me.PanelTeimosinhaOld.TabIndex = 18
        '
        'NUDteimosinhaOld
        '
        Me.NUDteimosinhaOld.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.NUDteimosinhaOld.BackColor = System.Drawing.Color.Beige
        Me.NUDteimosinhaOld.DecimalPlaces = 1
        Me.NUDteimosinhaOld.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDteimosinhaOld.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDteimosinhaOld.Location = New System.Drawing.Point(10, 7)
        Me.NUDteimosinhaOld.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NUDteimosinhaOld.Name = "NUDteimosinhaOld"
        Me.NUDteimosinhaOld.Size = New System.Drawing.Size(106, 23)
        Me.NUDteimosinhaOld.TabIndex = 3
        Me.NUDteimosinhaOld.Value = New Decimal(New Integer() {420, 0, 0, 0})
        '
        'PanelPrimaColonnaOld
        '
        Me.PanelPrimaColonnaOld.Controls.Add(Me.NUDprimaColonnaOld)
        Me.PanelPrimaColonnaOld.Location = New System.Drawing.Point(390, 97)
        Me.PanelPrimaColonnaOld.Name = "PanelPrimaColonnaOld"
        Me.PanelPrimaColonnaOld.Size = New System.Drawing.Size(126, 38)
        Me.PanelPrimaColonnaOld.TabIndex = 6
        '
        'NUDprimaColonnaOld
        '
        Me.NUDprimaColonnaOld.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.NUDprimaColonnaOld.BackColor = System.Drawing.Color.Beige
        Me.NUDprimaColonnaOld.DecimalPlaces = 1
        Me.NUDprimaColonnaOld.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDprimaColonnaOld.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDprimaColonnaOld.Location = New System.Drawing.Point(10, 7)
        Me.NUDprimaColonnaOld.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDprimaColonnaOld.Name = "NUDprimaColonnaOld"
        Me.NUDprimaColonnaOld.Size = New System.Drawing.Size(106, 23)
        Me.NUDprimaColonnaOld.TabIndex = 3
        Me.NUDprimaColonnaOld.Value = New Decimal(New Integer() {32, 0, 0, 0})
        '
        'PanelPrimaRigaOld
        '
        Me.PanelPrimaRigaOld.Controls.Add(Me.NUDprimaRigaOld)
        Me.PanelPrimaRigaOld.Location = New System.Drawing.Point(390, 215)
        Me.PanelPrimaRigaOld.Name = "PanelPrimaRigaOld"
        Me.PanelPrimaRigaOld.Size = New System.Drawing.Size(126, 38)
        Me.PanelPrimaRigaOld.TabIndex = 8
        '
        'NUDprimaRigaOld
        '
        Me.NUDprimaRigaOld.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.NUDprimaRigaOld.BackColor = System.Drawing.Color.Beige
        Me.NUDprimaRigaOld.DecimalPlaces = 1
        Me.NUDprimaRigaOld.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDprimaRigaOld.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDprimaRigaOld.Location = New System.Drawing.Point(10, 7)
        Me.NUDprimaRigaOld.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDprimaRigaOld.Name = "NUDprimaRigaOld"
        Me.NUDprimaRigaOld.Size = New System.Drawing.Size(106, 23)
        Me.NUDprimaRigaOld.TabIndex = 3
        Me.NUDprimaRigaOld.Value = New Decimal(New Integer() {1124, 0, 0, 65536})
        '
        'LabelPrimaRiga
        '
        Me.LabelPrimaRiga.AutoSize = True
        Me.LabelPrimaRiga.Location = New System.Drawing.Point(397, 199)
        Me.LabelPrimaRiga.Name = "LabelPrimaRiga"
        Me.LabelPrimaRiga.Size = New System.Drawing.Size(173, 13)
        Me.LabelPrimaRiga.TabIndex = 7
        Me.LabelPrimaRiga.Text = "Distância primeira linha de números"
        '
        'LabelTeimosinha
        '
        Me.LabelTeimosinha.AutoSize = True
        Me.LabelTeimosinha.Location = New System.Drawing.Point(397, 315)
        Me.LabelTeimosinha.Name = "LabelTeimosinha"
        Me.LabelTeimosinha.Size = New System.Drawing.Size(129, 13)
        Me.LabelTeimosinha.TabIndex = 17
        Me.LabelTeimosinha.Text = "Distância linha teimosinha"
        '
        'PanelTraColonneOld
        '
        Me.PanelTraColonneOld.Controls.Add(Me.NUDtraColonneOld)
        Me.PanelTraColonneOld.Location = New System.Drawing.Point(390, 157)
        Me.PanelTraColonneOld.Name = "PanelTraColonneOld"
        Me.PanelTraColonneOld.Size = New System.Drawing.Size(126, 38)
        Me.PanelTraColonneOld.TabIndex = 12
        '
        'NUDtraColonneOld
        '
        Me.NUDtraColonneOld.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.NUDtraColonneOld.BackColor = System.Drawing.Color.Beige
        Me.NUDtraColonneOld.DecimalPlaces = 1
        Me.NUDtraColonneOld.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDtraColonneOld.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDtraColonneOld.Location = New System.Drawing.Point(10, 7)
        Me.NUDtraColonneOld.Name = "NUDtraColonneOld"
        Me.NUDtraColonneOld.Size = New System.Drawing.Size(106, 23)
        Me.NUDtraColonneOld.TabIndex = 3
        Me.NUDtraColonneOld.Value = New Decimal(New Integer() {252, 0, 0, 65536})
        '
        'LabelTraColonne
        '
        Me.LabelTraColonne.AutoSize = True
        Me.LabelTraColonne.Location = New System.Drawing.Point(397, 141)
        Me.LabelTraColonne.Name = "LabelTraColonne"
        Me.LabelTraColonne.Size = New System.Drawing.Size(132, 13)
        Me.LabelTraColonne.TabIndex = 11
        Me.LabelTraColonne.Text = "Distância entre as colunas"
        '
        'LabelPrimaColonna
        '
        Me.LabelPrimaColonna.AutoSize = True
        Me.LabelPrimaColonna.Location = New System.Drawing.Point(397, 81)
        Me.LabelPrimaColonna.Name = "LabelPrimaColonna"
        Me.LabelPrimaColonna.Size = New System.Drawing.Size(183, 13)
        Me.LabelPrimaColonna.TabIndex = 4
        Me.LabelPrimaColonna.Text = "Distância primeira coluna de números"
        '
        'LabelTraRighe
        '
        Me.LabelTraRighe.AutoSize = True
        Me.LabelTraRighe.Location = New System.Drawing.Point(397, 256)
        Me.LabelTraRighe.Name = "LabelTraRighe"
        Me.LabelTraRighe.Size = New System.Drawing.Size(108, 13)
        Me.LabelTraRighe.TabIndex = 9
        Me.LabelTraRighe.Text = "Distância entre linhas"
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(723, 34)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 5
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'CbPreView
        '
        Me.CbPreView.AutoSize = True
        Me.CbPreView.Location = New System.Drawing.Point(638, 34)
        Me.CbPreView.Name = "CbPreView"
        Me.CbPreView.Size = New System.Drawing.Size(67, 17)
        Me.CbPreView.TabIndex = 9
        Me.CbPreView.Text = "Pre view"
        Me.CbPreView.UseVisualStyleBackColor = True
        Me.CbPreView.Visible = False
        '
        'TabControlVolantes
        '
        Me.TabControlVolantes.Controls.Add(Me.TabPageAtual)
        Me.TabControlVolantes.Controls.Add(Me.TabPagePascoa)
        Me.TabControlVolantes.Location = New System.Drawing.Point(12, 52)
        Me.TabControlVolantes.Name = "TabControlVolantes"
        Me.TabControlVolantes.SelectedIndex = 0
        Me.TabControlVolantes.Size = New System.Drawing.Size(793, 516)
        Me.TabControlVolantes.TabIndex = 10
        '
        'TabPageAtual
        '
        Me.TabPageAtual.Controls.Add(Me.CbAtivarApostaEspelho)
        Me.TabPageAtual.Controls.Add(Me.LabelNomeArquivo)
        Me.TabPageAtual.Controls.Add(Me.PanelNomeArquivo)
        Me.TabPageAtual.Controls.Add(Me.CbImprimirVolanteAtual)
        Me.TabPageAtual.Controls.Add(Me.GroupBox2)
        Me.TabPageAtual.Controls.Add(Me.PanelVolanteAtual)
        Me.TabPageAtual.Controls.Add(Me.PanelPrimaColonnaOld)
        Me.TabPageAtual.Controls.Add(Me.LabelTraRighe)
        Me.TabPageAtual.Controls.Add(Me.PanelTraRigheOld)
        Me.TabPageAtual.Controls.Add(Me.LabelPrimaColonna)
        Me.TabPageAtual.Controls.Add(Me.PanelTeimosinhaOld)
        Me.TabPageAtual.Controls.Add(Me.LabelTraColonne)
        Me.TabPageAtual.Controls.Add(Me.PanelTraColonneOld)
        Me.TabPageAtual.Controls.Add(Me.PanelPrimaRigaOld)
        Me.TabPageAtual.Controls.Add(Me.LabelTeimosinha)
        Me.TabPageAtual.Controls.Add(Me.LabelPrimaRiga)
        Me.TabPageAtual.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAtual.Name = "TabPageAtual"
        Me.TabPageAtual.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageAtual.Size = New System.Drawing.Size(785, 490)
        Me.TabPageAtual.TabIndex = 0
        Me.TabPageAtual.Text = "Volante atual"
        Me.TabPageAtual.UseVisualStyleBackColor = True
        '
        'CbAtivarApostaEspelho
        '
        Me.CbAtivarApostaEspelho.AutoSize = True
        Me.CbAtivarApostaEspelho.Location = New System.Drawing.Point(610, 236)
        Me.CbAtivarApostaEspelho.Name = "CbAtivarApostaEspelho"
        Me.CbAtivarApostaEspelho.Size = New System.Drawing.Size(128, 17)
        Me.CbAtivarApostaEspelho.TabIndex = 0
        Me.CbAtivarApostaEspelho.Text = "Ativar aposta espelho"
        Me.CbAtivarApostaEspelho.UseVisualStyleBackColor = True
        '
        'LabelNomeArquivo
        '
        Me.LabelNomeArquivo.AutoSize = True
        Me.LabelNomeArquivo.Location = New System.Drawing.Point(601, 87)
        Me.LabelNomeArquivo.Name = "LabelNomeArquivo"
        Me.LabelNomeArquivo.Size = New System.Drawing.Size(161, 13)
        Me.LabelNomeArquivo.TabIndex = 50
        Me.LabelNomeArquivo.Text = "Distância linha nome do arquivo "
        '
        'PanelNomeArquivo
        '
        Me.PanelNomeArquivo.Controls.Add(Me.CbImprimirNumeroVolante)
        Me.PanelNomeArquivo.Controls.Add(Me.NUDlinhaNomeArquivo)
        Me.PanelNomeArquivo.Controls.Add(Me.CbImprimirNomeArquivo)
        Me.PanelNomeArquivo.Location = New System.Drawing.Point(601, 104)
        Me.PanelNomeArquivo.Name = "PanelNomeArquivo"
        Me.PanelNomeArquivo.Size = New System.Drawing.Size(169, 83)
        Me.PanelNomeArquivo.TabIndex = 49
        '
        'CbImprimirVolanteAtual
        '
        Me.CbImprimirVolanteAtual.AutoSize = True
        Me.CbImprimirVolanteAtual.Checked = True
        Me.CbImprimirVolanteAtual.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirVolanteAtual.Location = New System.Drawing.Point(383, 10)
        Me.CbImprimirVolanteAtual.Name = "CbImprimirVolanteAtual"
        Me.CbImprimirVolanteAtual.Size = New System.Drawing.Size(163, 17)
        Me.CbImprimirVolanteAtual.TabIndex = 23
        Me.CbImprimirVolanteAtual.Text = "Imprimir neste tipo de volante"
        Me.CbImprimirVolanteAtual.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PanelRBteimosinhaOld)
        Me.GroupBox2.Controls.Add(Me.CBattivaTeimosinhaOld)
        Me.GroupBox2.Location = New System.Drawing.Point(601, 294)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(169, 172)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Teimosinha"
        '
        'PanelRBteimosinhaOld
        '
        Me.PanelRBteimosinhaOld.Controls.Add(Me.RB8ConcursosOld)
        Me.PanelRBteimosinhaOld.Controls.Add(Me.RB4ConcursosOld)
        Me.PanelRBteimosinhaOld.Controls.Add(Me.RB2ConcursosOld)
        Me.PanelRBteimosinhaOld.Location = New System.Drawing.Point(21, 57)
        Me.PanelRBteimosinhaOld.Name = "PanelRBteimosinhaOld"
        Me.PanelRBteimosinhaOld.Size = New System.Drawing.Size(107, 101)
        Me.PanelRBteimosinhaOld.TabIndex = 1
        '
        'RB8ConcursosOld
        '
        Me.RB8ConcursosOld.AutoSize = True
        Me.RB8ConcursosOld.Location = New System.Drawing.Point(5, 71)
        Me.RB8ConcursosOld.Name = "RB8ConcursosOld"
        Me.RB8ConcursosOld.Size = New System.Drawing.Size(83, 17)
        Me.RB8ConcursosOld.TabIndex = 2
        Me.RB8ConcursosOld.TabStop = True
        Me.RB8ConcursosOld.Text = "8 concursos"
        Me.RB8ConcursosOld.UseVisualStyleBackColor = True
        '
        'RB4ConcursosOld
        '
        Me.RB4ConcursosOld.AutoSize = True
        Me.RB4ConcursosOld.Location = New System.Drawing.Point(5, 38)
        Me.RB4ConcursosOld.Name = "RB4ConcursosOld"
        Me.RB4ConcursosOld.Size = New System.Drawing.Size(83, 17)
        Me.RB4ConcursosOld.TabIndex = 1
        Me.RB4ConcursosOld.TabStop = True
        Me.RB4ConcursosOld.Text = "4 concursos"
        Me.RB4ConcursosOld.UseVisualStyleBackColor = True
        '
        'RB2ConcursosOld
        '
        Me.RB2ConcursosOld.AutoSize = True
        Me.RB2ConcursosOld.Location = New System.Drawing.Point(5, 5)
        Me.RB2ConcursosOld.Name = "RB2ConcursosOld"
        Me.RB2ConcursosOld.Size = New System.Drawing.Size(83, 17)
        Me.RB2ConcursosOld.TabIndex = 0
        Me.RB2ConcursosOld.TabStop = True
        Me.RB2ConcursosOld.Text = "2 concursos"
        Me.RB2ConcursosOld.UseVisualStyleBackColor = True
        '
        'CBattivaTeimosinhaOld
        '
        Me.CBattivaTeimosinhaOld.AutoSize = True
        Me.CBattivaTeimosinhaOld.Location = New System.Drawing.Point(21, 24)
        Me.CBattivaTeimosinhaOld.Name = "CBattivaTeimosinhaOld"
        Me.CBattivaTeimosinhaOld.Size = New System.Drawing.Size(53, 17)
        Me.CBattivaTeimosinhaOld.TabIndex = 0
        Me.CBattivaTeimosinhaOld.Text = "Ativar"
        Me.CBattivaTeimosinhaOld.UseVisualStyleBackColor = True
        '
        'TabPagePascoa
        '
        Me.TabPagePascoa.Controls.Add(Me.CbAtivarApostaEspelhoPascoa)
        Me.TabPagePascoa.Controls.Add(Me.LabelNomeArquivoPascoa)
        Me.TabPagePascoa.Controls.Add(Me.PanelNomeArquivoPascoa)
        Me.TabPagePascoa.Controls.Add(Me.CbImprimirVolantePascoa)
        Me.TabPagePascoa.Controls.Add(Me.PanelApostaEspelhoPascoa)
        Me.TabPagePascoa.Controls.Add(Me.LabelLinhaApostaEspelhoPascoa)
        Me.TabPagePascoa.Controls.Add(Me.LabelTraRighePascoa)
        Me.TabPagePascoa.Controls.Add(Me.PanelTraRighePascoa)
        Me.TabPagePascoa.Controls.Add(Me.PanelPrimaRigaPascoa)
        Me.TabPagePascoa.Controls.Add(Me.LabelPrimaRigaPascoa)
        Me.TabPagePascoa.Controls.Add(Me.LabelTraColonnePascoa)
        Me.TabPagePascoa.Controls.Add(Me.PanelTraColonnePascoa)
        Me.TabPagePascoa.Controls.Add(Me.PanelPrimaColonnaPascoa)
        Me.TabPagePascoa.Controls.Add(Me.LabelPrimaColonnaPascoa)
        Me.TabPagePascoa.Controls.Add(Me.PanelVolantePascoa)
        Me.TabPagePascoa.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePascoa.Name = "TabPagePascoa"
        Me.TabPagePascoa.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePascoa.Size = New System.Drawing.Size(785, 490)
        Me.TabPagePascoa.TabIndex = 1
        Me.TabPagePascoa.Text = "Volante da Páscoa"
        Me.TabPagePascoa.UseVisualStyleBackColor = True
        '
        'CbAtivarApostaEspelhoPascoa
        '
        Me.CbAtivarApostaEspelhoPascoa.AutoSize = True
        Me.CbAtivarApostaEspelhoPascoa.Location = New System.Drawing.Point(594, 245)
        Me.CbAtivarApostaEspelhoPascoa.Name = "CbAtivarApostaEspelhoPascoa"
        Me.CbAtivarApostaEspelhoPascoa.Size = New System.Drawing.Size(128, 17)
        Me.CbAtivarApostaEspelhoPascoa.TabIndex = 0
        Me.CbAtivarApostaEspelhoPascoa.Text = "Ativar aposta espelho"
        Me.CbAtivarApostaEspelhoPascoa.UseVisualStyleBackColor = True
        '
        'LabelNomeArquivoPascoa
        '
        Me.LabelNomeArquivoPascoa.AutoSize = True
        Me.LabelNomeArquivoPascoa.Location = New System.Drawing.Point(581, 98)
        Me.LabelNomeArquivoPascoa.Name = "LabelNomeArquivoPascoa"
        Me.LabelNomeArquivoPascoa.Size = New System.Drawing.Size(161, 13)
        Me.LabelNomeArquivoPascoa.TabIndex = 52
        Me.LabelNomeArquivoPascoa.Text = "Distância linha nome do arquivo "
        '
        'PanelNomeArquivoPascoa
        '
        Me.PanelNomeArquivoPascoa.Controls.Add(Me.CbImprimirNumeroVolantePascoa)
        Me.PanelNomeArquivoPascoa.Controls.Add(Me.NUDlinhaNomeArquivoPascoa)
        Me.PanelNomeArquivoPascoa.Controls.Add(Me.CbImprimirNomeArquivoPascoa)
        Me.PanelNomeArquivoPascoa.Location = New System.Drawing.Point(584, 114)
        Me.PanelNomeArquivoPascoa.Name = "PanelNomeArquivoPascoa"
        Me.PanelNomeArquivoPascoa.Size = New System.Drawing.Size(170, 100)
        Me.PanelNomeArquivoPascoa.TabIndex = 51
        '
        'CbImprimirNumeroVolantePascoa
        '
        Me.CbImprimirNumeroVolantePascoa.AutoSize = True
        Me.CbImprimirNumeroVolantePascoa.Checked = True
        Me.CbImprimirNumeroVolantePascoa.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNumeroVolantePascoa.Location = New System.Drawing.Point(10, 65)
        Me.CbImprimirNumeroVolantePascoa.Name = "CbImprimirNumeroVolantePascoa"
        Me.CbImprimirNumeroVolantePascoa.Size = New System.Drawing.Size(152, 17)
        Me.CbImprimirNumeroVolantePascoa.TabIndex = 20
        Me.CbImprimirNumeroVolantePascoa.Text = "Imprimir número do volante"
        Me.CbImprimirNumeroVolantePascoa.UseVisualStyleBackColor = True
        '
        'NUDlinhaNomeArquivoPascoa
        '
        Me.NUDlinhaNomeArquivoPascoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDlinhaNomeArquivoPascoa.Location = New System.Drawing.Point(10, 4)
        Me.NUDlinhaNomeArquivoPascoa.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDlinhaNomeArquivoPascoa.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDlinhaNomeArquivoPascoa.Name = "NUDlinhaNomeArquivoPascoa"
        Me.NUDlinhaNomeArquivoPascoa.Size = New System.Drawing.Size(106, 23)
        Me.NUDlinhaNomeArquivoPascoa.TabIndex = 0
        Me.NUDlinhaNomeArquivoPascoa.Value = New Decimal(New Integer() {640, 0, 0, 0})
        '
        'CbImprimirNomeArquivoPascoa
        '
        Me.CbImprimirNomeArquivoPascoa.AutoSize = True
        Me.CbImprimirNomeArquivoPascoa.Checked = True
        Me.CbImprimirNomeArquivoPascoa.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNomeArquivoPascoa.Location = New System.Drawing.Point(10, 42)
        Me.CbImprimirNomeArquivoPascoa.Name = "CbImprimirNomeArquivoPascoa"
        Me.CbImprimirNomeArquivoPascoa.Size = New System.Drawing.Size(143, 17)
        Me.CbImprimirNomeArquivoPascoa.TabIndex = 19
        Me.CbImprimirNomeArquivoPascoa.Text = "Imprimir nome do arquivo"
        Me.CbImprimirNomeArquivoPascoa.UseVisualStyleBackColor = True
        '
        'CbImprimirVolantePascoa
        '
        Me.CbImprimirVolantePascoa.AutoSize = True
        Me.CbImprimirVolantePascoa.Location = New System.Drawing.Point(383, 10)
        Me.CbImprimirVolantePascoa.Name = "CbImprimirVolantePascoa"
        Me.CbImprimirVolantePascoa.Size = New System.Drawing.Size(163, 17)
        Me.CbImprimirVolantePascoa.TabIndex = 25
        Me.CbImprimirVolantePascoa.Text = "Imprimir neste tipo de volante"
        Me.CbImprimirVolantePascoa.UseVisualStyleBackColor = True
        '
        'PanelApostaEspelhoPascoa
        '
        Me.PanelApostaEspelhoPascoa.Controls.Add(Me.NUDapostaEspelhoPascoa)
        Me.PanelApostaEspelhoPascoa.Location = New System.Drawing.Point(383, 362)
        Me.PanelApostaEspelhoPascoa.Name = "PanelApostaEspelhoPascoa"
        Me.PanelApostaEspelhoPascoa.Size = New System.Drawing.Size(126, 38)
        Me.PanelApostaEspelhoPascoa.TabIndex = 24
        '
        'NUDapostaEspelhoPascoa
        '
        Me.NUDapostaEspelhoPascoa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.NUDapostaEspelhoPascoa.BackColor = System.Drawing.Color.Beige
        Me.NUDapostaEspelhoPascoa.DecimalPlaces = 1
        Me.NUDapostaEspelhoPascoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDapostaEspelhoPascoa.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDapostaEspelhoPascoa.Location = New System.Drawing.Point(10, 7)
        Me.NUDapostaEspelhoPascoa.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NUDapostaEspelhoPascoa.Name = "NUDapostaEspelhoPascoa"
        Me.NUDapostaEspelhoPascoa.Size = New System.Drawing.Size(106, 23)
        Me.NUDapostaEspelhoPascoa.TabIndex = 3
        Me.NUDapostaEspelhoPascoa.Value = New Decimal(New Integer() {597, 0, 0, 0})
        '
        'LabelLinhaApostaEspelhoPascoa
        '
        Me.LabelLinhaApostaEspelhoPascoa.AutoSize = True
        Me.LabelLinhaApostaEspelhoPascoa.Location = New System.Drawing.Point(390, 346)
        Me.LabelLinhaApostaEspelhoPascoa.Name = "LabelLinhaApostaEspelhoPascoa"
        Me.LabelLinhaApostaEspelhoPascoa.Size = New System.Drawing.Size(151, 13)
        Me.LabelLinhaApostaEspelhoPascoa.TabIndex = 23
        Me.LabelLinhaApostaEspelhoPascoa.Text = "Distância linha aposta espelho"
        '
        'LabelTraRighePascoa
        '
        Me.LabelTraRighePascoa.AutoSize = True
        Me.LabelTraRighePascoa.Location = New System.Drawing.Point(390, 280)
        Me.LabelTraRighePascoa.Name = "LabelTraRighePascoa"
        Me.LabelTraRighePascoa.Size = New System.Drawing.Size(108, 13)
        Me.LabelTraRighePascoa.TabIndex = 17
        Me.LabelTraRighePascoa.Text = "Distância entre linhas"
        '
        'PanelTraRighePascoa
        '
        Me.PanelTraRighePascoa.Controls.Add(Me.NUDtraRighePascoa)
        Me.PanelTraRighePascoa.Location = New System.Drawing.Point(383, 296)
        Me.PanelTraRighePascoa.Name = "PanelTraRighePascoa"
        Me.PanelTraRighePascoa.Size = New System.Drawing.Size(126, 38)
        Me.PanelTraRighePascoa.TabIndex = 18
        '
        'NUDtraRighePascoa
        '
        Me.NUDtraRighePascoa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.NUDtraRighePascoa.BackColor = System.Drawing.Color.Beige
        Me.NUDtraRighePascoa.DecimalPlaces = 1
        Me.NUDtraRighePascoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDtraRighePascoa.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDtraRighePascoa.Location = New System.Drawing.Point(10, 7)
        Me.NUDtraRighePascoa.Name = "NUDtraRighePascoa"
        Me.NUDtraRighePascoa.Size = New System.Drawing.Size(106, 23)
        Me.NUDtraRighePascoa.TabIndex = 3
        Me.NUDtraRighePascoa.Value = New Decimal(New Integer() {186, 0, 0, 65536})
        '
        'PanelPrimaRigaPascoa
        '
        Me.PanelPrimaRigaPascoa.Controls.Add(Me.NUDprimaRigaPascoa)
        Me.PanelPrimaRigaPascoa.Location = New System.Drawing.Point(383, 232)
        Me.PanelPrimaRigaPascoa.Name = "PanelPrimaRigaPascoa"
        Me.PanelPrimaRigaPascoa.Size = New System.Drawing.Size(126, 38)
        Me.PanelPrimaRigaPascoa.TabIndex = 16
        '
        'NUDprimaRigaPascoa
        '
        Me.NUDprimaRigaPascoa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.NUDprimaRigaPascoa.BackColor = System.Drawing.Color.Beige
        Me.NUDprimaRigaPascoa.DecimalPlaces = 1
        Me.NUDprimaRigaPascoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDprimaRigaPascoa.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDprimaRigaPascoa.Location = New System.Drawing.Point(10, 7)
        Me.NUDprimaRigaPascoa.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDprimaRigaPascoa.Name = "NUDprimaRigaPascoa"
        Me.NUDprimaRigaPascoa.Size = New System.Drawing.Size(106, 23)
        Me.NUDprimaRigaPascoa.TabIndex = 3
        Me.NUDprimaRigaPascoa.Value = New Decimal(New Integer() {2924, 0, 0, 65536})
        '
        'LabelPrimaRigaPascoa
        '
        Me.LabelPrimaRigaPascoa.AutoSize = True
        Me.LabelPrimaRigaPascoa.Location = New System.Drawing.Point(390, 216)
        Me.LabelPrimaRigaPascoa.Name = "LabelPrimaRigaPascoa"
        Me.LabelPrimaRigaPascoa.Size = New System.Drawing.Size(173, 13)
        Me.LabelPrimaRigaPascoa.TabIndex = 15
        Me.LabelPrimaRigaPascoa.Text = "Distância primeira linha de números"
        '
        'LabelTraColonnePascoa
        '
        Me.LabelTraColonnePascoa.AutoSize = True
        Me.LabelTraColonnePascoa.Location = New System.Drawing.Point(390, 153)
        Me.LabelTraColonnePascoa.Name = "LabelTraColonnePascoa"
        Me.LabelTraColonnePascoa.Size = New System.Drawing.Size(132, 13)
        Me.LabelTraColonnePascoa.TabIndex = 13
        Me.LabelTraColonnePascoa.Text = "Distância entre as colunas"
        '
        'PanelTraColonnePascoa
        '
        Me.PanelTraColonnePascoa.Controls.Add(Me.NUDtraColonnePascoa)
        Me.PanelTraColonnePascoa.Location = New System.Drawing.Point(383, 170)
        Me.PanelTraColonnePascoa.Name = "PanelTraColonnePascoa"
        Me.PanelTraColonnePascoa.Size = New System.Drawing.Size(126, 38)
        Me.PanelTraColonnePascoa.TabIndex = 14
        '
        'NUDtraColonnePascoa
        '
        Me.NUDtraColonnePascoa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.NUDtraColonnePascoa.BackColor = System.Drawing.Color.Beige
        Me.NUDtraColonnePascoa.DecimalPlaces = 1
        Me.NUDtraColonnePascoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDtraColonnePascoa.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDtraColonnePascoa.Location = New System.Drawing.Point(10, 7)
        Me.NUDtraColonnePascoa.Name = "NUDtraColonnePascoa"
        Me.NUDtraColonnePascoa.Size = New System.Drawing.Size(106, 23)
        Me.NUDtraColonnePascoa.TabIndex = 3
        Me.NUDtraColonnePascoa.Value = New Decimal(New Integer() {252, 0, 0, 65536})
        '
        'PanelPrimaColonnaPascoa
        '
        Me.PanelPrimaColonnaPascoa.Controls.Add(Me.NUDprimaColonnaPascoa)
        Me.PanelPrimaColonnaPascoa.Location = New System.Drawing.Point(383, 107)
        Me.PanelPrimaColonnaPascoa.Name = "PanelPrimaColonnaPascoa"
        Me.PanelPrimaColonnaPascoa.Size = New System.Drawing.Size(126, 38)
        Me.PanelPrimaColonnaPascoa.TabIndex = 8
        '
        'NUDprimaColonnaPascoa
        '
        Me.NUDprimaColonnaPascoa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.NUDprimaColonnaPascoa.BackColor = System.Drawing.Color.Beige
        Me.NUDprimaColonnaPascoa.DecimalPlaces = 1
        Me.NUDprimaColonnaPascoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDprimaColonnaPascoa.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDprimaColonnaPascoa.Location = New System.Drawing.Point(10, 7)
        Me.NUDprimaColonnaPascoa.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDprimaColonnaPascoa.Name = "NUDprimaColonnaPascoa"
        Me.NUDprimaColonnaPascoa.Size = New System.Drawing.Size(106, 23)
        Me.NUDprimaColonnaPascoa.TabIndex = 3
        Me.NUDprimaColonnaPascoa.Value = New Decimal(New Integer() {32, 0, 0, 0})
        '
        'LabelPrimaColonnaPascoa
        '
        Me.LabelPrimaColonnaPascoa.AutoSize = True
        Me.LabelPrimaColonnaPascoa.Location = New System.Drawing.Point(390, 91)
        Me.LabelPrimaColonnaPascoa.Name = "LabelPrimaColonnaPascoa"
        Me.LabelPrimaColonnaPascoa.Size = New System.Drawing.Size(183, 13)
        Me.LabelPrimaColonnaPascoa.TabIndex = 7
        Me.LabelPrimaColonnaPascoa.Text = "Distância primeira coluna de números"
        '
        'PanelVolantePascoa
        '
        Me.PanelVolantePascoa.BackgroundImage = My.Resources.Resources.VolanteLotomaniaPascoa
        Me.PanelVolantePascoa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelVolantePascoa.Controls.Add(Me.Label3)
        Me.PanelVolantePascoa.Controls.Add(Me.PbTraColonnePascoa)
        Me.PanelVolantePascoa.Controls.Add(Me.PbPrimaColonnaPascoa)
        Me.PanelVolantePascoa.Controls.Add(Me.PbLinhaNomeArquivoPascoa)
        Me.PanelVolantePascoa.Controls.Add(Me.PbTraRighePascoa)
        Me.PanelVolantePascoa.Controls.Add(Me.PbPrimaRigaPascoa)
        Me.PanelVolantePascoa.Controls.Add(Me.PbApostaEspelhoPascoa)
        Me.PanelVolantePascoa.Location = New System.Drawing.Point(15, 10)
        Me.PanelVolantePascoa.Name = "PanelVolantePascoa"
        Me.PanelVolantePascoa.Size = New System.Drawing.Size(334, 474)
        Me.PanelVolantePascoa.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(77, 458)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 13)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Nome do Arquivo - XXX"
        '
        'PbTraColonnePascoa
        '
        Me.PbTraColonnePascoa.BackColor = System.Drawing.Color.Transparent
        Me.PbTraColonnePascoa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PbTraColonnePascoa.Image = My.Resources.Resources.VolTraColonneOld
        Me.PbTraColonnePascoa.Location = New System.Drawing.Point(80, 171)
        Me.PbTraColonnePascoa.Name = "PbTraColonnePascoa"
        Me.PbTraColonnePascoa.Size = New System.Drawing.Size(29, 31)
        Me.PbTraColonnePascoa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbTraColonnePascoa.TabIndex = 2
        Me.PbTraColonnePascoa.TabStop = False
        Me.PbTraColonnePascoa.Visible = False
        '
        'PbPrimaColonnaPascoa
        '
        Me.PbPrimaColonnaPascoa.BackColor = System.Drawing.Color.Transparent
        Me.PbPrimaColonnaPascoa.Image = CType(resources.GetObject("PbPrimaColonnaPascoa.Image"), System.Drawing.Image)
        Me.PbPrimaColonnaPascoa.Location = New System.Drawing.Point(41, 171)
        Me.PbPrimaColonnaPascoa.Name = "PbPrimaColonnaPascoa"
        Me.PbPrimaColonnaPascoa.Size = New System.Drawing.Size(53, 31)
        Me.PbPrimaColonnaPascoa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbPrimaColonnaPascoa.TabIndex = 0
        Me.PbPrimaColonnaPascoa.TabStop = False
        Me.PbPrimaColonnaPascoa.Visible = False
        '
        'PbLinhaNomeArquivoPascoa
        '
        Me.PbLinhaNomeArquivoPascoa.BackColor = System.Drawing.Color.Transparent
        Me.PbLinhaNomeArquivoPascoa.Image = My.Resources.Resources.VolLinhaNomeArquivo
        Me.PbLinhaNomeArquivoPascoa.Location = New System.Drawing.Point(29, 24)
        Me.PbLinhaNomeArquivoPascoa.Name = "PbLinhaNomeArquivoPascoa"
        Me.PbLinhaNomeArquivoPascoa.Size = New System.Drawing.Size(44, 447)
        Me.PbLinhaNomeArquivoPascoa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbLinhaNomeArquivoPascoa.TabIndex = 20
        Me.PbLinhaNomeArquivoPascoa.TabStop = False
        Me.PbLinhaNomeArquivoPascoa.Visible = False
        '
        'PbTraRighePascoa
        '
        Me.PbTraRighePascoa.BackColor = System.Drawing.Color.Transparent
        Me.PbTraRighePascoa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PbTraRighePascoa.Location = New System.Drawing.Point(265, 205)
        Me.PbTraRighePascoa.Name = "PbTraRighePascoa"
        Me.PbTraRighePascoa.Size = New System.Drawing.Size(39, 23)
        Me.PbTraRighePascoa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbTraRighePascoa.TabIndex = 4
        Me.PbTraRighePascoa.TabStop = False
        Me.PbTraRighePascoa.Visible = False
        '
        'PbPrimaRigaPascoa
        '
        Me.PbPrimaRigaPascoa.BackColor = System.Drawing.Color.Transparent
        Me.PbPrimaRigaPascoa.Image = My.Resources.Resources.VolPrimaRigaPascoa
        Me.PbPrimaRigaPascoa.Location = New System.Drawing.Point(267, 24)
        Me.PbPrimaRigaPascoa.Name = "PbPrimaRigaPascoa"
        Me.PbPrimaRigaPascoa.Size = New System.Drawing.Size(37, 191)
        Me.PbPrimaRigaPascoa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbPrimaRigaPascoa.TabIndex = 1
        Me.PbPrimaRigaPascoa.TabStop = False
        Me.PbPrimaRigaPascoa.Visible = False
        '
        'PbApostaEspelhoPascoa
        '
        Me.PbApostaEspelhoPascoa.BackColor = System.Drawing.Color.Transparent
        Me.PbApostaEspelhoPascoa.Image = My.Resources.Resources.VolLinhaApostaEspelho
        Me.PbApostaEspelhoPascoa.Location = New System.Drawing.Point(115, 24)
        Me.PbApostaEspelhoPascoa.Name = "PbApostaEspelhoPascoa"
        Me.PbApostaEspelhoPascoa.Size = New System.Drawing.Size(44, 418)
        Me.PbApostaEspelhoPascoa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbApostaEspelhoPascoa.TabIndex = 21
        Me.PbApostaEspelhoPascoa.TabStop = False
        Me.PbApostaEspelhoPascoa.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Adjustar medidas dos volantes"
        '
        'ImprimirVolantes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(812, 580)
        Me.Controls.Add(Me.CbPreView)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControlVolantes)
        Me.Controls.Add(Me.MenuP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ImprimirVolantes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ImprimirVolantes"
        Me.MenuP.ResumeLayout(False)
        Me.MenuP.PerformLayout()
        CType(Me.NUDlinhaNomeArquivo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelVolanteAtual.ResumeLayout(False)
        Me.PanelVolanteAtual.PerformLayout()
        CType(Me.PbTraRigheOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbPrimaRigaOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTeimosinhaOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbPrimaColonnaOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTraColonneOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbLinhaNomeArquivo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraRigheOld.ResumeLayout(False)
        CType(Me.NUDtraRigheOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTeimosinhaOld.ResumeLayout(False)
        CType(Me.NUDteimosinhaOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaColonnaOld.ResumeLayout(False)
        CType(Me.NUDprimaColonnaOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaRigaOld.ResumeLayout(False)
        CType(Me.NUDprimaRigaOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraColonneOld.ResumeLayout(False)
        CType(Me.NUDtraColonneOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlVolantes.ResumeLayout(False)
        Me.TabPageAtual.ResumeLayout(False)
        Me.TabPageAtual.PerformLayout()
        Me.PanelNomeArquivo.ResumeLayout(False)
        Me.PanelNomeArquivo.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PanelRBteimosinhaOld.ResumeLayout(False)
        Me.PanelRBteimosinhaOld.PerformLayout()
        Me.TabPagePascoa.ResumeLayout(False)
        Me.TabPagePascoa.PerformLayout()
        Me.PanelNomeArquivoPascoa.ResumeLayout(False)
        Me.PanelNomeArquivoPascoa.PerformLayout()
        CType(Me.NUDlinhaNomeArquivoPascoa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelApostaEspelhoPascoa.ResumeLayout(False)
        CType(Me.NUDapostaEspelhoPascoa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraRighePascoa.ResumeLayout(False)
        CType(Me.NUDtraRighePascoa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaRigaPascoa.ResumeLayout(False)
        CType(Me.NUDprimaRigaPascoa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraColonnePascoa.ResumeLayout(False)
        CType(Me.NUDtraColonnePascoa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaColonnaPascoa.ResumeLayout(False)
        CType(Me.NUDprimaColonnaPascoa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelVolantePascoa.ResumeLayout(False)
        Me.PanelVolantePascoa.PerformLayout()
        CType(Me.PbTraColonnePascoa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbPrimaColonnaPascoa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbLinhaNomeArquivoPascoa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTraRighePascoa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbPrimaRigaPascoa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbApostaEspelhoPascoa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PrintDocumentSistema As System.Drawing.Printing.PrintDocument
    Friend WithEvents MenuP As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuP_Salva As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuP_Salva_Salva As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuP_Imprimir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuP_Imprimir_Proprieta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuP_Imprimir_Test As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewFechamento As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocumentTest As System.Drawing.Printing.PrintDocument
    Friend WithEvents ButtonFechar As System.Windows.Forms.Button
    Friend WithEvents PanelVolanteAtual As System.Windows.Forms.Panel
    Friend WithEvents PbPrimaRigaOld As System.Windows.Forms.PictureBox
    Friend WithEvents PbTeimosinhaOld As System.Windows.Forms.PictureBox
    Friend WithEvents PbTraRigheOld As System.Windows.Forms.PictureBox
    Friend WithEvents PbTraColonneOld As System.Windows.Forms.PictureBox
    Friend WithEvents PbPrimaColonnaOld As System.Windows.Forms.PictureBox
    Friend WithEvents PanelTeimosinhaOld As System.Windows.Forms.Panel
    Friend WithEvents NUDteimosinhaOld As System.Windows.Forms.NumericUpDown
    Friend WithEvents PanelPrimaColonnaOld As System.Windows.Forms.Panel
    Friend WithEvents NUDprimaColonnaOld As System.Windows.Forms.NumericUpDown
    Friend WithEvents PanelTraRigheOld As System.Windows.Forms.Panel
    Friend WithEvents NUDtraRigheOld As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelTeimosinha As System.Windows.Forms.Label
    Friend WithEvents LabelTraColonne As System.Windows.Forms.Label
    Friend WithEvents LabelPrimaColonna As System.Windows.Forms.Label
    Friend WithEvents LabelTraRighe As System.Windows.Forms.Label
    Friend WithEvents PanelTraColonneOld As System.Windows.Forms.Panel
    Friend WithEvents NUDtraColonneOld As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelPrimaRiga As System.Windows.Forms.Label
    Friend WithEvents PanelPrimaRigaOld As System.Windows.Forms.Panel
    Friend WithEvents NUDprimaRigaOld As System.Windows.Forms.NumericUpDown
    Friend WithEvents CbImprimirNomeArquivo As System.Windows.Forms.CheckBox
    Friend WithEvents NUDlinhaNomeArquivo As System.Windows.Forms.NumericUpDown
    Friend WithEvents CbImprimirNumeroVolante As System.Windows.Forms.CheckBox
    Friend WithEvents PbLinhaNomeArquivo As System.Windows.Forms.PictureBox
    Friend WithEvents CbPreView As System.Windows.Forms.CheckBox
    Friend WithEvents TabControlVolantes As System.Windows.Forms.TabControl
    Friend WithEvents TabPageAtual As System.Windows.Forms.TabPage
    Friend WithEvents TabPagePascoa As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelVolantePascoa As System.Windows.Forms.Panel
    Friend WithEvents PbTraRighePascoa As System.Windows.Forms.PictureBox
    Friend WithEvents PbPrimaRigaPascoa As System.Windows.Forms.PictureBox
    Friend WithEvents PbPrimaColonnaPascoa As System.Windows.Forms.PictureBox
    Friend WithEvents PbTraColonnePascoa As System.Windows.Forms.PictureBox
    Friend WithEvents PbLinhaNomeArquivoPascoa As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTraColonnePascoa As System.Windows.Forms.Label
    Friend WithEvents PanelTraColonnePascoa As System.Windows.Forms.Panel
    Friend WithEvents NUDtraColonnePascoa As System.Windows.Forms.NumericUpDown
    Friend WithEvents PanelPrimaColonnaPascoa As System.Windows.Forms.Panel
    Friend WithEvents NUDprimaColonnaPascoa As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelPrimaColonnaPascoa As System.Windows.Forms.Label
    Friend WithEvents PanelPrimaRigaPascoa As System.Windows.Forms.Panel
    Friend WithEvents NUDprimaRigaPascoa As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelPrimaRigaPascoa As System.Windows.Forms.Label
    Friend WithEvents CbImprimirNumeroVolantePascoa As System.Windows.Forms.CheckBox
    Friend WithEvents NUDlinhaNomeArquivoPascoa As System.Windows.Forms.NumericUpDown
    Friend WithEvents CbImprimirNomeArquivoPascoa As System.Windows.Forms.CheckBox
    Friend WithEvents LabelTraRighePascoa As System.Windows.Forms.Label
    Friend WithEvents PanelTraRighePascoa As System.Windows.Forms.Panel
    Friend WithEvents NUDtraRighePascoa As System.Windows.Forms.NumericUpDown
    Friend WithEvents CbAtivarApostaEspelho As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CBattivaTeimosinhaOld As System.Windows.Forms.CheckBox
    Friend WithEvents PanelRBteimosinhaOld As System.Windows.Forms.Panel
    Friend WithEvents RB8ConcursosOld As System.Windows.Forms.RadioButton
    Friend WithEvents RB4ConcursosOld As System.Windows.Forms.RadioButton
    Friend WithEvents RB2ConcursosOld As System.Windows.Forms.RadioButton
    Friend WithEvents CbAtivarApostaEspelhoPascoa As System.Windows.Forms.CheckBox
    Friend WithEvents PbApostaEspelhoPascoa As System.Windows.Forms.PictureBox
    Friend WithEvents PanelApostaEspelhoPascoa As System.Windows.Forms.Panel
    Friend WithEvents NUDapostaEspelhoPascoa As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelLinhaApostaEspelhoPascoa As System.Windows.Forms.Label
    Friend WithEvents CbImprimirVolanteAtual As System.Windows.Forms.CheckBox
    Friend WithEvents CbImprimirVolantePascoa As System.Windows.Forms.CheckBox
    Friend WithEvents PanelNomeArquivo As System.Windows.Forms.Panel
    Friend WithEvents LabelNomeArquivo As System.Windows.Forms.Label
    Friend WithEvents LabelScrittaNomeJogo As System.Windows.Forms.Label
    Friend WithEvents PanelNomeArquivoPascoa As System.Windows.Forms.Panel
    Friend WithEvents LabelNomeArquivoPascoa As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MenuP_Marcas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuP_Marcas_10x7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuP_Marcas_8x5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuP_Marcas_5x5 As System.Windows.Forms.ToolStripMenuItem
End Class
