' Shows the services inventory as a local report in ReportViewer1, in one of two layouts chosen by
' the model radio buttons. The chosen model number is kept as text in rodapeModelo. The load
' handler, the radio handlers and the preview button read it back and pass it to
' CARREGAR_RELATORIO. That method fetches the list from
' ServicosInventarioRELATORIO1.LISTAR_PRODUTOS and lets VISIBILIDADE_INTELIGENTE swap the report
' for a message when the list is empty. It then binds the list to the embedded report whose name
' ends in the model number.
Imports Bunifu.Framework.UI
Imports Bunifu.Framework.Lib
Imports System.Windows.Forms
Imports System.Drawing

Imports System
Imports System.Data.Sql
Imports System.Data.SqlClient


Public Class frmInventarioServicos

    ''' <summary>
    ''' A positive count shows the report; zero or a negative count hides it and fills the form with
    ''' an apology addressed by APELIDO_HONORIFICO.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)

        Dim USUARIO66 As String = USER_NAME
        Dim QUALIDADE_TOTAL As String


        legendaInformacao.Dock = DockStyle.Fill
        QUALIDADE_TOTAL = "---"

        If TotalRegistos50 > 0 Then
            'Mostrar os artigos
            ReportViewer1.Visible = True

            legendaInformacao.Visible = False
            legendaInformacao.Text = QUALIDADE_TOTAL


        Else

            'Não Mostrar os artigos
            ReportViewer1.Visible = False

            legendaInformacao.Visible = True
            QUALIDADE_TOTAL = "Lamentamos, " & APELIDO_HONORIFICO &
                                vbNewLine & vbNewLine & vbNewLine &
                                vbNewLine & vbNewLine & vbNewLine &
            "Não foram encontrados registos desta categoria ou Cidade."

            legendaInformacao.Text = QUALIDADE_TOTAL


        End If


    End Sub

    ''' <summary>
    ''' Modelo50 only picks the report file and data set name; the rows come from the same list
    ''' whichever model is chosen.
    ''' </summary>
    Public Sub CARREGAR_RELATORIO(ByVal Modelo50 As Integer)

        Dim _reportSource As New Generic.List(Of ServicosInventarioRELATORIO1)

        _reportSource = ServicosInventarioRELATORIO1.LISTAR_PRODUTOS()

        VISIBILIDADE_INTELIGENTE(_reportSource.Count)

        ' Cleared first so each reload leaves a single data source bound rather than one more per
        ' call.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True

        ' Model 1 gives "PelvoBex.RelatorioServicosListaM01.rdlc" and data set
        ' "DataSetInventarioServicosM1"; both names must match an embedded report and its data
        ' set.
        ReportViewer1.LocalReport.ReportEmbeddedResource =
        "PelvoBex.RelatorioServicosListaM0" & Modelo50 & ".rdlc"

        Dim _dsList As Microsoft.Reporting.WinForms.ReportDataSource =
            New Microsoft.Reporting.WinForms.ReportDataSource(
            "DataSetInventarioServicosM" & Modelo50, _reportSource)

        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(_dsList)

        _dsList.Value = _reportSource
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()


    End Sub

    Private Sub frmInventarioServicos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        'CARREGAR DADOS
        If rodapeModelo.Text = "1" Then
            ' Setting Checked raises that radio's CheckedChanged, which already loads the report
            ' when the state actually changes, so the call below loads it a second time.
            radioModelo1.Checked = True
        Else
            radioModelo2.Checked = True
        End If

        ' The footer holding the model number is visible only while this test flag is set.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim Modelo50 As Integer = CInt(rodapeModelo.Text)
        CARREGAR_RELATORIO(Modelo50)

    End Sub

#Region "BOTÕES MODELOS DO RELATÓRIO"


    ''' <summary>
    ''' Also raised on uncheck, so one switch runs both handlers; any exception is shown to the
    ''' user once the form has a window (the designer's Checked = True raises it before).
    ''' </summary>
    Private Sub radioModelo1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radioModelo1.CheckedChanged

        Try

            ' Written before loading so that the preview button and any later read of the footer
            ' use this model.
            rodapeModelo.Text = "1"

            Dim Modelo50 As Integer = CInt(rodapeModelo.Text)
            CARREGAR_RELATORIO(Modelo50)

        Catch ex As Exception
            If Me.IsHandleCreated Then MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub radioModelo2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radioModelo2.CheckedChanged

        Try

            rodapeModelo.Text = "2"

            Dim Modelo50 As Integer = CInt(rodapeModelo.Text)
            CARREGAR_RELATORIO(Modelo50)

        Catch ex As Exception
            If Me.IsHandleCreated Then MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


#End Region

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click

        Me.Close()

    End Sub

    Private Sub botaoVisualizar_Click(sender As System.Object, e As System.EventArgs) Handles botaoVisualizar.Click

        Dim Modelo50 As Integer = CInt(rodapeModelo.Text)
        CARREGAR_RELATORIO(Modelo50)

    End Sub

    Private Sub botaoImprimir_Click(sender As System.Object, e As System.EventArgs) Handles botaoImprimir.Click

        ' Opens the print dialog for the report as last rendered by CARREGAR_RELATORIO.
        ReportViewer1.PrintDialog()

    End Sub
End Class
