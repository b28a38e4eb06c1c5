' Declares a Windows Forms user control that builds four objects from one shared connection string
' and holds check boxes, combo boxes, group boxes, link labels and labels as WithEvents fields.
' Construction runs the field initializers first, then InitializeComponent. Dispose releases the
' component container before the base control.
Imports Lanrobex

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FzConfigVendas
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' All four objects are created from the same connection string when an instance is built,
    ''' before the constructor body calls InitializeComponent.
    ''' </summary>
    Dim ff As New PreferenciasDeFacturas(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim agt1 As New PreferenciasDocAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dd As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim kk As New PreferenciasDePS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only when disposing is True. The null check keeps
            ' disposal from failing when no container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally ensures the base control is still disposed if releasing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, Handles clauses can bind to these controls, and assigning a new control to
    ''' a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents selectorMostrarEmDolar As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents comboNotaDeEntregaVD As System.Windows.Forms.ComboBox
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents comboCartaDeGarantiaVD As System.Windows.Forms.ComboBox
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents comboNotaDeEntregaPS As System.Windows.Forms.ComboBox
    Friend WithEvents LinkLabel11 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents comboCartaDeGarantiaPS As System.Windows.Forms.ComboBox
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents comboNotaDeCobranca As System.Windows.Forms.ComboBox
    Friend WithEvents selectorObrigarDescricao As System.Windows.Forms.CheckBox

End Class
