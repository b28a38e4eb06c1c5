' Sets up the partial Windows Forms class FrmReciboPagamentos: its constructor, its disposal, the
' control fields it exposes and the data objects it creates. When the form is created, the
' class-level field initializers run first. So all nine data objects exist, each built from the
' same connection string, before the constructor calls InitializeComponent. Disposal releases the
' component container and then passes control to the base Form. The controls are Friend fields, so
' other code in the same assembly can read and set them directly.
Imports System.Drawing.Printing

Imports System.Net.Mail
Imports System.Windows.Forms
Imports Lanrobex


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmReciboPagamentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any code that touches a control field must run after InitializeComponent returns, because
    ''' until then those fields are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form is disposed even if releasing the component
        ' container throws.
        Try
            ' When the runtime finalizer calls this, disposing is False, so managed objects are
            ' left alone. Otherwise components is released only when it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with a Handles clause receive these controls' events. Assigning a
    ''' different control to one of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents legendaValorLiquido2 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents comboPercentagem As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' The ToolStripStatusLabel fields that follow are items for StatusStrip controls such as
    ''' RODAPE5 and RODAPE6. Their Text property is a String, so any amount kept in one, such as
    ''' rodapeValorApagar or rodapeTroco, has to be formatted on the way in and parsed again before
    ''' arithmetic.
    ''' </summary>
    Friend WithEvents RODAPE5 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorKilapi As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDesconto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorApagar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorResidual As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorDaParcela As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel19 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorBanco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel38 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoTipoDocumento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel46 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoSerie As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeanoFiscal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoForma As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel17 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorEntregue As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RODAPE6 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel61 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeFormasDePagamento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel20 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTroco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoDefinirValor As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' ComboBox.SelectedItem is Nothing while no entry is chosen, so code that reads comboMoeda or
    ''' comboPercentagem has to allow for an empty selection.
    ''' </summary>
    Friend WithEvents comboMoeda As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripStatusLabel55 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoMoeda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel56 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxaCambio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel21 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhPadrao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel22 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoVendaAGT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTipoActividade As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' A Dim at class level makes this field Private to the class, and it starts at 0 until
    ''' something assigns it.
    ''' </summary>
    Dim Tamanho_do_Formulario80 As Integer
    ''' <summary>
    ''' These fields are initialised when the form is constructed, before the body of New runs. So
    ''' VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao must already hold the connection string when
    ''' the form is created. Each of the nine data objects below receives the value as it stands at
    ''' that moment. Changing the setting afterwards does not recreate them for a form that is
    ''' already open.
    ''' </summary>
    Dim rec As ReciboEmitido = New ReciboEmitido(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Each field holds its own instance, so anything one object keeps in its instance fields is
    ''' not seen by the others, even though all of them share one connection string.
    ''' </summary>
    Dim fpm As FormasDePagamentoBD = New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim kd As KilapiDado = New KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim vd As Venda = New Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim kp As KilapiDadoPgmto = New KilapiDadoPgmto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dvdv As DetalheDetalhado = New DetalheDetalhado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim gtgt As RecibosEmitidosAGT = New RecibosEmitidosAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dd As Moeda = New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Like the other data objects, this Dim field is Private, so code outside the form cannot
    ''' reach it directly.
    ''' </summary>
    Dim zzz As ReciboEmitidoDetalhe = New ReciboEmitidoDetalhe(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

End Class
