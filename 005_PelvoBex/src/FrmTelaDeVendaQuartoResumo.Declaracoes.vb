' Declares a form's private state (a Boolean flag and a set of objects, each built from the same
' connection string) together with its constructor and its Dispose override.
Imports Lanrobex

Partial Public Class FrmTelaDeVendaQuartoResumo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private EhVendaPadrao80 As Boolean = False

    ''' <summary>
    ''' Field initializers run before the constructor body, so each of these objects already exists
    ''' before InitializeComponent runs, and every form instance gets its own set.
    ''' </summary>
    Private dd As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private gggg As New VendasProfAGT555(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    'Entidades80
    Private estaMoeda80 As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private esteKilapiDado80 As New KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private esteQuarto80 As New Quarto14(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private estaOcupacao80 As New OcupacaoDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private esteServicoGeral80 As New Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private esteAssento As New Assentos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private estaViagem As New Viagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private estaViagemDetalhe As New DetalheViagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private esteServicoDoQuarto80 As New ServicosDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private estaCategoriaQuarto As New CategoriaQuarto7(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ww As New VendasAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' This is a second, separate Moeda object, distinct from estaMoeda80, though it is built from
    ''' the same connection string.
    ''' </summary>
    Private ddww As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, the components are skipped and only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so that the base form is still disposed even if
            ' components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
