' Builds and tears down the form: field initializers create data-access objects from one shared
' connection string, the constructor lays out the designer controls, and Dispose frees designer
' components before the base form.
Partial Public Class FrmConvetePSProfParaReal
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer

    Dim EhVendaPadrao80 As Boolean = False

    ''' <summary>
    ''' Field initializers run before the constructor body, so these objects exist before
    ''' InitializeComponent is called.
    ''' </summary>
    Private dd As Lanrobex.FormasDePagamentoBD = New Lanrobex.FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ggg As Lanrobex.Moeda = New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private kd As Lanrobex.KilapiDado = New Lanrobex.KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private hh As Lanrobex.Servico = New Lanrobex.Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ww As Lanrobex.VendasAGT = New Lanrobex.VendasAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' A second Moeda instance, separate from ggg.
    ''' </summary>
    Private ddww As Lanrobex.Moeda = New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, this disposes the base form even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
