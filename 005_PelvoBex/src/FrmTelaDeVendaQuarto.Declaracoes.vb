' Declares the form's per-instance data-access objects, each constructed with the one shared
' connection string, together with the constructor and the disposal override. Field initializers
' run when the form is created, before the constructor body calls InitializeComponent, so these
' objects already exist while the controls are built.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Partial Public Class FrmTelaDeVendaQuarto
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim EhVendaPadrao80 As Boolean = False
    ''' <summary>
    ''' Every field from here on is constructed with the same connection string, so changing it in
    ''' VARIAVEIS_DE_CONEXAO affects all of them together.
    ''' </summary>
    Dim dd As New Lanrobex.FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim gggg As New Lanrobex.VendasProfAGT555(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim estaMoeda80 As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim esteKilapiDado80 As New Lanrobex.KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim esteQuarto80 As New Lanrobex.Quarto14(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim estaOcupacao80 As New Lanrobex.OcupacaoDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim esteServicoGeral80 As New Lanrobex.Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim esteAssento As New Lanrobex.Assentos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim estaViagem As New Lanrobex.Viagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim estaViagemDetalhe As New Lanrobex.DetalheViagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim esteServicoDoQuarto80 As New Lanrobex.ServicosDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim estaCategoriaQuarto As New Lanrobex.CategoriaQuarto7(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ww As New Lanrobex.VendasAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ddww As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form's disposal runs even if disposing the component list
        ' throws.
        Try
            ' Skipped when disposing is False, as on finalizer-driven calls.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
