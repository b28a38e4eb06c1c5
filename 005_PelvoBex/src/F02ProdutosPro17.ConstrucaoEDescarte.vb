' Sets up this form's creation and teardown: each data-access field is built from the same
' connection string when the form is created, and disposal frees the designer components before
' the base form.
Imports Lanrobex
Imports Torvalor.UniversalForms


Partial Public Class F02ProdutosPro17
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These field initializers run before InitializeComponent, so all of these objects exist when
    ''' the designer code runs.
    ''' </summary>
    Private rr As New Diario17(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ii As New Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private mi As New MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private pp As New Produto17(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private mc As New ProdutoMicroCategoria22(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private lh As New LoteHistorico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ppdd As New Produto17(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private le As New LoteEstoqueSuper(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Public Sub New()
        InitializeComponent()
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if releasing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
