' Declares the designer half of a Windows Forms window: a confirm button, a total label, and five
' status strips made of numbered caption labels paired with "rodape" value labels. Field
' initializers create a set of data objects from one shared connection string before the
' constructor runs. The constructor then builds the controls. Dispose releases the designer's
' component container and then the base form.
Imports Lanrobex


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmFtPsA4b
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each object here is created as the form instance is built, before the constructor body calls
    ''' InitializeComponent. Every one gets the same connection string from
    ''' VARIAVEIS_DE_CONEXAO.dalbenia. A form opened twice therefore gets its own separate set of
    ''' these objects.
    ''' </summary>
    Dim pp As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim fm As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' This is a second, separate instance of the type used by fm, not a reference to the same
    ''' object; ff1 and dv below likewise share a type but not an instance.
    ''' </summary>
    Dim dd1 As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ff1 As New VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim kd As New KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim gggg As New VendasAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim st As New LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dv As New VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim est As New Estoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim xx1 As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Starts False for every new form instance, since it is a field initializer and not shared
    ''' state.
    ''' </summary>
    Dim EhVendaPadrao80 As Boolean = False

    ''' <summary>
    ''' Field initializers have already run by the time InitializeComponent creates and lays out the
    ''' controls declared below. So those objects exist before any control event can fire during
    ''' setup.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form's Dispose run even if disposing the component container
        ' throws, so the window handle and child controls are still released.
        Try
            ' The container is released only on an explicit Dispose (disposing True), not from the
            ' finalizer, where managed objects may already be gone. The container stays Nothing if
            ' the designer never needed one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call must come last so the form's own components are released before the
            ' Form tears down its controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these fields with Handles clauses;
    ''' InitializeComponent assigns them, so they are Nothing before the constructor finishes.
    ''' </summary>
    Friend WithEvents botaoConfirmar As System.Windows.Forms.Button
    Friend WithEvents legendaTotalAPagar As System.Windows.Forms.Label
    ''' <summary>
    ''' Each strip holds alternating caption and value labels, with the numbered
    ''' ToolStripStatusLabel items as captions and the "rodape" items carrying the values.
    ''' </summary>
    Friend WithEvents rodape3 As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeCodigoVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalSemIVA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel23 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIVA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel24 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalComIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel25 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDesconto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel26 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorApagar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel27 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorEntregue As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel28 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorTroco As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Unlike its neighbours this is a plain Label, a Control rather than a ToolStripItem, so it
    ''' cannot sit in a StatusStrip's Items collection directly.
    ''' </summary>
    Friend WithEvents rodapeCodigoTipoDocumento As System.Windows.Forms.Label
    Friend WithEvents rodape4 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCreditoActual As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel16 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeVolumeCredito As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCreditoClienteDisponivel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel33 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel34 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorBanco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel35 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorKilapi As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrazo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape5 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMoradaDoClienteXML As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel17 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEnderecoDeDescargaXML As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeFormasDePagamento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrestacoes As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip8 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel22 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCMV As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNIFCli As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel21 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTelefoneCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel29 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoDaVendaAberta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel31 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCAE As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Declaration order does not set display order; where this value label shows relative to its
    ''' caption depends on the order InitializeComponent adds items to the strip.
    ''' </summary>
    Friend WithEvents rodapeEnderecoLegivel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel30 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel19 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTabelaDoModulo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel32 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeVendaConcluida As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Last of the "rodape" value labels; like the others it is created and placed in its strip by
    ''' InitializeComponent.
    ''' </summary>
    Friend WithEvents rodapeEhProForma As System.Windows.Forms.ToolStripStatusLabel

End Class
