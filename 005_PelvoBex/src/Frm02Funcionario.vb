' Windows Forms form for entering employee records. It declares the input controls as WithEvents
' fields so Handles clauses can bind to them, and creates its data-access objects from one shared
' connection string when the form is constructed. It also keeps counters for required fields and
' two code values, and releases its designer component container on disposal.
Imports System.Windows.Forms.MaskedTextBox

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm02Funcionario
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents comboPais As System.Windows.Forms.ComboBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents comboProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents textoEmail As System.Windows.Forms.TextBox
    Friend WithEvents textoNaturalidade As System.Windows.Forms.TextBox
    Friend WithEvents textoMorada As System.Windows.Forms.TextBox
    Friend WithEvents textoTelefone As System.Windows.Forms.TextBox
    Friend WithEvents textoMae As System.Windows.Forms.TextBox
    Friend WithEvents textoNome As System.Windows.Forms.TextBox
    Friend WithEvents textoPai As System.Windows.Forms.TextBox
    Friend WithEvents textoBi As System.Windows.Forms.TextBox
    Friend WithEvents textoLocalBi As System.Windows.Forms.TextBox
    Friend WithEvents textoConta As System.Windows.Forms.TextBox
    Friend WithEvents legendaValidaIdade As System.Windows.Forms.Label
    Friend WithEvents mostrador As System.Windows.Forms.Label
    Friend WithEvents botaoAddAreaDeFormacao As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoGerirBancos As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel19 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeBiBom As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoIbam As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label

    'declarando variaveis
    Dim dddd As New Lanrobex.CategoriaFuncionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Field initializers run before the body of New, so these objects read String_de_Conexao at
    ''' form creation, not when data is later loaded.
    ''' </summary>
    Dim ffff As New Lanrobex.FuncaoFuncionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim cf As New Lanrobex.CategoriaFuncionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dd As New Lanrobex.Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim zz As New Lanrobex.Banco(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Starts at 18 and is not derived from the controls declared here, so adding or removing a
    ''' required input means changing this number by hand.
    ''' </summary>
    Dim Total_de_Campos_Obrigatorios_Existentes As Integer = 18
    Dim Total_de_Campos_Obrigatorios_Vazios As Integer
    ''' <summary>
    ''' Starts as the literal text "Vazio" rather than Nothing, so any check for an unset code must
    ''' compare against that text.
    ''' </summary>
    Dim CodigoCategoria80 As String = "Vazio"
    Dim CodigoFuncao80 As String = "Vazio"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees MyBase.Dispose runs even if disposing the components throws.
        Try
            ' When disposing is False (finalizer path), managed components are left alone and only
            ' the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
