' A Windows Forms user control whose designer-generated part declares its child controls and
' creates five data-access objects. Field initializers run before the constructor body, so the
' five objects at the end already exist when InitializeComponent builds and wires the controls.
' Dispose releases the designer's component container and then always hands off to the base
' control. The grid columns, menu items, buttons and labels are only declared here; nothing in
' this part reads or writes them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Fz02MenuProdutos17
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' InitializeComponent must run first because it creates the WithEvents controls; touching any
    ''' of them before this call finds Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose still runs even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects must not be touched. The Nothing check covers a control that never needed a
            ' component container.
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
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new object to one of
    ''' these fields moves the handlers to it. Friend makes the controls reachable from the rest of
    ''' the assembly.
    ''' </summary>
    Friend WithEvents selectorPorPromocaoTodos As System.Windows.Forms.RadioButton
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
    Friend WithEvents botaoEstadoDeVencimento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents botaoGerirCategorias As System.Windows.Forms.LinkLabel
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
    Friend WithEvents botaoTransferencia As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents EnviarParaALojaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceberDaLojaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Each control instance builds its own copy of these objects during field initialization, all
    ''' with the same connection string from VARIAVEIS_DE_CONEXAO.dalbenia. If reading that value or
    ''' any of these constructors throws, constructing the control fails.
    ''' </summary>
    Dim rr As New Lanrobex.Diario17(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim pp As New Lanrobex.Produto17(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ppRR As New Lanrobex.ProdutoResumoSuper(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' These two follow the same pattern: they are private per-instance fields, built from the same
    ''' connection string and not shared between instances of this control.
    ''' </summary>
    Dim pv As New Lanrobex.ProdutoVencimento(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim lt As New Lanrobex.LoteEstoqueSuper(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

End Class
