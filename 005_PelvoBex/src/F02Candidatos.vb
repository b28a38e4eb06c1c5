' Designer-generated part of a Windows Forms form for entering candidates: it declares the form's
' controls, its disposal logic and the state fields the rest of the class works with. Creating the
' form runs the field initializers first, which build four data controllers from the shared
' connection string, and then the constructor builds the controls. The integer fields hold a list
' position and record counts, all starting at zero. Two counter pairs track how many required and
' optional fields exist and how many are empty.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F02Candidatos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after every field initializer below has finished, so the controllers already exist when
    ''' InitializeComponent creates and lays out the controls; code that touches a control must run
    ''' after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws, so
        ' the base form still releases its own resources.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True), and
            ' only if the designer created a container, since components can be Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind event handlers to each of these
    ''' controls.
    ''' </summary>
    Friend WithEvents textoEmail As System.Windows.Forms.TextBox
    Friend WithEvents textoTelefone As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboCategorias As System.Windows.Forms.ComboBox
    Friend WithEvents textoAreaFormacao As System.Windows.Forms.ComboBox
    Friend WithEvents mostrador As System.Windows.Forms.Label
    Friend WithEvents rodape1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel23 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIdadeMinimaRH As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel24 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIdadeMaximaRH As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoria As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIdadeMinima As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIdade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIdadeMaxima As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaMensagemDaIdade As System.Windows.Forms.Label
    Friend WithEvents textoNaturalidade As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoGerirCategoria As System.Windows.Forms.LinkLabel
    Friend WithEvents botaoGerirAreas As System.Windows.Forms.LinkLabel
    Friend WithEvents validaAreaFormacao As System.Windows.Forms.Label
    Friend WithEvents legendaEstado As System.Windows.Forms.Label
    Friend WithEvents validaCategoria As System.Windows.Forms.Label
    Friend WithEvents validaNivel As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents validaObservacao As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents textoObservacao As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents textoNivelAcademico As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Has no initializer, so it stays Nothing until assigned and any read before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Private Lista80 As List(Of String)

    ''' <summary>
    ''' This field and the position and count fields below all start at 0, so the form opens with no
    ''' position and no records counted.
    ''' </summary>
    Private Posicao_Actual80 As Integer = 0

    Private Posicao_Final80 As Integer = 0

    Private Posicao_Inicial80 As Integer = 0

    Private Registos_Tatal80 As Integer = 0

    Private Registos_Actual0 As Integer = 0

    ''' <summary>
    ''' Field initializers run before the constructor body, so this controller and the three below
    ''' are built before InitializeComponent. Each reads
    ''' VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao at that moment, so the connection string
    ''' must already be set when the form is created.
    ''' </summary>
    Private dd As Lanrobex.Candidato = New Lanrobex.Candidato(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' aa and cf are two separate CategoriaFuncionario instances built from the same connection
    ''' string, so neither shares state with the other.
    ''' </summary>
    Private aa As Lanrobex.CategoriaFuncionario = New Lanrobex.CategoriaFuncionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private cf As Lanrobex.CategoriaFuncionario = New Lanrobex.CategoriaFuncionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private ffff As Lanrobex.FuncaoFuncionario = New Lanrobex.FuncaoFuncionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Required fields total 18 and optional fields total 3, with both empty counters starting at
    ''' 0, so nothing counts as empty until a check updates them.
    ''' </summary>
    Private Total_de_Campos_Obrigatorios_Existentes As Integer = 18
    Private Total_de_Campos_Obrigatorios_Vazios As Integer = 0

    Private Total_de_Campos_Opcionais_Existentes As Integer = 3
    Private Total_de_Campos_Opcionais_Vazios As Integer = 0


    ''' <summary>
    ''' Starts as the literal text "Vazio" rather than Nothing, so string operations on it work
    ''' before a category code is assigned.
    ''' </summary>
    Private CodigoCategoria80 As String = "Vazio"


End Class
