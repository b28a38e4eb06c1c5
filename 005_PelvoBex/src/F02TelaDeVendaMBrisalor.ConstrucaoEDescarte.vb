' Sets up and tears down the sale form: the constructor creates five Lanrobex objects from one
' connection string and then runs the designer setup, and Dispose releases the designer components
' before the base form's own cleanup.
Imports Lanrobex
Imports System
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Data.Odbc


Partial Public Class F02TelaDeVendaMBrisalor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public Sub New()
        ' Each of the five objects gets the same connection string, and all of them exist before
        ' InitializeComponent runs.
        dd = New Lanrobex.KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        pf = New Lanrobex.PreferenciasDeFacturas(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        pp = New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        dv = New Lanrobex.VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        vv = New Lanrobex.Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    'System.Windows.Forms.Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose, and only when the designer has
            ' created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is still disposed if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
