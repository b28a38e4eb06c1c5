' Loads one report when the form opens: filter values are read from the footer controls, a list of
' ImprimirBemENTRADAS records is fetched through LISTAR_PRODUTOS, and the record count decides
' whether the report viewer or a message label is shown. The list is then bound to an embedded
' RDLC report picked by the model text.
Imports Microsoft.Reporting.WinForms

Public Class FrtHistoricoEntrada

    ''' <summary>
    ''' Switches between the viewer and a label that fills the form: any positive count shows the
    ''' viewer, while zero or a negative count shows the label with a message.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(TotalRegistos50 As Integer)
        Dim ÓPERADOR_DO_COMPUTADOR As String = USER_NAME
        legendaInformacao.Dock = DockStyle.Fill
        Dim DetalheResultado As String = "---"
        If TotalRegistos50 > 0 Then
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            ' Resetting the hidden label to "---" stops an earlier no-records message from being
            ' left in it.
            legendaInformacao.Text = DetalheResultado
        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            Dim BaseMensagem As String = "Lamentamos, " & APELIDO_HONORIFICO
            Dim LinhaMensagem As String = "Não foram encontrados registos neste período."

            ' Six line breaks separate the greeting from the no-records line, e.g. "Lamentamos, "
            ' plus the title, a blank gap, then the message.
            DetalheResultado = BaseMensagem & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & LinhaMensagem
            legendaInformacao.Text = DetalheResultado
        End If

    End Sub
    Private Sub Carrega_Relatorio_Detalhado()

        Dim MODELO_ As String

        Dim melhorInfo As Boolean
        melhorInfo = selectorColoridade.Checked
        MODELO_ = rodapeModelo.Text
        Dim CONTRA_PARTIDA_ As String = ""
        Dim CODIGO_VENDEDOR_ As String = ""
        'CLASSE DE DADOS
        Dim LISTA_DE_PRODUTOS_ As New ImprimirBemENTRADAS
        Dim TodosProdutos As New List(Of ImprimirBemENTRADAS)

        Dim soExcluidos As String = rodapeSoExcluidos.Text

        ' Both code filters are always passed empty, so only the model, the checkbox and the
        ' exclusion text narrow the list.
        TodosProdutos = LISTA_DE_PRODUTOS_.LISTAR_PRODUTOS(CONTRA_PARTIDA_, CODIGO_VENDEDOR_, MODELO_, melhorInfo, soExcluidos)


        ' The report is still bound afterwards, even when the list is empty and the viewer is
        ' hidden.
        VISIBILIDADE_INTELIGENTE(TodosProdutos.Count)

        ' The model text picks both the embedded report and its dataset name, so the .rdlc must
        ' declare a dataset with this exact name. For example, model "1" loads
        ' "PelvoBex.MapaEntradasBem1.rdlc" with dataset "DsEntradasBem1".
        Dim NOME_RELATORIO As String = "MapaEntradasBem" & MODELO_ & ".rdlc"
        Dim DataSetRelatorio As String = "DsEntradasBem" & MODELO_
        ' FIM exclusivo/reports ===================================================================================================

        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & NOME_RELATORIO
        Dim rptDS As ReportDataSource = New ReportDataSource(DataSetRelatorio, TodosProdutos)
        ' REPORT SET UP ===================================================================================================
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(rptDS)
        rptDS.Value = TodosProdutos
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()


    End Sub


    ''' <summary>
    ''' Runs the report once, using whatever values the footer controls hold when the form loads.
    ''' </summary>
    Private Sub FrtHistoricoEntrada_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste 'false para PRODUCAO.. TRUE para DESENVOLVIMENTO


        Carrega_Relatorio_Detalhado()

    End Sub

End Class
