Imports System.Drawing.Printing
Imports Lanrobex

Partial Public Class FrmTelaDeVenda2021_FR
    Inherits System.Windows.Forms.Form

    'NOTA DO PROGRAMADOR: Para poder implementar funcionalidades de modo ti mais rapido, nao vou declara a maioria de variaveis
    'no fim do ficheiro, por false disso vou declarar em cada funcionalidade que se for desenvolvendo, ass evito a concentracao
    'de codigo nestes contextos gerais
    'NOTA DO PROGRAMADOR: Por FR deste modulo leia-se Fatura Recibo que basicamente eh uma venda presencial

    'Required by the Windows Form Designer

    Private EhVendaPadrao80 As Boolean = False

    '==================================DECLARACAO DE VARIAVEIS==================================

    Dim vvvvv As New Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' These objects are created, each with the same connection string, when the form is
    ''' constructed. Field initializers run before the constructor body, so they exist before
    ''' InitializeComponent and before any control.
    ''' </summary>
    Dim pp As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim fm As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dd1 As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ff1 As New VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ssa As New Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim kd As New KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim gggg As New VendasAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ffff As New VendasFE(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dv As New VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim est As New Estoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim xx1 As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' A False value means the call came from the finalizer, where other managed objects
            ' must not be touched. The components field stays Nothing when the designer adds no
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form still releases its handle and controls even if
            ' disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
