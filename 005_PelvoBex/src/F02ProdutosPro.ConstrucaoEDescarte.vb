' Builds the product form's controls on construction and releases them on disposal, and creates
' its data-access objects at instantiation, each from the same connection string.
Imports System.Windows.Forms
Partial Public Class F02ProdutosPro
    Inherits Form

    ''' <summary>
    ''' VB runs the field initializers below before this body, so the connection string must already
    ''' be set when the form is created.
    ''' </summary>
    Sub New()
        InitializeComponent()
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''Declaração de Instanciamento das Class'
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private rr As New Lanrobex.Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ii As New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private mi As New Lanrobex.MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private pp As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private mc As New Torvalor.UniversalForms.ProdutoMicroCategoria22(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private le As New Lanrobex.LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private lh As New Lanrobex.LoteHistorico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


    Private ppdd As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on explicit disposal, not from a finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
