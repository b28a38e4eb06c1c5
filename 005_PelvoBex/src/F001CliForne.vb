' Partial form class that sets fixed starting counts and builds a VendasAGT instance from a shared
' connection string when the form is constructed.
Imports PelvoBex.FuncoesGlobais
Imports Torvalor.UniversalForms
Imports Lanrobex

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F001CliForne
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'os quadrados
    Dim Total_de_Campos_Obrigatorios_Existentes As Integer = 6
    Dim Total_de_Campos_Obrigatorios_Vazios As Integer = 8

    Dim Total_de_Campos_Opcionais_Existentes As Integer = 16
    Dim Total_de_Campos_Opcionais_Vazios As Integer = 17

    ''' <summary>
    ''' Field initializers run before the constructor body, so this instance exists before
    ''' InitializeComponent builds the controls.
    ''' </summary>
    Dim dd As New Lanrobex.VendasAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' InitializeComponent creates the designer controls and must run before they are used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
