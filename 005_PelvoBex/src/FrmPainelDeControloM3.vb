<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPainelDeControloM3
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents HistóricoDeIventáriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NenuINVENTÁRIOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerInventáriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TodosTurnosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FacturaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoTodosDocumentosDeFacturacao As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Field initializers run every time the form is constructed, after the base Form constructor
    ''' and before the body of New, so this object is built before InitializeComponent and before
    ''' any control exists. An exception raised while getting the connection string or building the
    ''' object escapes from New, and no form is created.
    ''' </summary>
    Dim BBB As New Lanrobex.CopiasSigenatica(LIGACOES_LOCAL.USCAR_STRING_DE_CONEXAO_LOCAL())
    ''' <summary>
    ''' This object takes its connection string from VARIAVEIS_DE_CONEXAO.dalbenia rather than from
    ''' LIGACOES_LOCAL, so BBB and rr can be aimed at different connections. The value is read when
    ''' the form is constructed, so it has to hold the intended string before the form is created.
    ''' </summary>
    Dim rr As New Lanrobex.CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' The class carries DesignerGenerated and declares its own New, so the compiler does not add
    ''' an InitializeComponent call here. This explicit call is what creates the controls, and every
    ''' WithEvents field above stays Nothing until it returns; code that touches a control belongs
    ''' after it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
