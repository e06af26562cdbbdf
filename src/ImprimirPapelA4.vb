' Windows Form, declared in parts, that holds the controls and layout state for printing slips on
' A4 sheets in two variants: fields suffixed Com and fields suffixed Pascoa. The declared controls
' include numeric spinners, check boxes, radio buttons, a PrintDialog, a PrintDocument and preview
' picture boxes. Each variant has its own set of private Single fields for slip dimensions, mark
' sizes and grid origin, plus its own page number and counter. Both variants share the sheet size,
' the scale K and RapportoVideoStampa. The constructor builds the controls, and Dispose releases
' the component container before the base form is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ImprimirPapelA4
  Inherits System.Windows.Forms.Form

  'Richiesto da Progettazione Windows Form
  Private components As System.ComponentModel.IContainer

  ''' <summary>
  ''' Declaring the controls WithEvents lets Handles clauses anywhere in the class attach to their
  ''' events, and assigning a new instance to a field moves those handlers to it.
  ''' </summary>
  Friend WithEvents NUDrifSx As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label20 As System.Windows.Forms.Label
  Friend WithEvents NUDmarcaRifH As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label21 As System.Windows.Forms.Label
  Friend WithEvents NUDmarcaRifP As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label22 As System.Windows.Forms.Label
  Friend WithEvents NUDsurpresinha As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label25 As System.Windows.Forms.Label
  Friend WithEvents NUDspostaMarca As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label26 As System.Windows.Forms.Label
  Friend WithEvents NUDmarcaRifW As System.Windows.Forms.NumericUpDown
  Friend WithEvents PrintDialogA4 As System.Windows.Forms.PrintDialog
  Friend WithEvents Label28 As System.Windows.Forms.Label
  Friend WithEvents NUDlunghezzaRigaInAlto As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label30 As System.Windows.Forms.Label
  Friend WithEvents NUDdistanzaDalBordo As System.Windows.Forms.NumericUpDown
  ''' <summary>
  ''' A PrintDocument raises PrintPage once per page, so values such as the page number and the
  ''' counter kept in fields carry over from one page to the next.
  ''' </summary>
  Friend WithEvents PrintDocumentSistemaA4 As System.Drawing.Printing.PrintDocument
  Friend WithEvents RB8concursosCom As System.Windows.Forms.RadioButton
  Friend WithEvents MenuP_Imprimir_Sep1 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents MenuP_Imprimir_Visualizar As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents CbVediVolante As System.Windows.Forms.CheckBox
  Friend WithEvents TabPageVolantePascoa As TabPage
  Friend WithEvents PbVolantePascoa As PictureBox
  Friend WithEvents PanelOmbraVolantePascoa As Panel
  Friend WithEvents RBAtivarVolantePascoa As RadioButton
  Friend WithEvents CbImprimirNumApostasPascoa As CheckBox
  Friend WithEvents CbImprimirNomeJogoPascoa As CheckBox
  Friend WithEvents CbImprimirCabecalhoPascoa As CheckBox
  Friend WithEvents Label1 As Label
  Friend WithEvents Panel2 As Panel
  Friend WithEvents RbVolantesFolhaA4Pascoa_1 As RadioButton
  Friend WithEvents RbVolantesFolhaA4Pascoa_4 As RadioButton
  Friend WithEvents RbVolantesFolhaA4Pascoa_2 As RadioButton
  Friend WithEvents RbVolantesFolhaA4Pascoa_3 As RadioButton
  Friend WithEvents CbImprimirApostaEspelhoPascoa As CheckBox
  Friend WithEvents CbImprimirApostaEspelhoCom As CheckBox

#Region "Variabili private di Stampa per il volante Completo"

  ''' <summary>
  ''' The sheet is 210 by 297 millimetres, which is A4 portrait.
  ''' </summary>
  Private FoglioW As Integer = 210 'in mm
  Private FoglioH As Integer = 297 'in mm
  ''' <summary>
  ''' K starts at the same value as RapportoVideoStampa.
  ''' </summary>
  Private K As Single = 1.4F
  ''' <summary>
  ''' Screen/print scale of the on-screen previews; printing draws with K = 1.
  ''' </summary>
  Private RapportoVideoStampa As Single = 1.4F

  'VARIABILI PER IL VOLANTE COMPLETO
  ''' <summary>
  ''' The pen width is in the page unit of the Graphics it draws on, so 0.1 means a tenth of a
  ''' millimetre only while that unit is millimetres. Each form instance creates and owns its own
  ''' Pen.
  ''' </summary>
  Private ColoreBordoRiquadroCom As New Pen(Color.DarkGray, 0.1F)
  ''' <summary>
  ''' These size fields have no initializer, so each starts at 0 until code assigns it.
  ''' </summary>
  Private VolanteWCom As Single
  Private VolanteGrandeHCom As Single
  Private VolantePiccoloHCom As Single
  Private VolanteHCom As Single
  Private StampaVolantePiccoloCom As Boolean = False

  Private MarcaDezenasWCom As Single
  Private MarcaDezenasHCom As Single
  Private marcaRifAltoWCom As Single
  Private marcaRifAltoHCom As Single

  Private primaColonnaCom As Single
  Private primaRigaCom As Single

  Private InizioSxNumeriCom As Single

  ''' <summary>
  ''' The page number and the counter start at 0 in each new form instance.
  ''' </summary>
  Private NumeroPaginaCom As Integer
  Private IncApostaCom As Integer

#End Region

#Region "Varaibili private di Stampa per il volante Folha Premiada Pascoa"

  'VARIABILI PER IL FOLHA PREMIADA PASCOA
  Private TestoPascoa As Single
  ''' <summary>
  ''' The Pascoa border uses its own Pen instance, separate from the Com one, so changing the colour
  ''' or width of one leaves the other unchanged.
  ''' </summary>
  Private ColoreBordoRiquadroPascoa As New Pen(Color.DarkGray, 0.1F)
  Private VolanteWPascoa As Single
  Private VolanteGrandeHPascoa As Single
  Private VolantePiccoloHPascoa As Single
  Private VolanteHPascoa As Single
  Private StampaVolantePiccoloPascoa As Boolean = False

  Private MarcaDezenasWPascoa As Single
  Private MarcaDezenasHPascoa As Single
  Private marcaRifAltoWPascoa As Single
  Private marcaRifAltoHPascoa As Single
  Private LinhaRifTopPascoa As Single
  Private ColunaRifSxPascoa As Single
  Private MarcaRifHPascoa As Single
  Private MarcaRifWPascoa As Single
  Private marcaRifPHPascoa As Single
  Private SpostaMarcaPascoa As Single

  Private primaColonnaPascoa As Single
  Private primaRigaPascoa As Single
  Private traRighePascoa As Single
  Private traColonnePascoa As Single
  Private teimosinhaPascoa As Single

  Private CabecalhoPascoa As Single
  Private nomeJogoPascoa As Single
  Private surpresinhaPascoa As Single
  Private InizioSxNumeriPascoa As Single
  Private LunghezzaRigaInAltoPascoa As Single
  Private DistanzaDalBordoPascoa As Single

  Private NumeroPaginaPascoa As Integer
  Private IncApostaPascoa As Integer


#End Region

  ''' <summary>
  ''' The control fields have no initializers and are Nothing until InitializeComponent runs, so any
  ''' code that touches them must come after this call.
  ''' </summary>
  Public Sub New()
    InitializeComponent()
  End Sub

  'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' The components field is Nothing when no container was created, and the null test skips it in
    ' that case. When disposing is False, the call comes from finalization, and other managed
    ' objects are left alone.
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    ' The base call releases the form's window handle and disposes the child controls it holds.
    MyBase.Dispose(disposing)
  End Sub

End Class
