' Declares part of a Windows Forms sale screen: the controls it exposes with WithEvents, a Boolean
' flag and a set of data-access objects. Because the controls are Friend WithEvents fields,
' handlers elsewhere in the partial class can attach to them with Handles clauses, and the
' DesignerGenerated attribute marks the class as maintained by the Windows Forms designer. Every
' data-access field is built by its initializer, which Visual Basic runs inside the form's
' constructor right after the base Form constructor. The connection string in
' VARIAVEIS_DE_CONEXAO.dalbenia must therefore be set before the form is created, and an exception
' from any of those constructors stops the form from being created.
Imports System.Drawing.Printing
Imports Lanrobex
Imports Torvalor.XMLdoSaft
Imports Torvalor
Imports Torvalor.Relatorios
Imports Torvalor.Funcoes
Imports Torvalor.Licenca
Imports Ionic.Zip
Imports Torvalor.UniversalForms
Imports Bunifu
Imports Lanrobex.CAE
Imports FacturacaoElectronica.Autenticacao
Imports FacturacaoElectronica.Documentos

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTelaDeVendaPS23
    Inherits System.Windows.Forms.Form

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes this and the following controls reachable from other code in the same assembly,
    ''' and assigning a new object to any WithEvents field moves its Handles-bound event handlers
    ''' from the old object to the new one.
    ''' </summary>
    Friend WithEvents textoDataEnvioDaMercadoria As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comboTipoDocumento As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripStatusLabel80 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' The ToolStripStatusLabel fields from here down are status-strip items, so each one shows
    ''' only the text that code assigns to its Text property.
    ''' </summary>
    Friend WithEvents rodapeTotalGeralaPagar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ValidacaoValorCaixa As System.Windows.Forms.Label
    Friend WithEvents RecarregarTabelaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboFormaDePagamento As System.Windows.Forms.ComboBox
    Friend WithEvents rodapeValorEntregue As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoTroco As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel91 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMultipagamento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoEditarProduto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents EditarOPreçoDoServiçoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Declaration order here does not decide where these grid columns appear, because a
    ''' DataGridView places its columns by their DisplayIndex within its Columns collection.
    ''' </summary>
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataUltmoDocumento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel20 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPreVendaImportada As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoValorCaixa As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripStatusLabel19 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNumeroDeVendas1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents AdicionarDescriçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents legendaDescontoComercial As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents legendaIVA As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The legenda fields are plain Labels, so any amount they show is only text, and code that
    ''' needs the number back must parse it.
    ''' </summary>
    Friend WithEvents legendaSubTotal As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents legendaRetencaoNaFonte As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents legendaDescontoFinanceiro As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel29 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalRetencaoNaFonte As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel55 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTipoContabilidade As System.Windows.Forms.ToolStripStatusLabel

#Region "Codigo solto"

    ''' <summary>
    ''' This Boolean has no initializer, so it reads False until code in the class sets it.
    ''' </summary>
    Private EhVendaPadrao80 As Boolean

    ''' <summary>
    ''' Each of these data-access fields is created with the form, on the program's connection, as
    ''' the sibling sale screens (FrmConvetePSProfParaReal) create theirs.
    ''' </summary>
    Private dd As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Each of these fields gets its own object on the same connection string, so no two fields
    ''' here share one instance.
    ''' </summary>
    Private gggg As New VendasProfAGT555(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' This field and ddww are two separate Moeda objects built from the same connection string,
    ''' because each New creates a distinct instance.
    ''' </summary>
    Private ggg As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private kd As New KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private hh As New Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ww As New VendasAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Visual Basic runs field initializers in declaration order, so this object is built last and
    ''' only if every earlier initializer completed without an exception.
    ''' </summary>
    Private ddww As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

#End Region

End Class
