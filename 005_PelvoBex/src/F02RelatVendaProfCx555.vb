' Windows Forms window that shows an embedded RDLC report for the period, username, due-days value
' and check-box flag held in its footer controls. The date pickers and the check box copy or read
' their values and call CARREGAR_O_RELATORIO, which validates the footer text and passes it to
' Carrega_Relatorio_Detalhado. That method fetches the rows, switches between the viewer and a
' message label, and rebinds the report. On load, both footer dates are set to today before the
' first report is built.
Imports Microsoft.Reporting.WinForms
Public Class F02RelatVendaProfCx555
    ''' <summary>
    ''' Shows the viewer only when the fetch returned at least one row; otherwise the label fills
    ''' the form in its place and carries the no-data message.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        Me.legendaInformacao.Dock = DockStyle.Fill
        Dim legenda As String = "---"
        If TotalRegistos50 > 0 Then
            Me.ReportViewer1.Visible = True
            Me.legendaInformacao.Visible = False
            Me.legendaInformacao.Text = legenda
        Else
            Me.ReportViewer1.Visible = False
            Me.legendaInformacao.Visible = True
            Dim Linha1 As String = "Não existem dados para apresentar!"
            Dim Linha2 As String = "Não foram encontrados registos neste período."
            ' Four line breaks put three blank lines between the two message lines.
            legenda = Linha1 & ControlChars.NewLine & ControlChars.NewLine & ControlChars.NewLine & ControlChars.NewLine & Linha2
            Me.legendaInformacao.Text = legenda
        End If
    End Sub
    Public Sub Carrega_Relatorio_Detalhado(ByVal Data_Inicio50 As Date, ByVal Data_Final50 As Date, ByVal Username50 As String, ByVal DiasVencimento50 As Integer, ByVal MondoColorido50 As Boolean)
        Dim SCR As New VendaProfRelatorioMODELO01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Detalhes_do_registo As New List(Of VendaProfRelatorioMODELO01)
        ' Replaces the empty list built on the previous line with the fetched rows.
        Detalhes_do_registo = SCR.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(Data_Inicio50, Data_Final50, Username50, DiasVencimento50, MondoColorido50)
        ' Clearing first keeps each reload from stacking another data source on the report.
        ReportViewer1.LocalReport.DataSources.Clear()
        VISIBILIDADE_INTELIGENTE(Detalhes_do_registo.Count)
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioVendasProfM01.rdlc"
        ' This name has to match the dataset name defined inside the embedded RDLC, or the report
        ' gets no rows.
        Dim ClasseDataSourceMODELO1 As New ReportDataSource("DsRelatorioVendasProfM01", Detalhes_do_registo)
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.LocalReport.DataSources.Add(ClasseDataSourceMODELO1)
        ClasseDataSourceMODELO1.Value = Detalhes_do_registo
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()
    End Sub
    Private Sub CARREGAR_O_RELATORIO()
        Dim DataInicio2 As String
        Dim DataFim2 As String
        Dim DiasVencimento As Integer = 0
        ' Text that is not numeric leaves the due-days value at 0.
        If IsNumeric(Me.rodapeDiasVencimento.Text) Then
            DiasVencimento = CInt(Me.rodapeDiasVencimento.Text)
        End If
        Dim MondoColorido As Boolean = CBool(Me.selecorMundoColorido.Checked)
        Dim Username As String = Me.rodapeUsuarioMesmo.Text
        DataInicio2 = Me.rodapeInicio.Text
        DataFim2 = Me.rodapeFim.Text
        ' Both texts must parse as dates, or nothing reloads and the previous output stays on
        ' screen; the strings are converted implicitly to the Date parameters.
        If IsDate(DataInicio2) And IsDate(DataFim2) Then
            Carrega_Relatorio_Detalhado(DataInicio2, DataFim2, Username, DiasVencimento, MondoColorido)
        End If
    End Sub
    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        Me.ReportViewer1.Dock = DockStyle.Fill
        Me.rodapeInicio.Text = Now.Date
        Me.rodapeFim.Text = Now.Date
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub F02RelatVendaProfCx555_Load(sender As Object, e As EventArgs) Handles Me.Load
        INICIALIZAR_E_PREPARAR_AS_DATAS()
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoVisualizar_Click(sender As Object, e As EventArgs) Handles botaoVisualizar.Click
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Close()
    End Sub

    Private Sub botaoImprimir_Click(sender As Object, e As EventArgs) Handles botaoImprimir.Click
        Me.ReportViewer1.PrintDialog()
    End Sub

    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        Me.rodapeInicio.Text = Me.textoDataInicio.Text
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub textodataFim_ValueChanged(sender As Object, e As EventArgs) Handles textodataFim.ValueChanged
        Me.rodapeFim.Text = Me.textodataFim.Text
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub selecorMundoColorido_CheckedChanged(sender As Object, e As EventArgs) Handles selecorMundoColorido.CheckedChanged
        Try
            ' Any exception from this reload is caught and discarded.
            CARREGAR_O_RELATORIO()
        Catch ex As Exception

        End Try
    End Sub
End Class
