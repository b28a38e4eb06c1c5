' Declares the form's fields and lifetime members. A flag and several objects are each built from
' the same connection string when the form is created, the constructor builds the designed
' controls, and Dispose releases components.
Imports System.ComponentModel
Imports System.IO.Ports
Imports PelvoBex.VARIAVEIS_DE_CONEXAO
Imports Lanrobex
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms

Partial Public Class FrmTelaDeVendaBilhetes
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim EhVendaPadrao80 As Boolean = False
    ''' <summary>
    ''' These field initializers run before the constructor body, so every object exists before
    ''' InitializeComponent; ggg and ddww are two separate Moeda instances.
    ''' </summary>
    Dim dd As New FormasDePagamentoBD(dalbenia.String_de_Conexao)
    Dim gggg As New VendasProfAGT555(dalbenia.String_de_Conexao)
    Dim ggg As New Moeda(dalbenia.String_de_Conexao)
    Dim kd As New KilapiDado(dalbenia.String_de_Conexao)
    Dim hh As New Autocaro(dalbenia.String_de_Conexao)
    Dim bbbb As New Agencias(dalbenia.String_de_Conexao)
    Dim ss As New Servico(dalbenia.String_de_Conexao)
    Dim ASAS As New Assentos(dalbenia.String_de_Conexao)
    Dim asvg As New AssentoDaViagem(dalbenia.String_de_Conexao)
    Dim kkkkk As New Viagem(dalbenia.String_de_Conexao)
    Dim OPA As New DetalheViagem(dalbenia.String_de_Conexao)
    Dim ww As New VendasAGT(dalbenia.String_de_Conexao)
    Dim ddww As New Moeda(dalbenia.String_de_Conexao)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The Finally disposes the base form even if releasing components throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
