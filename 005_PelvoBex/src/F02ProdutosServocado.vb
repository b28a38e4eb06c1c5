' Declares the designer-managed fields of a Windows Forms form: many status-strip labels, a few
' text boxes, check boxes, a combo box and labels, and eight data objects each built from one
' shared connection string. The constructor runs InitializeComponent, which creates the controls,
' and Dispose releases the designer's component container before the base form tears down. The
' data objects and one integer field make up the form's only state outside its controls.
Imports Lanrobex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F02ProdutosServocado
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The field initializers run before this body, but the WithEvents control fields stay Nothing
    ''' until InitializeComponent assigns them, so any code that touches a control must run after
    ''' this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose still runs, and the form's handle and controls are
        ' still released, even if disposing the component container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so other managed objects
            ' must not be touched. The Nothing check covers a form whose designer never created a
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls. Assigning a new control to one of
    ''' these fields detaches the handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents rodapeMargemDeLucro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorAcrescentado As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel30 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoSemDescontoSemIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel33 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDesconto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel32 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDescontoUnidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel35 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDescontoReal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel31 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoComDescontoSemIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel24 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIVA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoComDescontoComIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoProduto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCaminhoDaFoto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeCriterio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoria As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCriterio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel25 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValeIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel34 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeDoImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel20 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoManualValido As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel21 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeExpira As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel36 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeBarcodeEmDia As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Garantia-related inputs are a plain TextBox and a Label, so any numeric check on the entered
    ''' time has to be done in code. The designer adds no validation.
    ''' </summary>
    Friend WithEvents textoTempoDeGarantia As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents validaGarantia As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Despite its prefix this is a ToolStripStatusLabel, which only shows text and cannot take
    ''' typed input.
    ''' </summary>
    Friend WithEvents textoCodigoManual As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents comboCategoriaIPU As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents textoTaxaIPU As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each CheckBox's Checked state is separate from the text box beside it. The designer does not
    ''' enable or disable one from the other.
    ''' </summary>
    Friend WithEvents selectorPossuiIPU As System.Windows.Forms.CheckBox
    Friend WithEvents selectorRetencaoNaFonte As System.Windows.Forms.CheckBox
    Friend WithEvents textoTaxaRetencaoNaFonte As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These objects are built by field initializers, which run before the constructor body and so
    ''' before InitializeComponent. Each one receives the connection string held in
    ''' VARIAVEIS_DE_CONEXAO.dalbenia at the moment this form is constructed. An exception thrown by
    ''' any of these constructors aborts creation of the whole form.
    ''' </summary>
    Dim rr As New Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ii As New Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim mi As New MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim pp As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim mc As New Torvalor.UniversalForms.ProdutoMicroCategoria22(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim le As New LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim lh As New LoteHistorico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' This is a second Produto instance, separate from pp, built from the same connection string.
    ''' Changing the state of one object does not change the other object.
    ''' </summary>
    Dim ppdd As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' This Integer starts at 0 until code assigns it.
    ''' </summary>
    Dim TempoTempo80 As Integer
End Class
