' Declares the designer-side part of a partial Windows Forms class that holds five data-access
' objects built from a shared connection string, plus the form's controls. Construction runs the
' field initializers first and then InitializeComponent, which fills in the control fields.
' Dispose releases the designer component container before handing off to the base form. The
' controls are status-bar labels, validation labels, two combo boxes, a context menu and a set of
' grid columns.
Imports Lanrobex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTelaDeVenda2021_Manual
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These five are field initializers, so they run inside New before InitializeComponent. Each
    ''' one receives whatever connection string VARIAVEIS_DE_CONEXAO.dalbenia holds at that moment,
    ''' so that value has to be set before this form is first constructed. Each new form instance
    ''' builds its own set of five.
    ''' </summary>
    Dim dd As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim vv As New KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim nn As New Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim hh As New VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim qq As New VendasAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Code that uses the control fields must run after InitializeComponent, because each Friend
    ''' control field stays Nothing until that call assigns it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Dispose still runs even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone. The container is Nothing when no designer components were ever created.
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
    ''' These are WithEvents fields, so assigning a new control to one moves any Handles-clause
    ''' event handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoTipoDocumento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents levendaValidaDataVenda As System.Windows.Forms.Label
    Friend WithEvents legendaValidaDataManualidade As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataRegisto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoDaVendaAberta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaValidaDocumento As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDocumentoManualEmDia As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RodapeEnderecoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ComboFormaDePagamento As System.Windows.Forms.ComboBox
    Friend WithEvents textoValorCaixa As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel21 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalDeItens As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itemAdicionarProduto As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The grid mixes six text columns with an image column and a button column, so cell values
    ''' must match each column's type.
    ''' </summary>
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents comboCodigoTipoDocumento As System.Windows.Forms.ComboBox

End Class
