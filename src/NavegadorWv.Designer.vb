<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class NavegadorWv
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NavegadorWv))
        Me.MenuS = New System.Windows.Forms.MenuStrip()
        Me.MenuS_Pratras = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuS_PraFrente = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuS_Refresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuS_ColocarNoCarrinho = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuS_ColocarNoCarrinho_Iniciar = New System.Windows.Forms.ToolStripMenuItem()
        Me.NUDapostaFim = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NUDapostaInicio = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelAguarde = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelMsgBox = New System.Windows.Forms.Panel()
        Me.ButtonMsgBoxOk = New System.Windows.Forms.Button()
        Me.LabelMsgBoxTitolo = New System.Windows.Forms.Label()
        Me.LabelMsgBoxMess = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CbApostaEspelho = New System.Windows.Forms.CheckBox()
        Me.CbTeimosinha = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TimerAlert = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonParar = New System.Windows.Forms.Button()
        Me.MenuS.SuspendLayout()
        CType(Me.NUDapostaFim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDapostaInicio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAguarde.SuspendLayout()
        Me.PanelMsgBox.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuS
        '
        Me.MenuS.Enabled = False
        Me.MenuS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuS_Pratras, Me.MenuS_PraFrente, Me.MenuS_Refresh, Me.MenuS_ColocarNoCarrinho})
        Me.MenuS.Location = New System.Drawing.Point(0, 0)
        Me.MenuS.Name = "MenuS"
        Me.MenuS.Padding = New System.Windows.Forms.Padding(6, 5, 0, 5)
        Me.MenuS.Size = New System.Drawing.Size(1243, 30)
        Me.MenuS.TabIndex = 2
        Me.MenuS.Text = "MenuStrip1"
        '
        'MenuS_Pratras
        '
        Me.MenuS_Pratras.Image = Global.P.Lotomania.My.Resources.Resources.FrecciaSx
        Me.MenuS_Pratras.Name = "MenuS_Pratras"
        Me.MenuS_Pratras.Size = New System.Drawing.Size(28, 20)
        '
        'MenuS_PraFrente
        '
        Me.MenuS_PraFrente.Image = Global.P.Lotomania.My.Resources.Resources.FrecciaDx
        Me.MenuS_PraFrente.Name = "MenuS_PraFrente"
        Me.MenuS_PraFrente.Size = New System.Drawing.Size(28, 20)
        '
        'MenuS_Refresh
        '
        Me.MenuS_Refresh.ImageTransparentColor = System.Drawing.Color.White
        Me.MenuS_Refresh.Name = "MenuS_Refresh"
        Me.MenuS_Refresh.Size = New System.Drawing.Size(123, 20)
        Me.MenuS_Refresh.Text = "Recarregar a página"
        '
        'MenuS_ColocarNoCarrinho
        '
        Me.MenuS_ColocarNoCarrinho.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuS_ColocarNoCarrinho_Iniciar})
        Me.MenuS_ColocarNoCarrinho.Name = "MenuS_ColocarNoCarrinho"
        Me.MenuS_ColocarNoCarrinho.Size = New System.Drawing.Size(124, 20)
        Me.MenuS_ColocarNoCarrinho.Text = "Colocar no carrinho"
        '
        'MenuS_ColocarNoCarrinho_Iniciar
        '
        Me.MenuS_ColocarNoCarrinho_Iniciar.Name = "MenuS_ColocarNoCarrinho_Iniciar"
        Me.MenuS_ColocarNoCarrinho_Iniciar.Size = New System.Drawing.Size(106, 22)
        Me.MenuS_ColocarNoCarrinho_Iniciar.Text = "Iniciar"
        '
        'NUDapostaFim
        '
        Me.NUDapostaFim.Location = New System.Drawing.Point(389, 2)
        Me.NUDapostaFim.Name = "NUDapostaFim"
        Me.NUDapostaFim.Size = New System.Drawing.Size(73, 20)
        Me.NUDapostaFim.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(327, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Aposta fim"
        '
        'NUDapostaInicio
        '
        Me.NUDapostaInicio.Location = New System.Drawing.Point(217, 2)
        Me.NUDapostaInicio.Name = "NUDapostaInicio"
        Me.NUDapostaInicio.Size = New System.Drawing.Size(73, 20)
        Me.NUDapostaInicio.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(142, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Aposta início"
        '
        'PanelAguarde
        '
        Me.PanelAguarde.BackColor = System.Drawing.Color.NavajoWhite
        Me.PanelAguarde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelAguarde.Controls.Add(Me.Label3)
        Me.PanelAguarde.Location = New System.Drawing.Point(344, 275)
        Me.PanelAguarde.Name = "PanelAguarde"
        Me.PanelAguarde.Size = New System.Drawing.Size(560, 100)
        Me.PanelAguarde.TabIndex = 10
        Me.PanelAguarde.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(36, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(483, 31)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Aguarde! O processo já vai recomeçar."
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'PanelMsgBox
        '
        Me.PanelMsgBox.BackColor = System.Drawing.Color.White
        Me.PanelMsgBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelMsgBox.Controls.Add(Me.ButtonMsgBoxOk)
        Me.PanelMsgBox.Controls.Add(Me.LabelMsgBoxTitolo)
        Me.PanelMsgBox.Controls.Add(Me.LabelMsgBoxMess)
        Me.PanelMsgBox.Location = New System.Drawing.Point(448, 124)
        Me.PanelMsgBox.Name = "PanelMsgBox"
        Me.PanelMsgBox.Size = New System.Drawing.Size(350, 115)
        Me.PanelMsgBox.TabIndex = 11
        '
        'ButtonMsgBoxOk
        '
        Me.ButtonMsgBoxOk.Location = New System.Drawing.Point(270, 87)
        Me.ButtonMsgBoxOk.Name = "ButtonMsgBoxOk"
        Me.ButtonMsgBoxOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonMsgBoxOk.TabIndex = 2
        Me.ButtonMsgBoxOk.Text = "Ok"
        Me.ButtonMsgBoxOk.UseVisualStyleBackColor = True
        '
        'LabelMsgBoxTitolo
        '
        Me.LabelMsgBoxTitolo.BackColor = System.Drawing.Color.Lavender
        Me.LabelMsgBoxTitolo.Location = New System.Drawing.Point(3, 3)
        Me.LabelMsgBoxTitolo.Name = "LabelMsgBoxTitolo"
        Me.LabelMsgBoxTitolo.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelMsgBoxTitolo.Size = New System.Drawing.Size(342, 23)
        Me.LabelMsgBoxTitolo.TabIndex = 1
        Me.LabelMsgBoxTitolo.Text = "P.Lotofacil"
        Me.LabelMsgBoxTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMsgBoxMess
        '
        Me.LabelMsgBoxMess.Location = New System.Drawing.Point(3, 41)
        Me.LabelMsgBoxMess.Name = "LabelMsgBoxMess"
        Me.LabelMsgBoxMess.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.LabelMsgBoxMess.Size = New System.Drawing.Size(342, 43)
        Me.LabelMsgBoxMess.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CbApostaEspelho)
        Me.Panel1.Controls.Add(Me.CbTeimosinha)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.NUDapostaFim)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.NUDapostaInicio)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(344, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(642, 25)
        Me.Panel1.TabIndex = 12
        '
        'CbApostaEspelho
        '
        Me.CbApostaEspelho.AutoSize = True
        Me.CbApostaEspelho.Location = New System.Drawing.Point(525, 3)
        Me.CbApostaEspelho.Name = "CbApostaEspelho"
        Me.CbApostaEspelho.Size = New System.Drawing.Size(99, 17)
        Me.CbApostaEspelho.TabIndex = 13
        Me.CbApostaEspelho.Text = "Aposta espelho"
        Me.CbApostaEspelho.UseVisualStyleBackColor = True
        '
        'CbTeimosinha
        '
        Me.CbTeimosinha.FormattingEnabled = True
        Me.CbTeimosinha.Items.AddRange(New Object() {"0", "2", "3", "4", "6", "8", "9", "12", "18", "24"})
        Me.CbTeimosinha.Location = New System.Drawing.Point(71, 2)
        Me.CbTeimosinha.Name = "CbTeimosinha"
        Me.CbTeimosinha.Size = New System.Drawing.Size(50, 21)
        Me.CbTeimosinha.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Teimosinha"
        '
        'TimerAlert
        '
        Me.TimerAlert.Interval = 1500
        '
        'ButtonParar
        '
        Me.ButtonParar.Location = New System.Drawing.Point(1028, 4)
        Me.ButtonParar.Name = "ButtonParar"
        Me.ButtonParar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonParar.TabIndex = 13
        Me.ButtonParar.Text = "Parar"
        Me.ButtonParar.UseVisualStyleBackColor = True
        Me.ButtonParar.Visible = False
        '
        'NavegadorWv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1243, 656)
        Me.Controls.Add(Me.ButtonParar)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelMsgBox)
        Me.Controls.Add(Me.PanelAguarde)
        Me.Controls.Add(Me.MenuS)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "NavegadorWv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NavegadorWv"
        Me.MenuS.ResumeLayout(False)
        Me.MenuS.PerformLayout()
        CType(Me.NUDapostaFim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDapostaInicio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAguarde.ResumeLayout(False)
        Me.PanelAguarde.PerformLayout()
        Me.PanelMsgBox.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuS As MenuStrip
    Friend WithEvents MenuS_Pratras As ToolStripMenuItem
    Friend WithEvents MenuS_PraFrente As ToolStripMenuItem
    Friend WithEvents MenuS_ColocarNoCarrinho As ToolStripMenuItem
    Friend WithEvents MenuS_ColocarNoCarrinho_Iniciar As ToolStripMenuItem
    Friend WithEvents NUDapostaFim As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents NUDapostaInicio As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents PanelAguarde As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents MenuS_Refresh As ToolStripMenuItem
    Friend WithEvents PanelMsgBox As Panel
    Friend WithEvents ButtonMsgBoxOk As Button
    Friend WithEvents LabelMsgBoxTitolo As Label
    Friend WithEvents LabelMsgBoxMess As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents CbTeimosinha As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TimerAlert As Timer
    Friend WithEvents CbApostaEspelho As CheckBox
    Friend WithEvents ButtonParar As Button
End Class
