' Declares the form's cleanup and the fields it works with. Each of these objects is built from
' the same connection string in VARIAVEIS_DE_CONEXAO.dalbenia. Field initializers run before the
' constructor body, so every object exists before InitializeComponent builds the controls.
Imports Lanrobex

Partial Public Class FrmTelaDeVendaQuartoNN
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container is released only on an explicit Dispose, when disposing is
            ' True, and only if the designer created it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs in Finally, so the base form is still disposed even if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    Dim EhVendaPadrao80 As Boolean = False
    Dim dd As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim gggg As New VendasProfAGT555(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim estaMoeda80 As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim esteKilapiDado80 As New KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim esteQuarto80 As New Quarto14(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim estaOcupacao80 As New OcupacaoDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim esteServicoGeral80 As New Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim esteAssento As New Assentos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim estaViagem As New Viagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim estaViagemDetalhe As New DetalheViagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim esteServicoDoQuarto80 As New ServicosDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim estaCategoriaQuarto As New CategoriaQuarto7(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ww As New VendasAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' ddww is created as a separate Moeda object, apart from estaMoeda80.
    ''' </summary>
    Dim ddww As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
