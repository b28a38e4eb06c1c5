' A partial form class whose fields hold one flag and several data-access objects, each built from
' the same connection string when the form is created, plus its constructor and disposal.
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports Lanrobex
Imports System.Media

Partial Public Class FrmTelaDeVenda2021_SelriZo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts as False for each new instance of the form.
    ''' </summary>
    Private EhVendaPadrao80 As Boolean = False

    ''' <summary>
    ''' Field initializers run before the constructor body, so the connection string is read once
    ''' per form instance at creation.
    ''' </summary>
    Private vvvvv As New Encomenda444(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim pp As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private fm As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' fm and dd1 are separate instances of one type, as are vvvvv with ssa and ff1 with dv.
    ''' </summary>
    Private dd1 As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ff1 As New EncomendaDetalhes444(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ssa As New Encomenda444(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private kd As New KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private gggg As New EncomendaAGT444(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private st As New LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private dv As New EncomendaDetalhes444(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private est As New Estoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private xx1 As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose call, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base form's disposal run even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
