Imports Lanrobex


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMenuSoVendas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before any control field below is used, because those fields
    ''' stay Nothing until then. The data objects declared further down are created first. VB runs
    ''' field initializers before the constructor body, so each new form opens them before any
    ''' control exists. If one of their constructors throws, the form is never built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' With disposing False the call comes from the finalizer, and the contained components
        ' must not be touched. Only the base call runs in that case.
        Try
            ' components stays Nothing when the form holds no component that needs a container.
            ' The check keeps disposal from failing then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base Form release its window handle and controls even when
            ' disposing a contained component throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripStatusLabel16 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEpEstaConfigurada As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeDeUsuario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMegaMenu As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoQuantoRecebi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TodosDocumentosDeFacturaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MuitoDetalhadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem


#Region "variaveisNecessariasControleICONE"
    ''' <summary>
    ''' BBB is the only object here built with the local connection string. The five below all share
    ''' VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao. Moving BBB to the shared string, or the
    ''' others to the local one, would point them at a different database.
    ''' </summary>
    Dim BBB As New CopiasSigenatica(LIGACOES_LOCAL.USCAR_STRING_DE_CONEXAO_LOCAL) 'LIGACAO
    ''' <summary>
    ''' These objects are created once per form instance, not per click, so every handler in this
    ''' form reuses the same instances for as long as the form lives.
    ''' </summary>
    Dim rr As New CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ppp As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) 'LIGACAO
    Dim pfpf As New VendaProf555(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) 'LIGACAO
    Dim vvvv As New Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) 'LIGACAO
    Dim eeee As New Encomenda444(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) 'LIGACAO

    'VARIAVEL DE CORES DE HOTRACK BUTTON -- 80
    Dim CorDoTextoNormal80 As Color = Color.Black       'TRACK NORMAL TEXTO
    ''' <summary>
    ''' The normal pair draws black text on a white background.
    ''' </summary>
    Dim CorDoFundoNormal80 As Color = Color.White        'TRACK NORMAL FUNDO
    ''' <summary>
    ''' The selected pair is the normal pair swapped, white on black, so a hot-tracked button stays
    ''' readable. If one pair is changed, the other should keep the same contrast.
    ''' </summary>
    Dim CorDoTextoSeleccionado80 As Color = Color.White    'TRACK SELECCIONADO TEXTO
    Dim CorDoFundoSeleccionado80 As Color = Color.Black    'TRACK SELECCIONADO FUNDO
#End Region

End Class
