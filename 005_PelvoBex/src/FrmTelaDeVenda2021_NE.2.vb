Imports Lanrobex
Partial Public Class FrmTelaDeVenda2021_NE
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer

    Dim EhVendaPadrao80 As Boolean = False

    ''' <summary>
    ''' These initializers run before the constructor body, so every data-access object below is
    ''' built with the same connection string before InitializeComponent creates the controls.
    ''' </summary>
    Dim vvvvv As New Encomenda444(dalbenia.String_de_Conexao)

    Dim pp As New Produto(dalbenia.String_de_Conexao)
Dim fm As New FormasDePagamentoBD(dalbenia.String_de_Conexao)
    Dim dd1 As New FormasDePagamentoBD(dalbenia.String_de_Conexao)
Dim ff1 As New EncomendaDetalhes444(dalbenia.String_de_Conexao)

    Dim ssa As New Encomenda444(dalbenia.String_de_Conexao)
    Dim kd As New KilapiDado(dalbenia.String_de_Conexao)
    Dim gggg As New EncomendaAGT444(dalbenia.String_de_Conexao)
    Dim st As New LoteEstoque(dalbenia.String_de_Conexao)
    Dim dv As New EncomendaDetalhes444(dalbenia.String_de_Conexao)
Dim est As New Estoque(dalbenia.String_de_Conexao)
Dim xx1 As New Moeda(dalbenia.String_de_Conexao)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally still runs the base Dispose even when disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
