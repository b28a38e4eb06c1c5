Imports System.Runtime.InteropServices
Imports FacturacaoEletronica
Imports System.Drawing.Printing
Imports Lanrobex
Imports System.Data.SqlClient
Imports PelvoBex.FuncoesGlobaisSQL
Imports Bunifu.Framework.UI
Imports Bunifu.Framework.Lib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNotaCredito10
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers such as ddVD, ffVD, ddPS and ffPS run before InitializeComponent, right
    ''' after the implicit base constructor call. So these data objects are created every time the
    ''' form is instantiated, even if it is never shown. They are also created before any control
    ''' exists, so none of them can depend on a control's value.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form still releases its window handle and controls
        ' even if disposing the component container throws.
        Try
            ' Components are disposed only when disposing is True. When it is False the call comes
            ' from the finalizer, and other managed objects may already be finalized, so they must
            ' not be touched then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button

#Region " Telas de pagamento"
    '***telas de Factu*****
    '10-nota credito com duas vias e encalhe
    '20-nota credito com tres vias e sem encalhe


    Dim ddVD As New Venda(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Like ddVD, this is bound to the connection string that is current when the form is created.
    ''' </summary>
    Dim ffVD As New VendasDetalhes(dalbenia.String_de_Conexao)

    ''' <summary>
    ''' This must stay declared above ddPS and ffPS. Field initializers run in declaration order,
    ''' and both constructors read this value. Its value is read once, when the form is constructed.
    ''' Setting EhProforma80 later does not rebuild ddPS or ffPS.
    ''' </summary>
    Private EhProforma80 As Boolean = False

    ''' <summary>
    ''' The connection string is read from dalbenia.String_de_Conexao when the form is constructed.
    ''' Changing it afterwards has no effect on these instances.
    ''' </summary>
    Dim ddPS As New VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, EhProforma80)
    Dim ffPS As New ServicosRealizadosDeUmaPSREAL23(dalbenia.String_de_Conexao, EhProforma80)


#End Region

End Class
