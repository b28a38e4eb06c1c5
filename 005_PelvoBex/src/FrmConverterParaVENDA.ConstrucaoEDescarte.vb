' Sets up and tears down the form: each field creates its object from the same connection string
' when the form is built, and disposal releases the designer components before handing off to the
' base form.
Imports Lanrobex

Partial Public Class FrmConverterParaVENDA
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim EhVendaPadrao80 As Boolean = False

    'EMISSAO DE VENDA 
    Dim vvvvv As New Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) ' RECEBE VALORES QUANDO CLICAR EM SALVAR 

    Dim pp As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim fm As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' A separate instance from fm, built the same way.
    ''' </summary>
    Dim dd1 As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ff1 As New VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ssa As New Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim kd As New KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim st As New LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dv As New VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim est As New Estoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim xx1 As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Field initializers above run before this body, so every data object exists before the
    ''' controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, only the base class cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is disposed even if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
