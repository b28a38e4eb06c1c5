' Holds the sales form's shared state: a flag and Lanrobex data-access objects, each built from
' the same connection string when the form is created, plus the designer constructor and Dispose.
Partial Public Class FrmQTelaDeVenda2021_FR
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim EhVendaPadrao80 As Boolean = False

    'Montinho de Declaracoes***************************************
    Dim vvvvv As New Lanrobex.Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim pp As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim fm As New Lanrobex.FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dd1 As New Lanrobex.FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ff1 As New Lanrobex.VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' A separate Venda instance from vvvvv; dd1 and dv are likewise distinct from fm and ff1.
    ''' </summary>
    Dim ssa As New Lanrobex.Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim kd As New Lanrobex.KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim gggg As New Lanrobex.VendasAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim dv As New Lanrobex.VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim est As New Lanrobex.Estoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim xx1 As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' The field initializers above run before InitializeComponent, so these objects exist before
    ''' any control is created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False on the finalizer path, so the component list is only released by
            ' an explicit Dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form still cleans up if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
