Partial Class ImprimirPapelA4
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim TabPage1 As System.Windows.Forms.TabPage
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImprimirPapelA4))
        Me.CbImprimirApostaEspelhoCom = New System.Windows.Forms.CheckBox()
        Me.RBAtivarVolanteCom = New System.Windows.Forms.RadioButton()
        Me.PanelRBteimosinhaCom = New System.Windows.Forms.Panel()
        Me.RB8concursosCom = New System.Windows.Forms.RadioButton()
        Me.RB4concursosCom = New System.Windows.Forms.RadioButton()
        Me.RB2ConcursosCom = New System.Windows.Forms.RadioButton()
        Me.CBattivaTeimosinhaCom = New System.Windows.Forms.CheckBox()
        Me.CbImprimirNumApostasCom = New System.Windows.Forms.CheckBox()
        Me.CbImprimirNomeJogoCom = New System.Windows.Forms.CheckBox()
        Me.CbImprimirCabecalhoCom = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RbVolantesFolhaA4_1 = New System.Windows.Forms.RadioButton()
        Me.RbVolantesFolhaA4_4 = New System.Windows.Forms.RadioButton()
        Me.RbVolantesFolhaA4_2 = New System.Windows.Forms.RadioButton()
        Me.RbVolantesFolhaA4_3 = New System.Windows.Forms.RadioButton()
        Me.PbVolanteCom = New System.Windows.Forms.PictureBox()
        Me.PanelOmbraVolanteComumA4 = New System.Windows.Forms.Panel()
        Me.MenuP = New System.Windows.Forms.MenuStrip()
        Me.MenuP_Imprimir = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Imprimir_Proprieta = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Imprimir_Test = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Imprimir_Sep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuP_Imprimir_Visualizar = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageVolantePascoa = New System.Windows.Forms.TabPage()
        Me.CbImprimirApostaEspelhoPascoa = New System.Windows.Forms.CheckBox()
        Me.CbImprimirNumApostasPascoa = New System.Windows.Forms.CheckBox()
        Me.CbImprimirNomeJogoPascoa = New System.Windows.Forms.CheckBox()
        Me.CbImprimirCabecalhoPascoa = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RbVolantesFolhaA4Pascoa_1 = New System.Windows.Forms.RadioButton()
        Me.RbVolantesFolhaA4Pascoa_4 = New System.Windows.Forms.RadioButton()
        Me.RbVolantesFolhaA4Pascoa_2 = New System.Windows.Forms.RadioButton()
        Me.RbVolantesFolhaA4Pascoa_3 = New System.Windows.Forms.RadioButton()
        Me.RBAtivarVolantePascoa = New System.Windows.Forms.RadioButton()
        Me.PbVolantePascoa = New System.Windows.Forms.PictureBox()
        Me.PanelOmbraVolantePascoa = New System.Windows.Forms.Panel()
        Me.NUDprimaColonna = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NUDprimaRiga = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NUDtraColonne = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NUDtraRighe = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.NUDteimosinha = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.NUDcabecalho = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NUDnomeJogo = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.NUDtesto = New System.Windows.Forms.NumericUpDown()
        Me.PrintPreviewDialogA4 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocumentTestA4 = New System.Drawing.Printing.PrintDocument()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NUDmarcaDezenasW = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NUDmarcaDezenasH = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.NUDmarcaRifAltoW = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.NUDmarcaRifAltoH = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.NUDrifTop = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.NUDrifSx = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NUDmarcaRifH = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.NUDmarcaRifP = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.NUDsurpresinha = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.NUDspostaMarca = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.NUDmarcaRifW = New System.Windows.Forms.NumericUpDown()
        Me.PrintDialogA4 = New System.Windows.Forms.PrintDialog()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.NUDlunghezzaRigaInAlto = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.NUDdistanzaDalBordo = New System.Windows.Forms.NumericUpDown()
        Me.PrintDocumentSistemaA4 = New System.Drawing.Printing.PrintDocument()
        Me.CbVediVolante = New System.Windows.Forms.CheckBox()
        TabPage1 = New System.Windows.Forms.TabPage()
        TabPage1.SuspendLayout()
        Me.PanelRBteimosinhaCom.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PbVolanteCom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuP.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageVolantePascoa.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PbVolantePascoa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDprimaColonna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDprimaRiga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDtraColonne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDtraRighe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDteimosinha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDcabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDnomeJogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDtesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDmarcaDezenasW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDmarcaDezenasH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDmarcaRifAltoW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDmarcaRifAltoH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDrifTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDrifSx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDmarcaRifH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDmarcaRifP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDsurpresinha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDspostaMarca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDmarcaRifW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDlunghezzaRigaInAlto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDdistanzaDalBordo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        TabPage1.Controls.Add(Me.CbImprimirApostaEspelhoCom)
        TabPage1.Controls.Add(Me.RBAtivarVolanteCom)
        TabPage1.Controls.Add(Me.PanelRBteimosinhaCom)
        TabPage1.Controls.Add(Me.CBattivaTeimosinhaCom)
        TabPage1.Controls.Add(Me.CbImprimirNumApostasCom)
        TabPage1.Controls.Add(Me.CbImprimirNomeJogoCom)
        TabPage1.Controls.Add(Me.CbImprimirCabecalhoCom)
        TabPage1.Controls.Add(Me.Label2)
        TabPage1.Controls.Add(Me.Panel1)
        TabPage1.Controls.Add(Me.PbVolanteCom)
        TabPage1.Controls.Add(Me.PanelOmbraVolanteComumA4)
        TabPage1.Location = New System.Drawing.Point(4, 22)
        TabPage1.Name = "TabPageVolanteCom"
        TabPage1.Padding = New System.Windows.Forms.Padding(3)
        TabPage1.Size = New System.Drawing.Size(684, 455)
        TabPage1.TabIndex = 0
        TabPage1.Text = "Volante atual"
        TabPage1.UseVisualStyleBackColor = True
        '
        'CbImprimirApostaEspelhoCom
        '
        Me.CbImprimirApostaEspelhoCom.AutoSize = True
        Me.CbImprimirApostaEspelhoCom.Location = New System.Drawing.Point(440, 244)
        Me.CbImprimirApostaEspelhoCom.Name = "CbImprimirApostaEspelhoCom"
        Me.CbImprimirApostaEspelhoCom.Size = New System.Drawing.Size(136, 17)
        Me.CbImprimirApostaEspelhoCom.TabIndex = 39
        Me.CbImprimirApostaEspelhoCom.Text = "Imprimir aposta espelho"
        Me.CbImprimirApostaEspelhoCom.UseVisualStyleBackColor = True
        '
        'RBAtivarVolanteCom
        '
        Me.RBAtivarVolanteCom.AutoSize = True
        Me.RBAtivarVolanteCom.Checked = True
        Me.RBAtivarVolanteCom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RBAtivarVolanteCom.Location = New System.Drawing.Point(409, 8)
        Me.RBAtivarVolanteCom.Name = "RBAtivarVolanteCom"
        Me.RBAtivarVolanteCom.Size = New System.Drawing.Size(164, 17)
        Me.RBAtivarVolanteCom.TabIndex = 38
        Me.RBAtivarVolanteCom.TabStop = True
        Me.RBAtivarVolanteCom.Text = "Imprimir nesse tipo de volante"
        Me.RBAtivarVolanteCom.UseVisualStyleBackColor = True
        '
        'PanelRBteimosinhaCom
        '
        Me.PanelRBteimosinhaCom.Controls.Add(Me.RB8concursosCom)
        Me.PanelRBteimosinhaCom.Controls.Add(Me.RB4concursosCom)
        Me.PanelRBteimosinhaCom.Controls.Add(Me.RB2ConcursosCom)
        Me.PanelRBteimosinhaCom.Enabled = False
        Me.PanelRBteimosinhaCom.Location = New System.Drawing.Point(440, 316)
        Me.PanelRBteimosinhaCom.Name = "PanelRBteimosinhaCom"
        Me.PanelRBteimosinhaCom.Size = New System.Drawing.Size(114, 102)
        Me.PanelRBteimosinhaCom.TabIndex = 4
        '
        'RB8concursosCom
        '
        Me.RB8concursosCom.AutoSize = True
        Me.RB8concursosCom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB8concursosCom.Location = New System.Drawing.Point(3, 52)
        Me.RB8concursosCom.Name = "RB8concursosCom"
        Me.RB8concursosCom.Size = New System.Drawing.Size(83, 17)
        Me.RB8concursosCom.TabIndex = 5
        Me.RB8concursosCom.Text = "8 concursos"
        Me.RB8concursosCom.UseVisualStyleBackColor = True
        '
        'RB4concursosCom
        '
        Me.RB4concursosCom.AutoSize = True
        Me.RB4concursosCom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB4concursosCom.Location = New System.Drawing.Point(3, 29)
        Me.RB4concursosCom.Name = "RB4concursosCom"
        Me.RB4concursosCom.Size = New System.Drawing.Size(83, 17)
        Me.RB4concursosCom.TabIndex = 2
        Me.RB4concursosCom.Text = "4 concursos"
        Me.RB4concursosCom.UseVisualStyleBackColor = True
        '
        'RB2ConcursosCom
        '
        Me.RB2ConcursosCom.AutoSize = True
        Me.RB2ConcursosCom.Checked = True
        Me.RB2ConcursosCom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB2ConcursosCom.Location = New System.Drawing.Point(3, 5)
        Me.RB2ConcursosCom.Name = "RB2ConcursosCom"
        Me.RB2ConcursosCom.Size = New System.Drawing.Size(83, 17)
        Me.RB2ConcursosCom.TabIndex = 1
        Me.RB2ConcursosCom.TabStop = True
        Me.RB2ConcursosCom.Text = "2 concursos"
        Me.RB2ConcursosCom.UseVisualStyleBackColor = True
        '
        'CBattivaTeimosinhaCom
        '
        Me.CBattivaTeimosinhaCom.AutoSize = True
        Me.CBattivaTeimosinhaCom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CBattivaTeimosinhaCom.Location = New System.Drawing.Point(440, 293)
        Me.CBattivaTeimosinhaCom.Name = "CBattivaTeimosinhaCom"
        Me.CBattivaTeimosinhaCom.Size = New System.Drawing.Size(114, 17)
        Me.CBattivaTeimosinhaCom.TabIndex = 0
        Me.CBattivaTeimosinhaCom.Text = "Imprimir teimosinha"
        Me.CBattivaTeimosinhaCom.UseVisualStyleBackColor = True
        '
        'CbImprimirNumApostasCom
        '
        Me.CbImprimirNumApostasCom.AutoSize = True
        Me.CbImprimirNumApostasCom.Checked = True
        Me.CbImprimirNumApostasCom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNumApostasCom.Location = New System.Drawing.Point(440, 200)
        Me.CbImprimirNumApostasCom.Name = "CbImprimirNumApostasCom"
        Me.CbImprimirNumApostasCom.Size = New System.Drawing.Size(178, 17)
        Me.CbImprimirNumApostasCom.TabIndex = 9
        Me.CbImprimirNumApostasCom.Text = "Imprimir os números das apostas"
        Me.CbImprimirNumApostasCom.UseVisualStyleBackColor = True
        '
        'CbImprimirNomeJogoCom
        '
        Me.CbImprimirNomeJogoCom.AutoSize = True
        Me.CbImprimirNomeJogoCom.Checked = True
        Me.CbImprimirNomeJogoCom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNomeJogoCom.Location = New System.Drawing.Point(440, 168)
        Me.CbImprimirNomeJogoCom.Name = "CbImprimirNomeJogoCom"
        Me.CbImprimirNomeJogoCom.Size = New System.Drawing.Size(173, 17)
        Me.CbImprimirNomeJogoCom.TabIndex = 8
        Me.CbImprimirNomeJogoCom.Text = "Imprimir o nome do fechamento"
        Me.CbImprimirNomeJogoCom.UseVisualStyleBackColor = True
        '
        'CbImprimirCabecalhoCom
        '
        Me.CbImprimirCabecalhoCom.AutoSize = True
        Me.CbImprimirCabecalhoCom.Checked = True
        Me.CbImprimirCabecalhoCom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirCabecalhoCom.Location = New System.Drawing.Point(440, 136)
        Me.CbImprimirCabecalhoCom.Name = "CbImprimirCabecalhoCom"
        Me.CbImprimirCabecalhoCom.Size = New System.Drawing.Size(190, 17)
        Me.CbImprimirCabecalhoCom.TabIndex = 7
        Me.CbImprimirCabecalhoCom.Text = "Imprimir cabeçalho ""LOTOMANIA"""
        Me.CbImprimirCabecalhoCom.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(440, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Volantes por folha"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RbVolantesFolhaA4_1)
        Me.Panel1.Controls.Add(Me.RbVolantesFolhaA4_4)
        Me.Panel1.Controls.Add(Me.RbVolantesFolhaA4_2)
        Me.Panel1.Controls.Add(Me.RbVolantesFolhaA4_3)
        Me.Panel1.Location = New System.Drawing.Point(440, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(112, 53)
        Me.Panel1.TabIndex = 5
        '
        'RbVolantesFolhaA4_1
        '
        Me.RbVolantesFolhaA4_1.AutoSize = True
        Me.RbVolantesFolhaA4_1.Location = New System.Drawing.Point(5, 6)
        Me.RbVolantesFolhaA4_1.Name = "RbVolantesFolhaA4_1"
        Me.RbVolantesFolhaA4_1.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA4_1.TabIndex = 0
        Me.RbVolantesFolhaA4_1.Text = "1"
        Me.RbVolantesFolhaA4_1.UseVisualStyleBackColor = True
        '
        'RbVolantesFolhaA4_4
        '
        Me.RbVolantesFolhaA4_4.AutoSize = True
        Me.RbVolantesFolhaA4_4.Checked = True
        Me.RbVolantesFolhaA4_4.Location = New System.Drawing.Point(61, 31)
        Me.RbVolantesFolhaA4_4.Name = "RbVolantesFolhaA4_4"
        Me.RbVolantesFolhaA4_4.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA4_4.TabIndex = 3
        Me.RbVolantesFolhaA4_4.TabStop = True
        Me.RbVolantesFolhaA4_4.Text = "4"
        Me.RbVolantesFolhaA4_4.UseVisualStyleBackColor = True
        '
        'RbVolantesFolhaA4_2
        '
        Me.RbVolantesFolhaA4_2.AutoSize = True
        Me.RbVolantesFolhaA4_2.Location = New System.Drawing.Point(5, 29)
        Me.RbVolantesFolhaA4_2.Name = "RbVolantesFolhaA4_2"
        Me.RbVolantesFolhaA4_2.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA4_2.TabIndex = 1
        Me.RbVolantesFolhaA4_2.Text = "2"
        Me.RbVolantesFolhaA4_2.UseVisualStyleBackColor = True
        '
        'RbVolantesFolhaA4_3
        '
        Me.RbVolantesFolhaA4_3.AutoSize = True
        Me.RbVolantesFolhaA4_3.Location = New System.Drawing.Point(61, 6)
        Me.RbVolantesFolhaA4_3.Name = "RbVolantesFolhaA4_3"
        Me.RbVolantesFolhaA4_3.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA4_3.TabIndex = 2
        Me.RbVolantesFolhaA4_3.Text = "3"
        Me.RbVolantesFolhaA4_3.UseVisualStyleBackColor = True
        '
        'PbVolanteCom
        '
        Me.PbVolanteCom.BackColor = System.Drawing.Color.White
        Me.PbVolanteCom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PbVolanteCom.Location = New System.Drawing.Point(20, 15)
        Me.PbVolanteCom.Name = "PbVolanteCom"
        Me.PbVolanteCom.Size = New System.Drawing.Size(210, 297)
        Me.PbVolanteCom.TabIndex = 0
        Me.PbVolanteCom.TabStop = False
        '
        'PanelOmbraVolanteComumA4
        '
        Me.PanelOmbraVolanteComumA4.BackColor = System.Drawing.Color.DarkGray
        Me.PanelOmbraVolanteComumA4.Location = New System.Drawing.Point(25, 20)
        Me.PanelOmbraVolanteComumA4.Name = "PanelOmbraVolanteComumA4"
        Me.PanelOmbraVolanteComumA4.Size = New System.Drawing.Size(210, 297)
        Me.PanelOmbraVolanteComumA4.TabIndex = 1
        '
        'MenuP
        '
        Me.MenuP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Imprimir})
        Me.MenuP.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuP.Location = New System.Drawing.Point(0, 0)
        Me.MenuP.Name = "MenuP"
        Me.MenuP.Size = New System.Drawing.Size(724, 24)
        Me.MenuP.TabIndex = 3
        Me.MenuP.Text = "MenuStrip1"
        '
        'MenuP_Imprimir
        '
        Me.MenuP_Imprimir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Imprimir_Proprieta, Me.MenuP_Imprimir_Test, Me.MenuP_Imprimir_Sep1, Me.MenuP_Imprimir_Visualizar})
        Me.MenuP_Imprimir.Name = "MenuP_Imprimir"
        Me.MenuP_Imprimir.Size = New System.Drawing.Size(65, 20)
        Me.MenuP_Imprimir.Text = "Imprimir"
        '
        'MenuP_Imprimir_Proprieta
        '
        Me.MenuP_Imprimir_Proprieta.Name = "MenuP_Imprimir_Proprieta"
        Me.MenuP_Imprimir_Proprieta.Size = New System.Drawing.Size(226, 22)
        Me.MenuP_Imprimir_Proprieta.Text = "Imprimir fechamento"
        '
        'MenuP_Imprimir_Test
        '
        Me.MenuP_Imprimir_Test.Name = "MenuP_Imprimir_Test"
        Me.MenuP_Imprimir_Test.Size = New System.Drawing.Size(226, 22)
        Me.MenuP_Imprimir_Test.Text = "Imprimir página de teste"
        '
        'MenuP_Imprimir_Sep1
        '
        Me.MenuP_Imprimir_Sep1.Name = "MenuP_Imprimir_Sep1"
        Me.MenuP_Imprimir_Sep1.Size = New System.Drawing.Size(223, 6)
        '
        'MenuP_Imprimir_Visualizar
        '
        Me.MenuP_Imprimir_Visualizar.Checked = True
        Me.MenuP_Imprimir_Visualizar.CheckOnClick = True
        Me.MenuP_Imprimir_Visualizar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuP_Imprimir_Visualizar.Name = "MenuP_Imprimir_Visualizar"
        Me.MenuP_Imprimir_Visualizar.Size = New System.Drawing.Size(226, 22)
        Me.MenuP_Imprimir_Visualizar.Text = "visualizar a impressão na tela"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonFechar)
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(704, 518)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opções para a impressão das apostas"
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(623, 10)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 6
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPageVolantePascoa)
        Me.TabControl1.Location = New System.Drawing.Point(6, 31)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(692, 481)
        Me.TabControl1.TabIndex = 7
        '
        'TabPageVolantePascoa
        '
        Me.TabPageVolantePascoa.Controls.Add(Me.CbImprimirApostaEspelhoPascoa)
        Me.TabPageVolantePascoa.Controls.Add(Me.CbImprimirNumApostasPascoa)
        Me.TabPageVolantePascoa.Controls.Add(Me.CbImprimirNomeJogoPascoa)
        Me.TabPageVolantePascoa.Controls.Add(Me.CbImprimirCabecalhoPascoa)
        Me.TabPageVolantePascoa.Controls.Add(Me.Label1)
        Me.TabPageVolantePascoa.Controls.Add(Me.Panel2)
        Me.TabPageVolantePascoa.Controls.Add(Me.RBAtivarVolantePascoa)
        Me.TabPageVolantePascoa.Controls.Add(Me.PbVolantePascoa)
        Me.TabPageVolantePascoa.Controls.Add(Me.PanelOmbraVolantePascoa)
        Me.TabPageVolantePascoa.Location = New System.Drawing.Point(4, 22)
        Me.TabPageVolantePascoa.Name = "TabPageVolantePascoa"
        Me.TabPageVolantePascoa.Size = New System.Drawing.Size(684, 455)
        Me.TabPageVolantePascoa.TabIndex = 1
        Me.TabPageVolantePascoa.Text = "Volante da Páscoa"
        Me.TabPageVolantePascoa.UseVisualStyleBackColor = True
        '
        'CbImprimirApostaEspelhoPascoa
        '
        Me.CbImprimirApostaEspelhoPascoa.AutoSize = True
        Me.CbImprimirApostaEspelhoPascoa.Location = New System.Drawing.Point(440, 267)
        Me.CbImprimirApostaEspelhoPascoa.Name = "CbImprimirApostaEspelhoPascoa"
        Me.CbImprimirApostaEspelhoPascoa.Size = New System.Drawing.Size(136, 17)
        Me.CbImprimirApostaEspelhoPascoa.TabIndex = 45
        Me.CbImprimirApostaEspelhoPascoa.Text = "Imprimir aposta espelho"
        Me.CbImprimirApostaEspelhoPascoa.UseVisualStyleBackColor = True
        '
        'CbImprimirNumApostasPascoa
        '
        Me.CbImprimirNumApostasPascoa.AutoSize = True
        Me.CbImprimirNumApostasPascoa.Checked = True
        Me.CbImprimirNumApostasPascoa.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNumApostasPascoa.Location = New System.Drawing.Point(440, 229)
        Me.CbImprimirNumApostasPascoa.Name = "CbImprimirNumApostasPascoa"
        Me.CbImprimirNumApostasPascoa.Size = New System.Drawing.Size(178, 17)
        Me.CbImprimirNumApostasPascoa.TabIndex = 44
        Me.CbImprimirNumApostasPascoa.Text = "Imprimir os números das apostas"
        Me.CbImprimirNumApostasPascoa.UseVisualStyleBackColor = True
        '
        'CbImprimirNomeJogoPascoa
        '
        Me.CbImprimirNomeJogoPascoa.AutoSize = True
        Me.CbImprimirNomeJogoPascoa.Checked = True
        Me.CbImprimirNomeJogoPascoa.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNomeJogoPascoa.Location = New System.Drawing.Point(440, 191)
        Me.CbImprimirNomeJogoPascoa.Name = "CbImprimirNomeJogoPascoa"
        Me.CbImprimirNomeJogoPascoa.Size = New System.Drawing.Size(173, 17)
        Me.CbImprimirNomeJogoPascoa.TabIndex = 43
        Me.CbImprimirNomeJogoPascoa.Text = "Imprimir o nome do fechamento"
        Me.CbImprimirNomeJogoPascoa.UseVisualStyleBackColor = True
        '
        'CbImprimirCabecalhoPascoa
        '
        Me.CbImprimirCabecalhoPascoa.AutoSize = True
        Me.CbImprimirCabecalhoPascoa.Checked = True
        Me.CbImprimirCabecalhoPascoa.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirCabecalhoPascoa.Location = New System.Drawing.Point(440, 153)
        Me.CbImprimirCabecalhoPascoa.Name = "CbImprimirCabecalhoPascoa"
        Me.CbImprimirCabecalhoPascoa.Size = New System.Drawing.Size(190, 17)
        Me.CbImprimirCabecalhoPascoa.TabIndex = 42
        Me.CbImprimirCabecalhoPascoa.Text = "Imprimir cabeçalho ""LOTOMANIA"""
        Me.CbImprimirCabecalhoPascoa.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(440, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Volantes por folha"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RbVolantesFolhaA4Pascoa_1)
        Me.Panel2.Controls.Add(Me.RbVolantesFolhaA4Pascoa_4)
        Me.Panel2.Controls.Add(Me.RbVolantesFolhaA4Pascoa_2)
        Me.Panel2.Controls.Add(Me.RbVolantesFolhaA4Pascoa_3)
        Me.Panel2.Location = New System.Drawing.Point(440, 56)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(112, 53)
        Me.Panel2.TabIndex = 40
        '
        'RbVolantesFolhaA4Pascoa_1
        '
        Me.RbVolantesFolhaA4Pascoa_1.AutoSize = True
        Me.RbVolantesFolhaA4Pascoa_1.Location = New System.Drawing.Point(5, 6)
        Me.RbVolantesFolhaA4Pascoa_1.Name = "RbVolantesFolhaA4Pascoa_1"
        Me.RbVolantesFolhaA4Pascoa_1.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA4Pascoa_1.TabIndex = 0
        Me.RbVolantesFolhaA4Pascoa_1.Text = "1"
        Me.RbVolantesFolhaA4Pascoa_1.UseVisualStyleBackColor = True
        '
        'RbVolantesFolhaA4Pascoa_4
        '
        Me.RbVolantesFolhaA4Pascoa_4.AutoSize = True
        Me.RbVolantesFolhaA4Pascoa_4.Checked = True
        Me.RbVolantesFolhaA4Pascoa_4.Location = New System.Drawing.Point(61, 31)
        Me.RbVolantesFolhaA4Pascoa_4.Name = "RbVolantesFolhaA4Pascoa_4"
        Me.RbVolantesFolhaA4Pascoa_4.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA4Pascoa_4.TabIndex = 3
        Me.RbVolantesFolhaA4Pascoa_4.TabStop = True
        Me.RbVolantesFolhaA4Pascoa_4.Text = "4"
        Me.RbVolantesFolhaA4Pascoa_4.UseVisualStyleBackColor = True
        '
        'RbVolantesFolhaA4Pascoa_2
        '
        Me.RbVolantesFolhaA4Pascoa_2.AutoSize = True
        Me.RbVolantesFolhaA4Pascoa_2.Location = New System.Drawing.Point(5, 29)
        Me.RbVolantesFolhaA4Pascoa_2.Name = "RbVolantesFolhaA4Pascoa_2"
        Me.RbVolantesFolhaA4Pascoa_2.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA4Pascoa_2.TabIndex = 1
        Me.RbVolantesFolhaA4Pascoa_2.Text = "2"
        Me.RbVolantesFolhaA4Pascoa_2.UseVisualStyleBackColor = True
        '
        'RbVolantesFolhaA4Pascoa_3
        '
        Me.RbVolantesFolhaA4Pascoa_3.AutoSize = True
        Me.RbVolantesFolhaA4Pascoa_3.Location = New System.Drawing.Point(61, 6)
        Me.RbVolantesFolhaA4Pascoa_3.Name = "RbVolantesFolhaA4Pascoa_3"
        Me.RbVolantesFolhaA4Pascoa_3.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA4Pascoa_3.TabIndex = 2
        Me.RbVolantesFolhaA4Pascoa_3.Text = "3"
        Me.RbVolantesFolhaA4Pascoa_3.UseVisualStyleBackColor = True
        '
        'RBAtivarVolantePascoa
        '
        Me.RBAtivarVolantePascoa.AutoSize = True
        Me.RBAtivarVolantePascoa.Checked = True
        Me.RBAtivarVolantePascoa.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RBAtivarVolantePascoa.Location = New System.Drawing.Point(409, 8)
        Me.RBAtivarVolantePascoa.Name = "RBAtivarVolantePascoa"
        Me.RBAtivarVolantePascoa.Size = New System.Drawing.Size(164, 17)
        Me.RBAtivarVolantePascoa.TabIndex = 39
        Me.RBAtivarVolantePascoa.TabStop = True
        Me.RBAtivarVolantePascoa.Text = "Imprimir nesse tipo de volante"
        Me.RBAtivarVolantePascoa.UseVisualStyleBackColor = True
        '
        'PbVolantePascoa
        '
        Me.PbVolantePascoa.BackColor = System.Drawing.Color.White
        Me.PbVolantePascoa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PbVolantePascoa.Location = New System.Drawing.Point(20, 15)
        Me.PbVolantePascoa.Name = "PbVolantePascoa"
        Me.PbVolantePascoa.Size = New System.Drawing.Size(210, 297)
        Me.PbVolantePascoa.TabIndex = 2
        Me.PbVolantePascoa.TabStop = False
        '
        'PanelOmbraVolantePascoa
        '
        Me.PanelOmbraVolantePascoa.BackColor = System.Drawing.Color.DarkGray
        Me.PanelOmbraVolantePascoa.Location = New System.Drawing.Point(25, 20)
        Me.PanelOmbraVolantePascoa.Name = "PanelOmbraVolantePascoa"
        Me.PanelOmbraVolantePascoa.Size = New System.Drawing.Size(210, 297)
        Me.PanelOmbraVolantePascoa.TabIndex = 3
        '
        'NUDprimaColonna
        '
        Me.NUDprimaColonna.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDprimaColonna.DecimalPlaces = 1
        Me.NUDprimaColonna.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDprimaColonna.Location = New System.Drawing.Point(327, 60)
        Me.NUDprimaColonna.Name = "NUDprimaColonna"
        Me.NUDprimaColonna.Size = New System.Drawing.Size(92, 20)
        Me.NUDprimaColonna.TabIndex = 5
        Me.NUDprimaColonna.Value = New Decimal(New Integer() {119, 0, 0, 65536})
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(327, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "primaColonna"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(327, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "primaRiga"
        '
        'NUDprimaRiga
        '
        Me.NUDprimaRiga.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDprimaRiga.DecimalPlaces = 1
        Me.NUDprimaRiga.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDprimaRiga.Location = New System.Drawing.Point(327, 104)
        Me.NUDprimaRiga.Name = "NUDprimaRiga"
        Me.NUDprimaRiga.Size = New System.Drawing.Size(92, 20)
        Me.NUDprimaRiga.TabIndex = 7
        Me.NUDprimaRiga.Value = New Decimal(New Integer() {306, 0, 0, 65536})
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(327, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "traColonne"
        '
        'NUDtraColonne
        '
        Me.NUDtraColonne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDtraColonne.DecimalPlaces = 1
        Me.NUDtraColonne.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDtraColonne.Location = New System.Drawing.Point(327, 148)
        Me.NUDtraColonne.Name = "NUDtraColonne"
        Me.NUDtraColonne.Size = New System.Drawing.Size(92, 20)
        Me.NUDtraColonne.TabIndex = 9
        Me.NUDtraColonne.Value = New Decimal(New Integer() {64, 0, 0, 65536})
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(327, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "traRighe"
        '
        'NUDtraRighe
        '
        Me.NUDtraRighe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDtraRighe.DecimalPlaces = 1
        Me.NUDtraRighe.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDtraRighe.Location = New System.Drawing.Point(327, 192)
        Me.NUDtraRighe.Name = "NUDtraRighe"
        Me.NUDtraRighe.Size = New System.Drawing.Size(92, 20)
        Me.NUDtraRighe.TabIndex = 11
        Me.NUDtraRighe.Value = New Decimal(New Integer() {49, 0, 0, 65536})
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(330, 353)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "teimosinhaCom"
        '
        'NUDteimosinha
        '
        Me.NUDteimosinha.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDteimosinha.DecimalPlaces = 1
        Me.NUDteimosinha.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDteimosinha.Location = New System.Drawing.Point(330, 369)
        Me.NUDteimosinha.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDteimosinha.Name = "NUDteimosinha"
        Me.NUDteimosinha.Size = New System.Drawing.Size(92, 20)
        Me.NUDteimosinha.TabIndex = 17
        Me.NUDteimosinha.Value = New Decimal(New Integer() {1088, 0, 0, 65536})
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(330, 397)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Cabeçalho"
        '
        'NUDcabecalho
        '
        Me.NUDcabecalho.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDcabecalho.DecimalPlaces = 1
        Me.NUDcabecalho.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDcabecalho.Location = New System.Drawing.Point(330, 413)
        Me.NUDcabecalho.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDcabecalho.Name = "NUDcabecalho"
        Me.NUDcabecalho.Size = New System.Drawing.Size(92, 20)
        Me.NUDcabecalho.TabIndex = 19
        Me.NUDcabecalho.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(330, 441)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "nomeJogoCom"
        '
        'NUDnomeJogo
        '
        Me.NUDnomeJogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDnomeJogo.DecimalPlaces = 1
        Me.NUDnomeJogo.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDnomeJogo.Location = New System.Drawing.Point(330, 457)
        Me.NUDnomeJogo.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDnomeJogo.Name = "NUDnomeJogo"
        Me.NUDnomeJogo.Size = New System.Drawing.Size(92, 20)
        Me.NUDnomeJogo.TabIndex = 21
        Me.NUDnomeJogo.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(459, 44)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "testo"
        '
        'NUDtesto
        '
        Me.NUDtesto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDtesto.DecimalPlaces = 1
        Me.NUDtesto.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDtesto.Location = New System.Drawing.Point(462, 60)
        Me.NUDtesto.Name = "NUDtesto"
        Me.NUDtesto.Size = New System.Drawing.Size(92, 20)
        Me.NUDtesto.TabIndex = 23
        Me.NUDtesto.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'PrintPreviewDialogA4
        '
        Me.PrintPreviewDialogA4.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogA4.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogA4.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialogA4.Enabled = True
        Me.PrintPreviewDialogA4.Icon = CType(resources.GetObject("PrintPreviewDialogA4.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialogA4.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialogA4.Visible = False
        '
        'PrintDocumentTestA4
        '
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(461, 88)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(93, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "marca dezenas W"
        '
        'NUDmarcaDezenasW
        '
        Me.NUDmarcaDezenasW.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDmarcaDezenasW.DecimalPlaces = 1
        Me.NUDmarcaDezenasW.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDmarcaDezenasW.Location = New System.Drawing.Point(462, 104)
        Me.NUDmarcaDezenasW.Name = "NUDmarcaDezenasW"
        Me.NUDmarcaDezenasW.Size = New System.Drawing.Size(92, 20)
        Me.NUDmarcaDezenasW.TabIndex = 25
        Me.NUDmarcaDezenasW.Value = New Decimal(New Integer() {25, 0, 0, 65536})
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(462, 132)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 13)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "marca dezenas H"
        '
        'NUDmarcaDezenasH
        '
        Me.NUDmarcaDezenasH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDmarcaDezenasH.DecimalPlaces = 1
        Me.NUDmarcaDezenasH.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDmarcaDezenasH.Location = New System.Drawing.Point(462, 148)
        Me.NUDmarcaDezenasH.Name = "NUDmarcaDezenasH"
        Me.NUDmarcaDezenasH.Size = New System.Drawing.Size(92, 20)
        Me.NUDmarcaDezenasH.TabIndex = 27
        Me.NUDmarcaDezenasH.Value = New Decimal(New Integer() {15, 0, 0, 65536})
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(460, 176)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 13)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "marca Rif Alto W"
        '
        'NUDmarcaRifAltoW
        '
        Me.NUDmarcaRifAltoW.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDmarcaRifAltoW.DecimalPlaces = 1
        Me.NUDmarcaRifAltoW.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDmarcaRifAltoW.Location = New System.Drawing.Point(460, 192)
        Me.NUDmarcaRifAltoW.Name = "NUDmarcaRifAltoW"
        Me.NUDmarcaRifAltoW.Size = New System.Drawing.Size(92, 20)
        Me.NUDmarcaRifAltoW.TabIndex = 29
        Me.NUDmarcaRifAltoW.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(460, 220)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 13)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "marca Rif Alto H"
        '
        'NUDmarcaRifAltoH
        '
        Me.NUDmarcaRifAltoH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDmarcaRifAltoH.DecimalPlaces = 1
        Me.NUDmarcaRifAltoH.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDmarcaRifAltoH.Location = New System.Drawing.Point(460, 236)
        Me.NUDmarcaRifAltoH.Name = "NUDmarcaRifAltoH"
        Me.NUDmarcaRifAltoH.Size = New System.Drawing.Size(92, 20)
        Me.NUDmarcaRifAltoH.TabIndex = 31
        Me.NUDmarcaRifAltoH.Value = New Decimal(New Integer() {15, 0, 0, 65536})
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(460, 264)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(42, 13)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "Rif Top"
        '
        'NUDrifTop
        '
        Me.NUDrifTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDrifTop.DecimalPlaces = 1
        Me.NUDrifTop.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDrifTop.Location = New System.Drawing.Point(460, 280)
        Me.NUDrifTop.Name = "NUDrifTop"
        Me.NUDrifTop.Size = New System.Drawing.Size(92, 20)
        Me.NUDrifTop.TabIndex = 33
        Me.NUDrifTop.Value = New Decimal(New Integer() {27, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(460, 308)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 13)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Rif Sx"
        '
        'NUDrifSx
        '
        Me.NUDrifSx.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDrifSx.DecimalPlaces = 1
        Me.NUDrifSx.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDrifSx.Location = New System.Drawing.Point(460, 324)
        Me.NUDrifSx.Name = "NUDrifSx"
        Me.NUDrifSx.Size = New System.Drawing.Size(92, 20)
        Me.NUDrifSx.TabIndex = 35
        Me.NUDrifSx.Value = New Decimal(New Integer() {3, 0, 0, 65536})
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(460, 352)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 13)
        Me.Label20.TabIndex = 38
        Me.Label20.Text = "Marca rif H"
        '
        'NUDmarcaRifH
        '
        Me.NUDmarcaRifH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDmarcaRifH.DecimalPlaces = 1
        Me.NUDmarcaRifH.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDmarcaRifH.Location = New System.Drawing.Point(460, 368)
        Me.NUDmarcaRifH.Name = "NUDmarcaRifH"
        Me.NUDmarcaRifH.Size = New System.Drawing.Size(92, 20)
        Me.NUDmarcaRifH.TabIndex = 37
        Me.NUDmarcaRifH.Value = New Decimal(New Integer() {15, 0, 0, 65536})
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(460, 396)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(54, 13)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "marca rifP"
        '
        'NUDmarcaRifP
        '
        Me.NUDmarcaRifP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDmarcaRifP.DecimalPlaces = 1
        Me.NUDmarcaRifP.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDmarcaRifP.Location = New System.Drawing.Point(460, 412)
        Me.NUDmarcaRifP.Name = "NUDmarcaRifP"
        Me.NUDmarcaRifP.Size = New System.Drawing.Size(92, 20)
        Me.NUDmarcaRifP.TabIndex = 39
        Me.NUDmarcaRifP.Value = New Decimal(New Integer() {17, 0, 0, 65536})
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(327, 308)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(61, 13)
        Me.Label22.TabIndex = 42
        Me.Label22.Text = "surpresinha"
        '
        'NUDsurpresinha
        '
        Me.NUDsurpresinha.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDsurpresinha.DecimalPlaces = 1
        Me.NUDsurpresinha.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDsurpresinha.Location = New System.Drawing.Point(327, 324)
        Me.NUDsurpresinha.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDsurpresinha.Name = "NUDsurpresinha"
        Me.NUDsurpresinha.Size = New System.Drawing.Size(92, 20)
        Me.NUDsurpresinha.TabIndex = 41
        Me.NUDsurpresinha.Value = New Decimal(New Integer() {913, 0, 0, 65536})
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(578, 308)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 13)
        Me.Label25.TabIndex = 48
        Me.Label25.Text = "sposta marca"
        '
        'NUDspostaMarca
        '
        Me.NUDspostaMarca.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDspostaMarca.DecimalPlaces = 1
        Me.NUDspostaMarca.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDspostaMarca.Location = New System.Drawing.Point(581, 324)
        Me.NUDspostaMarca.Name = "NUDspostaMarca"
        Me.NUDspostaMarca.Size = New System.Drawing.Size(92, 20)
        Me.NUDspostaMarca.TabIndex = 47
        Me.NUDspostaMarca.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(581, 352)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(62, 13)
        Me.Label26.TabIndex = 50
        Me.Label26.Text = "Marca rif W"
        '
        'NUDmarcaRifW
        '
        Me.NUDmarcaRifW.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDmarcaRifW.DecimalPlaces = 1
        Me.NUDmarcaRifW.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDmarcaRifW.Location = New System.Drawing.Point(581, 368)
        Me.NUDmarcaRifW.Name = "NUDmarcaRifW"
        Me.NUDmarcaRifW.Size = New System.Drawing.Size(92, 20)
        Me.NUDmarcaRifW.TabIndex = 49
        Me.NUDmarcaRifW.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'PrintDialogA4
        '
        Me.PrintDialogA4.UseEXDialog = True
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(581, 176)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(110, 13)
        Me.Label28.TabIndex = 62
        Me.Label28.Text = "Lunghezza riga in alto"
        '
        'NUDlunghezzaRigaInAlto
        '
        Me.NUDlunghezzaRigaInAlto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDlunghezzaRigaInAlto.DecimalPlaces = 1
        Me.NUDlunghezzaRigaInAlto.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NUDlunghezzaRigaInAlto.Location = New System.Drawing.Point(581, 192)
        Me.NUDlunghezzaRigaInAlto.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDlunghezzaRigaInAlto.Name = "NUDlunghezzaRigaInAlto"
        Me.NUDlunghezzaRigaInAlto.Size = New System.Drawing.Size(92, 20)
        Me.NUDlunghezzaRigaInAlto.TabIndex = 61
        Me.NUDlunghezzaRigaInAlto.Value = New Decimal(New Integer() {25, 0, 0, 65536})
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(581, 220)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(95, 13)
        Me.Label30.TabIndex = 64
        Me.Label30.Text = "Distanza dal bordo"
        '
        'NUDdistanzaDalBordo
        '
        Me.NUDdistanzaDalBordo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDdistanzaDalBordo.DecimalPlaces = 1
        Me.NUDdistanzaDalBordo.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NUDdistanzaDalBordo.Location = New System.Drawing.Point(581, 236)
        Me.NUDdistanzaDalBordo.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDdistanzaDalBordo.Name = "NUDdistanzaDalBordo"
        Me.NUDdistanzaDalBordo.Size = New System.Drawing.Size(92, 20)
        Me.NUDdistanzaDalBordo.TabIndex = 63
        Me.NUDdistanzaDalBordo.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'CbVediVolante
        '
        Me.CbVediVolante.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CbVediVolante.AutoSize = True
        Me.CbVediVolante.Location = New System.Drawing.Point(581, 500)
        Me.CbVediVolante.Name = "CbVediVolante"
        Me.CbVediVolante.Size = New System.Drawing.Size(99, 17)
        Me.CbVediVolante.TabIndex = 65
        Me.CbVediVolante.Text = "Imprimir volante"
        Me.CbVediVolante.UseVisualStyleBackColor = True
        '
        'ImprimirPapelA4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 557)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuP)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.NUDdistanzaDalBordo)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.NUDlunghezzaRigaInAlto)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.NUDmarcaRifW)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.NUDspostaMarca)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.NUDsurpresinha)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.NUDmarcaRifP)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.NUDmarcaRifH)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.NUDrifSx)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.NUDrifTop)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.NUDmarcaRifAltoH)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.NUDmarcaRifAltoW)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.NUDmarcaDezenasH)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.NUDmarcaDezenasW)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.NUDtesto)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.NUDnomeJogo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.NUDcabecalho)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.NUDteimosinha)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.NUDtraRighe)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.NUDtraColonne)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NUDprimaRiga)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.NUDprimaColonna)
        Me.Controls.Add(Me.CbVediVolante)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ImprimirPapelA4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ImprimirPapelA4"
        TabPage1.ResumeLayout(False)
        TabPage1.PerformLayout()
        Me.PanelRBteimosinhaCom.ResumeLayout(False)
        Me.PanelRBteimosinhaCom.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PbVolanteCom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuP.ResumeLayout(False)
        Me.MenuP.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageVolantePascoa.ResumeLayout(False)
        Me.TabPageVolantePascoa.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PbVolantePascoa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDprimaColonna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDprimaRiga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDtraColonne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDtraRighe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDteimosinha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDcabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDnomeJogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDtesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDmarcaDezenasW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDmarcaDezenasH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDmarcaRifAltoW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDmarcaRifAltoH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDrifTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDrifSx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDmarcaRifH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDmarcaRifP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDsurpresinha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDspostaMarca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDmarcaRifW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDlunghezzaRigaInAlto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDdistanzaDalBordo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
