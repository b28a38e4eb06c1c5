Imports Lanrobex.ServicosAutoLavagem
Imports Lanrobex.OrdemCompra
Imports Lanrobex.ClassesAvulsas
Imports IDEV.Controls
Imports Lanrobex.ClasseAtributosDoProduto

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmAddServicoEncoLava
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripStatusLabel22 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalGeralaPagar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel65 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalGeralaPagarUSD As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The same rule as for comboProduto applies: with nothing chosen, SelectedItem is Nothing and
    ''' SelectedIndex is -1.
    ''' </summary>
    Friend WithEvents comboCor As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Text returns the notes without formatting, while Rtf carries the markup. Saving one and
    ''' loading the other changes what is shown when the notes are reopened.
    ''' </summary>
    Friend WithEvents textoObservacaoNossa As System.Windows.Forms.RichTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the other strips, these labels hold text only. A price or stock figure shown here is a
    ''' formatted string and must be parsed before it is used in a calculation.
    ''' </summary>
    Friend WithEvents StatusStrip3 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel70 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoDescricaoProduto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel72 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoPrecoUnitarioVisulizacao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel73 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoStockExistente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel75 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoPesquisaPorCodigo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' botaoCores is a LinkLabel, so a click is reported through LinkClicked rather than a
    ''' button-style Click. The link's visited state is only changed if code sets it.
    ''' </summary>
    Friend WithEvents botaoCores As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' These three objects are built from VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao as field
    ''' initializers. Field initializers run before the body of Sub New, and so before
    ''' InitializeComponent. The connection string therefore has to be set before this form is
    ''' constructed. Changing that variable afterwards does not alter the string these constructors
    ''' already received. An exception from any of them propagates out of New, so the form is never
    ''' created.
    ''' </summary>
    Dim pp As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim st As New Lanrobex.LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dv As New Lanrobex.EncomendaDetalhes444(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' InitializeComponent creates every control field declared above and assigns it. Until it has
    ''' run those fields are Nothing. Any code added to this constructor has to come after the call,
    ''' or it will fail on a null reference.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
