Public Class Frm11ServicosVendidosVertical
    ''' <summary>
    ''' Builds and shows the report only when the footer model code is neither blank nor "VAZIO" (in
    ''' any letter case); otherwise the report and the form title stay as they were. The handlers
    ''' below all go through this method, so each date, selector or reload change rebuilds the whole
    ''' report.
    ''' </summary>
    Private Sub Carrega_Relatorio_Detalhado()
        Dim Modelo50 As String = rodapeModelo.Text
        If (UCase(Modelo50) <> "VAZIO") And (Modelo50 <> "") Then
            Dim chose As Boolean = selectorColoridade.Checked
            Dim Ocultar As Boolean = selectorOcultarNaoVendidos.Checked
            Dim NomeRel As String = ""
            Dim EstiloRel As String = ""
            Dim Date1, Date2 As Date
            Date1 = textoDataInicio.Value
            Date2 = textoDataFim.Value
            Dim LojaUserName As String = rodapeusername.Text


            Dim Ds10 As New ServicosVendidosRELATORIO
            Dim Lst10 As New List(Of ServicosVendidosRELATORIO)

            ' The empty list created above is replaced by this result. The date range, the footer
            ' user name and both selector flags go to the query, and the report shows exactly the
            ' rows returned.
            Lst10 = Ds10.LISTAR_PRODUTOS1(Date1, Date2, LojaUserName, chose, Ocultar)

            '-----------------------------------------------------------

            Dim NomeDoRelatorio As String = ("MapaDeServicosVendidos" + Modelo50 + ".rdlc")
            ' The report resource and the data set name both come from the model code. For "M01"
            ' this gives "PelvoBex.MapaDeServicosVendidosM01.rdlc" and "DsServicosVendidosListaM01",
            ' so each layout needs a data set named to match.
            Dim NomeDaFonte As String = ("DsServicosVendidosLista" + Modelo50)

            Dim DataSource As Microsoft.Reporting.WinForms.ReportDataSource
            ' Clearing first keeps a rebuild from adding a second data source beside the one from
            ' the previous load.
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ' A model code with no matching embedded layout produces a resource name that the
            ' viewer cannot find.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." + NomeDoRelatorio
            DataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDaFonte, Lst10)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(DataSource)
            DataSource.Value = Lst10
            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
            '----------------------------------------------------------------------------------------------------------
            CARREGAR_DEFINIÇOES(Modelo50)
        End If
    End Sub
    ''' <summary>
    ''' Maps M01 to M05 (in any letter case) to a caption that includes the user's full name. Any
    ''' other code shows "Modelo não identificado!" and keeps the generic default title.
    ''' </summary>
    Private Sub CARREGAR_DEFINIÇOES(ByVal Modelo50 As String)
        Dim NomeUsuario As String = EU2.NOME_COMPLETO
        Dim SwModelo As String = UCase(Modelo50)
        Dim Titulo As String = "Ango Gestão/Listagem de Produtos vendidos"
        'MODELO "M01"
        If SwModelo = "M01" Then
            Titulo = "ANGOGESTÃO/Listagem de Produtos Vendidos [Utilizador: " + NomeUsuario + "]"
            'MODELO "M02"
        ElseIf SwModelo = "M02" Then
            Titulo = "ANGOGESTÃO/Controlo de Receitas dos Produtos [Utilizador: " + NomeUsuario + "]"
            'MODELO "M03"
        ElseIf SwModelo = "M03" Then
            Titulo = "ANGOGESTÃO/Cálculo de Lucro por Produto [Utilizador: " + NomeUsuario + "]"
            'MODELO "M04"
        ElseIf SwModelo = "M04" Then
            Titulo = "ANGOGESTÃO/Cálculo de Lucro por Produto Detalhado [Utilizador: " + NomeUsuario + "]"
            'MODELO "M05"
        ElseIf SwModelo = "M05" Then
            Titulo = "ANGOGESTÃO/Listagem de Produtos Vendidos + Stock [Utilizador: " + NomeUsuario + "]"
        Else
            MessageBox.Show("Modelo não identificado!")
        End If
        ' The caption is assigned on every path, so an unknown code still replaces the caption
        ' with the default text.
        Me.Text = Titulo
    End Sub

    Private Sub Frm11ServicosVendidosVertical_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The date returned here becomes the earliest date either picker accepts, and today
        ' becomes the latest.
        Dim DataInstaladaNoCliente As Date = Torvalor.LicencaControladorACC.BUSCAR_DATA_DE_INSTALACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        textoDataInicio.MinDate = DataInstaladaNoCliente
        textoDataFim.MinDate = DataInstaladaNoCliente

        textoDataInicio.MaxDate = Now.Date
        textoDataFim.MaxDate = Now.Date

        ' Assigning Value can raise the ValueChanged handlers below, which also reload the report.
        textoDataInicio.Value = Now.Date
        textoDataFim.Value = Now.Date
        ' The footer holds the model code and user name that the loader reads. It is shown only
        ' while this test flag is set.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' This explicit load shows the report even if setting the dates raised no change event.
        Carrega_Relatorio_Detalhado()
    End Sub

    Private Sub selectorColoridade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorColoridade.CheckedChanged
        ' The selector is disabled during the rebuild so it cannot be toggled again mid-load. It
        ' is re-enabled afterwards.
        selectorColoridade.Enabled = False
        Carrega_Relatorio_Detalhado()
        selectorColoridade.Enabled = True
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' This prints whatever the viewer is currently showing, from the last successful load.
        ReportViewer1.PrintDialog()
    End Sub


    Private Sub selectorOcultarNaoVendidos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorOcultarNaoVendidos.CheckedChanged
        selectorOcultarNaoVendidos.Enabled = False
        Carrega_Relatorio_Detalhado()
        selectorOcultarNaoVendidos.Enabled = True
    End Sub

    ''' <summary>
    ''' Changing the start date and then the end date causes two separate rebuilds.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDataInicio.ValueChanged
        Carrega_Relatorio_Detalhado()
    End Sub

    Private Sub textoDataFim_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDataFim.ValueChanged
        Carrega_Relatorio_Detalhado()
    End Sub

    Private Sub botaoRecarregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoRecarregar.Click
        ' Lets the user reload by hand, for example after editing the footer fields, which raise
        ' no reload of their own.
        Carrega_Relatorio_Detalhado()
    End Sub
End Class
