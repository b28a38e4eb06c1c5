' Declares the sale form's shared state: a flag and a set of data-access objects, all built from
' the same connection string as field initializers when the form is created, for the other parts
' of this partial class to use. The constructor only builds the designer controls, and Dispose
' releases them.
Imports LivroDePontosJalnevanEP
Imports Lanrobex
Imports iTextSharp
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports iTextSharp.text.html

Partial Public Class FrmTelaDeVenda2021_PP555
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer

    Dim EhVendaPadrao80 As Boolean = False

    Dim vvvvv As New Lanrobex.VendaProf555(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim pp As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim fm As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' A separate FormasDePagamentoBD instance alongside fm. The same holds for ssa beside vvvvv
    ''' and dv beside ff1.
    ''' </summary>
    Dim dd1 As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ff1 As New ProformaDetalhes555(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim ssa As New VendaProf555(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim kd As New KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim gggg As New VendasProfAGT555(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim st As New LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim dv As New ProformaDetalhes555(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim est As New Estoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim xx1 As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form's Dispose run even if disposing the components throws.
        Try
            ' When disposing is False, managed components are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
