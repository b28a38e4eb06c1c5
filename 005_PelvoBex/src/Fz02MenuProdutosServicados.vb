' Declares the fields and disposal of a designer-generated Windows Forms user control that holds a
' fourteen-column grid, menu items, buttons, a text box, labels and a status strip. Constructing
' the control first creates five objects from one shared connection string, then builds the
' designer layout. Dispose releases the designer's component container before the base control's
' own cleanup.
Imports Lanrobex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Fz02MenuProdutosServicados
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' These five fields are initialized during construction, before the body of New runs, and each
    ''' receives the same connection string taken from VARIAVEIS_DE_CONEXAO.dalbenia.
    ''' </summary>
    Dim rr As New Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim pp As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim ppRR As New ProdutoResumo(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim pv As New ProdutoVencimento(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim lt As New LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' InitializeComponent must stay first here, because the WithEvents controls below hold Nothing
    ''' until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even when releasing the component container throws, so
        ' the base control still releases its own resources.
        Try
            ' When disposing is False, the call comes from finalization, so the managed components
            ' are left alone. The Nothing check covers a control whose designer created no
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
    ''' Because these controls are declared WithEvents, methods can bind to their events with
    ''' Handles clauses, and assigning a new object to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents selectorEstadoVencimento As System.Windows.Forms.CheckBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents legentaTotalProdutos As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ExcluirDefinitivamenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalProdutos As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GeriCategoriasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoCategorias As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents botaoPromocao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoEstadoDeVencimento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Column4 and Column7 are check-box columns, while the other twelve grid columns hold text.
    ''' </summary>
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents botaoDesactivar1 As System.Windows.Forms.Button
    Friend WithEvents ImportarProdutosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportarProdutosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents botaoDetalhesDeLucro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerResumoDeEntradaEmStockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents textoPrsquisaPorNome As System.Windows.Forms.TextBox
    Friend WithEvents VerHistóricoDeTodosProdutosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerLotesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
