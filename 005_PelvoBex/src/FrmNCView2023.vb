''' <summary>
''' Displays a credit note in a ReportViewer and lets the user print it. On load,
''' CARREGAR_PREFERENCIAS hides the Word and Excel export options and may overwrite
''' rodapeModelo.Text. CARREGAR_FACUTA_MESMO then reads that model text with the footer code, via
''' and copy-number fields. From these it picks one of two families of report classes, fetches four
''' lists and binds them to the embedded RDLC named after the model. The footer fields are the only
''' input, so they must hold valid text before the form loads.
''' </summary>
Public Class FrmNCView2023
    ''' <summary>
    ''' Used only by the branch for models whose last two characters are 05 or lower; it is created
    ''' once per form with the shared connection string.
    ''' </summary>
    Dim zz As New NotaCreditoRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Used by the branch for models whose last two characters exceed 5.
    ''' </summary>
    Dim zzu As New NotaCreditoUniversalRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub CARREGAR_FACUTA_MESMO()
        Dim ano As String = rodapeModelo.Text
        ' The last two characters choose the branch: "07" gives 7 and takes the universal classes,
        ' while "05" gives 5 and takes the older ones. CInt throws on empty or non-numeric text.
        Dim ano_ve As Integer = CInt(Microsoft.VisualBasic.Right(ano, 2))

        'caso so tenha numero acima de 5
        If (ano_ve > 5) Then
            Dim codigo As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas
            Dim rodapeFACTURA_Codigo As String = rodapeCodigoFactura.Text
            ' Only the first character of the via text counts: "2ª via" becomes 2, stored as the
            ' string "2". A non-digit first character makes CInt throw.
            Dim rodapeFACTURA_Via As String = CInt(Microsoft.VisualBasic.Left(rodapeVia.Text, 1))
            Dim rodapeFACTURA_Numero_COPIA As Integer = CInt(rodapeNumeroCopia.Text)
            Dim modelo_de_velho As Boolean = True
            Dim incluiResumoIva As Boolean = True
            Dim CabeçalhoDados As Boolean = True

            Dim ListaDadosDocumentos As New List(Of NotaCreditoUniversalRELATORIO)
            Dim ListaQuadroIva As New List(Of NotaCreditoUniversalQuadroIvaRELATORIO)
            Dim ListaMotIse As New List(Of NotaCreditoUniversalMotIseRELATORIO)
            Dim ListaFormPagamento As New List(Of NotaCreditoUniversalFormaPgmtoRELATORIO)

            Dim modelo_acresentado As String = ano
            Dim modelo_de_velho_separado As String = ano
            Dim e_06 As Boolean = False
            If ano.Contains("06") Then
                modelo_de_velho_separado = (ano.Replace("06", "01"))
                e_06 = True
            End If

            ' Header rows come from the instance method with via, copy number, model and dollar
            ' flag. The other three lists are fetched by factura code alone through shared
            ' methods.
            ListaDadosDocumentos = zzu.LISTAR_TODAS_CONTRA_VENDA(rodapeFACTURA_Codigo, rodapeFACTURA_Via, CabeçalhoDados, ano, rodapeFACTURA_Numero_COPIA, e_06, codigo)
            ListaQuadroIva = NotaCreditoUniversalQuadroIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(rodapeFACTURA_Codigo)
            ListaMotIse = NotaCreditoUniversalMotIseRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(rodapeFACTURA_Codigo)
            ListaFormPagamento = NotaCreditoUniversalFormaPgmtoRELATORIO.LISTAR_TODOS_KILAPI_DADOS(rodapeFACTURA_Codigo)

            'CRIANDO UM COMPONENTE DE DADOS
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ' The RDLC must be embedded under this exact name, e.g. "PelvoBex.RGPagamentos07.rdlc"
            ' for model "07".
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RGPagamentos" & ano & ".rdlc"

            ' Each source is constructed with the document list, but its Value is replaced with
            ' the matching list below, before RefreshReport. The names are what tie each list to
            ' the report's datasets.
            Dim ro As New Microsoft.Reporting.WinForms.ReportDataSource("DsPagamentos" & modelo_de_velho_separado, ListaDadosDocumentos)
            Dim ros2 As New Microsoft.Reporting.WinForms.ReportDataSource("DsPagamentosQuadroIva" & modelo_de_velho_separado, ListaDadosDocumentos)
            Dim rosmot As New Microsoft.Reporting.WinForms.ReportDataSource("DsPagamentosMotIse" & modelo_de_velho_separado, ListaDadosDocumentos)
            Dim rosKi As New Microsoft.Reporting.WinForms.ReportDataSource("DsPagamentosFormPgmto" & modelo_de_velho_separado, ListaDadosDocumentos)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

            'ADICIONANDO AO RERPORT VIEVER LOCAL REPORT
            ReportViewer1.LocalReport.DataSources.Add(ro)
            ReportViewer1.LocalReport.DataSources.Add(ros2)
            ReportViewer1.LocalReport.DataSources.Add(rosmot)
            ReportViewer1.LocalReport.DataSources.Add(rosKi)

            'INSERINDO VALOR NO REPORTDATASOURCE
            ro.Value = ListaDadosDocumentos
            ' Each dataset gets its own rows here, and RefreshReport then renders with them.
            ros2.Value = ListaQuadroIva
            rosmot.Value = ListaMotIse
            rosKi.Value = ListaFormPagamento
            ReportViewer1.RefreshReport()
        Else

            ' Models ending 00 to 05 take this path: the older classes, no e_06 argument, and
            ' data-source names suffixed with the full model text.
            Dim codigo As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas
            Dim rodapeFACTURA_Codigo As String = rodapeCodigoFactura.Text
            Dim rodapeFACTURA_Via As String = CInt(Microsoft.VisualBasic.Left(rodapeVia.Text, 1))
            Dim rodapeFACTURA_Numero_COPIA As Integer = CInt(rodapeNumeroCopia.Text)
            Dim modelo_de_velho As Boolean = True
            Dim incluiResumoIva As Boolean = True
            Dim CabeçalhoDados As Boolean = True

            Dim ListaDadosDocumentos As New List(Of NotaCreditoRELATORIO)
            Dim ListaQuadroIva As New List(Of NotaCreditoQuadroIvaRELATORIO)

            Dim ListaMotIse As New List(Of NotaCreditoMotIseRELATORIO)
            Dim ListaFormPagamento As New List(Of NotaCreditoFormPgmtoRELATORIO)

            ListaDadosDocumentos = zz.LISTAR_TODAS_CONTRA_VENDA(rodapeFACTURA_Codigo, rodapeFACTURA_Via, CabeçalhoDados, ano, rodapeFACTURA_Numero_COPIA, codigo)
            ListaQuadroIva = NotaCreditoQuadroIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(rodapeFACTURA_Codigo)
            ListaMotIse = NotaCreditoMotIseRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(rodapeFACTURA_Codigo)
            ListaFormPagamento = NotaCreditoFormPgmtoRELATORIO.LISTAR_TODOS_KILAPI_DADOS(rodapeFACTURA_Codigo)

            'CRIANDO UM COMPONENTE DE DADOS
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RGPagamentos" & ano & ".rdlc"

            ' Here the suffix is the model itself, so model "05" looks for "DsPagamentos05".
            Dim ro As New Microsoft.Reporting.WinForms.ReportDataSource("DsPagamentos" & ano, ListaDadosDocumentos)
            Dim ros2 As New Microsoft.Reporting.WinForms.ReportDataSource("DsPagamentosQuadroIva" & ano, ListaDadosDocumentos)
            Dim rosmot As New Microsoft.Reporting.WinForms.ReportDataSource("DsPagamentosMotIse" & ano, ListaDadosDocumentos)
            Dim rosKi As New Microsoft.Reporting.WinForms.ReportDataSource("DsPagamentosFormPgmto" & ano, ListaDadosDocumentos)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)


            'ADICIONANDO AO RERPORT VIEVER LOCAL REPORT
            ReportViewer1.LocalReport.DataSources.Add(ro)
            ReportViewer1.LocalReport.DataSources.Add(ros2)
            ReportViewer1.LocalReport.DataSources.Add(rosmot)
            ReportViewer1.LocalReport.DataSources.Add(rosKi)

            'INSERINDO VALOR NO REPORTDATASOURCE
            ro.Value = ListaDadosDocumentos
            ros2.Value = ListaQuadroIva
            rosmot.Value = ListaMotIse
            rosKi.Value = ListaFormPagamento
            ReportViewer1.RefreshReport()
        End If

    End Sub
    Private Sub CARREGAR_PREFERENCIAS()
        ' Export formats are matched by exact, case-sensitive name. They are hidden by setting the
        ' non-public m_isVisible field through reflection.
        For Each config As Microsoft.Reporting.WinForms.RenderingExtension In ReportViewer1.LocalReport.ListRenderingExtensions
            If config.Name.Trim() = "WORD" Or config.Name.Trim() = "Excel" Then
                Dim fi = GetType(Microsoft.Reporting.WinForms.RenderingExtension).GetField("m_isVisible", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
                fi.SetValue(config, False)
            End If
        Next

        ' A code of "0" leaves the model text as already set. Any other code takes the model from
        ' NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_NC.
        If rodapeCodigoFactura.Text <> "0" Then
            rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_NC
        Else

        End If

    End Sub
    Private Sub FrmNCView2023_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Preferences must run first, because the report load reads the model text they may
        ' replace.
        CARREGAR_PREFERENCIAS()
        CARREGAR_FACUTA_MESMO()


    End Sub

    ''' <summary>
    ''' The form closes after the print dialog whether the user printed or cancelled.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ReportViewer1.PrintDialog()
        Me.Close()
    End Sub
End Class
