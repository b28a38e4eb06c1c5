' Declares the child controls of a Windows Forms user control (search button and text boxes, check
' boxes, menu items, grid columns, image lists, a tab page and a status strip) plus five Lanrobex
' data objects that all take the same connection string. Construction runs in a fixed order: the
' data objects are created first, then the constructor body calls InitializeComponent to build the
' interface. Teardown releases the components container before handing off to the base control's
' Dispose.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Fz02MenuProdutos
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control here is Friend WithEvents, so any code in the same assembly can reach it.
    ''' Handlers bound with Handles clauses follow the field: assigning a new control to one of
    ''' these fields detaches the handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents botaoPesquisar As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents selectorAjustarTela As System.Windows.Forms.CheckBox
    Friend WithEvents itemBaixaDeEstoque As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subItemBaixa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subItemHistoricoDeBaixa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents selectorEstadoVencimento As System.Windows.Forms.CheckBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents legentaTotalProdutos As System.Windows.Forms.Label
    Friend WithEvents paginaPorCodigo As System.Windows.Forms.TabPage
    Friend WithEvents textoPorCodigo As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents selectorFlexibilizarPorCodigo As System.Windows.Forms.CheckBox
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
    ''' <summary>
    ''' There are fourteen grid columns. Only Column4 and Column7 are check box columns, so those
    ''' two cells show check boxes while the other twelve show text.
    ''' </summary>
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

    ''' <summary>
    ''' These five run as field initializers, so VB executes them before the body of New, and
    ''' therefore before InitializeComponent. Each gets the same connection string from
    ''' VARIAVEIS_DE_CONEXAO.dalbenia. An exception thrown by any of them leaves New, so the control
    ''' is never created.
    ''' </summary>
    Dim rr As New Lanrobex.Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' These are instance fields, not Shared, so each Fz02MenuProdutos that is built creates its
    ''' own five data objects. Two copies of the control therefore never share these objects.
    ''' </summary>
    Dim pp As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ppRR As New Lanrobex.ProdutoResumo(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim pv As New Lanrobex.ProdutoVencimento(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim lt As New Lanrobex.LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' The field initializers have already run when this body starts, but every control field is
    ''' still Nothing until InitializeComponent returns. Any setup code that touches a control must
    ''' come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, the call comes from finalization and the components
            ' container is left alone. The container can also be Nothing if no component was ever
            ' placed in it, so the check avoids a null reference.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this sits in Finally, the base Dispose runs even if disposing the container
            ' throws. The base cleanup still happens before the exception moves on to the caller.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
