<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Resultado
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Resultado))
        Me.ButtonConferirRisultato = New System.Windows.Forms.Button()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.GroupBoxResultado = New System.Windows.Forms.GroupBox()
        Me.CbApostaEspelho = New System.Windows.Forms.CheckBox()
        Me.LabelMax = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelResSelecionadas = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelResultado = New System.Windows.Forms.Panel()
        Me.DGVresultado = New System.Windows.Forms.DataGridView()
        Me.ResColonna = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResP20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResP19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResP18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResP17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResP16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResP15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResP0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimerSub4 = New System.Windows.Forms.Timer(Me.components)
        Me.PbResultado = New System.Windows.Forms.ProgressBar()
        Me.GroupBoxResultado.SuspendLayout()
        CType(Me.DGVresultado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonConferirRisultato
        '
        Me.ButtonConferirRisultato.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonConferirRisultato.Enabled = False
        Me.ButtonConferirRisultato.Location = New System.Drawing.Point(737, 12)
        Me.ButtonConferirRisultato.Name = "ButtonConferirRisultato"
        Me.ButtonConferirRisultato.Size = New System.Drawing.Size(75, 23)
        Me.ButtonConferirRisultato.TabIndex = 9
        Me.ButtonConferirRisultato.Text = "Verificar"
        Me.ButtonConferirRisultato.UseVisualStyleBackColor = True
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFechar.Location = New System.Drawing.Point(818, 12)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 10
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'GroupBoxResultado
        '
        Me.GroupBoxResultado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxResultado.Controls.Add(Me.CbApostaEspelho)
        Me.GroupBoxResultado.Controls.Add(Me.LabelMax)
        Me.GroupBoxResultado.Controls.Add(Me.Label2)
        Me.GroupBoxResultado.Controls.Add(Me.LabelResSelecionadas)
        Me.GroupBoxResultado.Controls.Add(Me.Label1)
        Me.GroupBoxResultado.Controls.Add(Me.PanelResultado)
        Me.GroupBoxResultado.Controls.Add(Me.DGVresultado)
        Me.GroupBoxResultado.Location = New System.Drawing.Point(12, 32)
        Me.GroupBoxResultado.Name = "GroupBoxResultado"
        Me.GroupBoxResultado.Size = New System.Drawing.Size(881, 405)
        Me.GroupBoxResultado.TabIndex = 8
        Me.GroupBoxResultado.TabStop = False
        Me.GroupBoxResultado.Text = "Verificar o fechamento presente na memória com os números escolhidos abaixo"
        '
        'CbApostaEspelho
        '
        Me.CbApostaEspelho.AutoSize = True
        Me.CbApostaEspelho.ForeColor = System.Drawing.Color.Red
        Me.CbApostaEspelho.Location = New System.Drawing.Point(656, 43)
        Me.CbApostaEspelho.Name = "CbApostaEspelho"
        Me.CbApostaEspelho.Size = New System.Drawing.Size(144, 17)
        Me.CbApostaEspelho.TabIndex = 12
        Me.CbApostaEspelho.Text = "Verificar apostas espelho"
        Me.CbApostaEspelho.UseVisualStyleBackColor = True
        '
        'LabelMax
        '
        Me.LabelMax.BackColor = System.Drawing.Color.White
        Me.LabelMax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMax.Location = New System.Drawing.Point(761, 81)
        Me.LabelMax.Name = "LabelMax"
        Me.LabelMax.Size = New System.Drawing.Size(39, 23)
        Me.LabelMax.TabIndex = 11
        Me.LabelMax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(658, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Pontuação máxima"
        '
        'LabelResSelecionadas
        '
        Me.LabelResSelecionadas.BackColor = System.Drawing.Color.White
        Me.LabelResSelecionadas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelResSelecionadas.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelResSelecionadas.Location = New System.Drawing.Point(83, 52)
        Me.LabelResSelecionadas.Name = "LabelResSelecionadas"
        Me.LabelResSelecionadas.Size = New System.Drawing.Size(56, 23)
        Me.LabelResSelecionadas.TabIndex = 6
        Me.LabelResSelecionadas.Text = "LabelResSelecionadas"
        Me.LabelResSelecionadas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Selecionados"
        '
        'PanelResultado
        '
        Me.PanelResultado.AutoSize = True
        Me.PanelResultado.Location = New System.Drawing.Point(6, 103)
        Me.PanelResultado.Name = "PanelResultado"
        Me.PanelResultado.Size = New System.Drawing.Size(216, 214)
        Me.PanelResultado.TabIndex = 1
        '
        'DGVresultado
        '
        Me.DGVresultado.AllowUserToAddRows = False
        Me.DGVresultado.AllowUserToDeleteRows = False
        Me.DGVresultado.AllowUserToResizeColumns = False
        Me.DGVresultado.AllowUserToResizeRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Khaki
        Me.DGVresultado.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DGVresultado.BackgroundColor = System.Drawing.Color.LightCyan
        Me.DGVresultado.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGVresultado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGVresultado.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ResColonna, Me.ResP20, Me.ResP19, Me.ResP18, Me.ResP17, Me.ResP16, Me.ResP15, Me.ResP0})
        Me.DGVresultado.Location = New System.Drawing.Point(342, 139)
        Me.DGVresultado.MultiSelect = False
        Me.DGVresultado.Name = "DGVresultado"
        Me.DGVresultado.ReadOnly = True
        Me.DGVresultado.RowHeadersVisible = False
        Me.DGVresultado.RowHeadersWidth = 60
        Me.DGVresultado.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Bisque
        Me.DGVresultado.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.DGVresultado.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVresultado.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGVresultado.ShowCellErrors = False
        Me.DGVresultado.ShowCellToolTips = False
        Me.DGVresultado.ShowEditingIcon = False
        Me.DGVresultado.ShowRowErrors = False
        Me.DGVresultado.Size = New System.Drawing.Size(533, 260)
        Me.DGVresultado.TabIndex = 2
        '
        'ResColonna
        '
        Me.ResColonna.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ResColonna.HeaderText = "Combinação"
        Me.ResColonna.Name = "ResColonna"
        Me.ResColonna.ReadOnly = True
        Me.ResColonna.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResColonna.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ResColonna.Width = 80
        '
        'ResP20
        '
        Me.ResP20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ResP20.HeaderText = "20 pontos"
        Me.ResP20.Name = "ResP20"
        Me.ResP20.ReadOnly = True
        Me.ResP20.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResP20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ResP20.Width = 60
        '
        'ResP19
        '
        Me.ResP19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ResP19.HeaderText = "19 pontos"
        Me.ResP19.Name = "ResP19"
        Me.ResP19.ReadOnly = True
        Me.ResP19.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResP19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ResP19.Width = 60
        '
        'ResP18
        '
        Me.ResP18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ResP18.HeaderText = "18 pontos"
        Me.ResP18.Name = "ResP18"
        Me.ResP18.ReadOnly = True
        Me.ResP18.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResP18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ResP18.Width = 60
        '
        'ResP17
        '
        Me.ResP17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ResP17.HeaderText = "17 pontos"
        Me.ResP17.Name = "ResP17"
        Me.ResP17.ReadOnly = True
        Me.ResP17.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResP17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ResP17.Width = 60
        '
        'ResP16
        '
        Me.ResP16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ResP16.HeaderText = "16 pontos"
        Me.ResP16.Name = "ResP16"
        Me.ResP16.ReadOnly = True
        Me.ResP16.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResP16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ResP16.Width = 60
        '
        'ResP15
        '
        Me.ResP15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ResP15.HeaderText = "15 pontos"
        Me.ResP15.Name = "ResP15"
        Me.ResP15.ReadOnly = True
        Me.ResP15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResP15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ResP15.Width = 60
        '
        'ResP0
        '
        Me.ResP0.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ResP0.HeaderText = "0 pontos"
        Me.ResP0.Name = "ResP0"
        Me.ResP0.ReadOnly = True
        Me.ResP0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResP0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ResP0.Width = 60
        '
        'TimerSub4
        '
        Me.TimerSub4.Interval = 500
        '
        'PbResultado
        '
        Me.PbResultado.Location = New System.Drawing.Point(12, 443)
        Me.PbResultado.Name = "PbResultado"
        Me.PbResultado.Size = New System.Drawing.Size(881, 10)
        Me.PbResultado.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PbResultado.TabIndex = 13
        Me.PbResultado.Visible = False
        '
        'Resultado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(904, 463)
        Me.Controls.Add(Me.PbResultado)
        Me.Controls.Add(Me.ButtonConferirRisultato)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.GroupBoxResultado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Resultado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resultado"
        Me.GroupBoxResultado.ResumeLayout(False)
        Me.GroupBoxResultado.PerformLayout()
        CType(Me.DGVresultado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonConferirRisultato As Button
    Friend WithEvents ButtonFechar As Button
    Friend WithEvents GroupBoxResultado As GroupBox
    Friend WithEvents LabelResSelecionadas As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents PanelResultado As Panel
    Friend WithEvents DGVresultado As DataGridView
    Friend WithEvents TimerSub4 As Timer
    Friend WithEvents LabelMax As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents CbApostaEspelho As CheckBox
    Friend WithEvents ResColonna As DataGridViewTextBoxColumn
    Friend WithEvents ResP20 As DataGridViewTextBoxColumn
    Friend WithEvents ResP19 As DataGridViewTextBoxColumn
    Friend WithEvents ResP18 As DataGridViewTextBoxColumn
    Friend WithEvents ResP17 As DataGridViewTextBoxColumn
    Friend WithEvents ResP16 As DataGridViewTextBoxColumn
    Friend WithEvents ResP15 As DataGridViewTextBoxColumn
    Friend WithEvents ResP0 As DataGridViewTextBoxColumn
    Friend WithEvents PbResultado As ProgressBar
End Class
