' Shows a ReportViewer report of one user's service sales over a date range, filled from the list
' that RelatoriosPsMecanicosModDetalhado01 returns. Form load, the refresh button, the colour
' checkbox and both date pickers all reload through CARREGAR_PADRAO. It reads the dates, username,
' days and colour option from footer controls and passes them to Carrega_Relatorio_Detalhado. That
' method fetches the records, switches between the report and a no-records message, and rebinds
' the embedded RDLC report.
Imports Microsoft.Reporting.WinForms
Public Class FrtVendaServicosProforma32
    ''' <summary>
    ''' With a positive count the viewer shows and the label hides; with zero the viewer hides and
    ''' the full-size label shows an apology using the user's honorific, with six line breaks before
    ''' the sentence.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        Dim EU As String = EU2.USER_NAME
        legendaInformacao.Dock = DockStyle.Fill
        Dim mensagem As String = "---"
        If TotalRegistos50 > 0 Then
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = mensagem
        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            Dim Medida = "Lamentamos, " + EU2.APELIDO_HONORIFICO
            Dim Frase = "Não foram encontrados registos neste período."
            mensagem = Medida & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & Frase
            legendaInformacao.Text = mensagem
        End If
    End Sub
    Public Sub Carrega_Relatorio_Detalhado(ByVal Data_Inicio50 As DateTime, ByVal Data_Final50 As DateTime, ByVal Username50 As String, ByVal Dias80 As Integer, ByVal Colorido50 As Boolean)
        Dim report1 As ReportDataSource
        ' The footer text must convert with CBool, such as "True" or "False"; a failure propagates
        ' to the caller's inner Catch and appears as a message box.
        Dim EhProdorma = CBool(rodapeEhProforma.Text)
        Dim RH As New RelatoriosPsMecanicosModDetalhado01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EhProdorma)
        Dim RH1 As New List(Of RelatoriosPsMecanicosModDetalhado01)
        RH1 = RH.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(Data_Inicio50, Data_Final50, Username50, EhProdorma, CStr(Dias80), Colorido50)
        VISIBILIDADE_INTELIGENTE(RH1.Count)
        ' Clearing first means one data source stays bound after repeated reloads. Its name must
        ' match the dataset name inside the RDLC.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True 'Carrega imagens externas
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioVendaServicosPROF01.rdlc"
        report1 = New ReportDataSource("DsRelatoriVendaServicosPROF01", RH1)
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(report1)
        report1.Value = RH1 'CARREGAR REGISTOS 
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub FrtVendaServicosProforma32_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer holding the filter values is visible only when the test flag is set.
        RODAPE.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        CARREGAR_PADRAO()
    End Sub
    Private Sub CARREGAR_PADRAO()
        Dim Username As String = rodapeUsuarioMesmo.Text
        Dim Colorido As Boolean = selecorMundoColorido.Checked
        Dim Dias_Prazos As Integer = 0
        ' Non-numeric text leaves the days value at 0.
        If IsNumeric(rodapeDiasVencimento.Text) Then
            Dias_Prazos = CInt(rodapeDiasVencimento.Text)
        End If
        ' If either date label fails CDate, the outer Catch silently skips the reload. Only errors
        ' raised while loading reach the user.
        Try
            Dim Data_Inicio As DateTime = CDate(rodapeInicio.Text)
            Dim Data_Fim As DateTime = CDate(rodapeFim.Text)

            Try
                Carrega_Relatorio_Detalhado(Data_Inicio, Data_Fim, Username, Dias_Prazos, Colorido)
            Catch exCarga As Exception
                MessageBox.Show(exCarga.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CARREGAR_PADRAO()
    End Sub

    Private Sub selecorMundoColorido_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selecorMundoColorido.CheckedChanged
        CARREGAR_PADRAO()
    End Sub

    Private Sub textoDataInicio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDataInicio.ValueChanged
        ' The label is updated before reloading because CARREGAR_PADRAO reads the dates from the
        ' footer labels, not from the pickers.
        rodapeInicio.Text = CStr(textoDataInicio.Value)
        CARREGAR_PADRAO()
    End Sub

    Private Sub textodataFim_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textodataFim.ValueChanged
        rodapeFim.Text = CStr(textodataFim.Value)
        CARREGAR_PADRAO()
    End Sub

    Private Sub Panel2_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub botaoCancelar_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub
End Class
