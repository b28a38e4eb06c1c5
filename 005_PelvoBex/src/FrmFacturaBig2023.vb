''' <summary>
''' Shows one invoice, either sales or services, in a ReportViewer, picking an embedded RDLC layout
''' from a model code kept in the hidden footer controls. On load, the model code is filled from the
''' invoice settings according to the activity and document type. CARREGAR_FACUTA_MESMO then
''' dispatches to the sales or services loader. Each loader fetches four lists (lines, VAT table,
''' exemption reasons, payment forms), binds them to named data sources, refreshes the report and
''' sets the window title. The footer controls (rodape*) are the shared state; Load reads them, and
''' the reload and comment-edit actions read them again, so callers fill them before the form opens.
''' After loading, the Word and Excel export options are hidden.
''' </summary>
Public Class FrmFacturaBig2023

    ''' <summary>
    ''' Builds the sales report. The last two digits of the model code choose the path: above 5 uses
    ''' the universal report classes, 5 or below uses the sales-specific ones. Both paths end by
    ''' binding four data sources whose names must match the dataset names inside the chosen RDLC.
    ''' </summary>
    Private Sub CARREGAR_FACUTA_DE_VENDAS()

        '18/02/2022 : ESTA ROTINA NÃO NOS TRAZ AS ALTERAÇÕES  , A MÃE DELA É QUE TRAZ 
        Dim CodigoModeloDoRodape As String = rodapeModelo.Text
        ' Strings.Right keeps the last two characters and the assignment converts them to Integer,
        ' e.g. "PT006" gives "06" = 6 and "FR001" gives "01" = 1. Text whose last two characters
        ' are not digits makes this conversion throw before any report is loaded.
        Dim CodigoModeloDoRodapeNumero As Integer = Strings.Right(CodigoModeloDoRodape, 2)

        ' Models ending above 05, such as 006, 007 and 008, go through the universal classes keyed
        ' by activity; lower endings go through the sales-specific classes.
        If CodigoModeloDoRodapeNumero > 5 Then
            'VAMOS USAR O MODELO ANTIGO 

            Dim EhProforma As Boolean = rodapeEhProforma.Text
            ' The currency comes from the navigation state, not from the footer.
            Dim CodigoMoeda As String = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
            Dim Actividade As String = UCase(rodapeActividade.Text)
            ' This path always asks for the first ordinal; the other path reads it from
            ' RodapeNumeroDaDuplicidade.
            Dim Ordem As Integer = 1
            Dim Codigo As String = rodapeCodigoFactura.Text
            ' Only the first character of the via text is passed on.
            Dim Via As String = Strings.Left(rodapeVia.Text, 1)

            ' The dollar display flag comes from the invoice settings, while quantity and
            ' financial discount percentage are always shown.
            Dim SIGE_MostrarValorEmDolar As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas
            Dim Mostrar_Quantidade As Boolean = True
            Dim Mostrar_PercentagemDescontoFinanceiro As Boolean = True

            Dim ListaDosProdutos As New List(Of FacturaUniversalRELATORIO)
            Dim ListaDosProdutos_IVA As New List(Of FacturaUniversalQuadoIvaRELATORIO)

            Dim ListaDosProdutos_MotIse As New List(Of FacturaUniversalMotIseRELATORIO)
            Dim ListaDosProdutos_FormPGTO As New List(Of FacturaUniversalFormPgmtoRELATORIO)

            Dim NomeDoreport As String
            Dim NomeDoreport_ReportDataSource As String
            Dim NomeDoreport_ReportDataSource_IVA As String
            Dim NomeDoreport_ReportDataSource_MotIse As String
            Dim NomeDoreport_ReportDataSource_FormPGTO As String

            ' The layout keeps the full model code, but the data source names may use a shortened
            ' one. For "PT006" the layout is RGVendasPT006, while the datasets are named
            ' DsVendasPT01, DsVendasQuadroIvaPT01 and so on. ModeloConvertido is passed to the
            ' line query to record that this mapping happened.
            Dim CodigoModeloDasFontes As String = CodigoModeloDoRodape
            Dim CodigoModeloDoRelatorio As String = CodigoModeloDoRodape
            Dim ModeloConvertido As Boolean = False
            ' Each check runs on the unchanged footer code, so only the substring that actually
            ' appears is replaced. A code without 006, 007 or 008 keeps source names equal to its
            ' report suffix.
            If CodigoModeloDoRodape.Contains("006") Then
                CodigoModeloDasFontes = CodigoModeloDoRodape.Replace("006", "01")
                ModeloConvertido = True
            End If
            If CodigoModeloDoRodape.Contains("007") Then
                CodigoModeloDasFontes = CodigoModeloDoRodape.Replace("007", "01")
                ModeloConvertido = True
            End If
            If CodigoModeloDoRodape.Contains("008") Then
                CodigoModeloDasFontes = CodigoModeloDoRodape.Replace("008", "01")
                ModeloConvertido = True
            End If

            ' The line list receives the footer model code and the conversion flag; the other
            ' three lists are keyed only by activity and invoice code.
            ListaDosProdutos = FacturaUniversalRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade, Codigo, Via, Ordem, Mostrar_Quantidade, SIGE_MostrarValorEmDolar, Mostrar_PercentagemDescontoFinanceiro, CodigoModeloDoRodape, CodigoMoeda, ModeloConvertido, False)
            ListaDosProdutos_IVA = FacturaUniversalQuadoIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade, Codigo)
            ListaDosProdutos_MotIse = FacturaUniversalMotIseRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade, Codigo)
            ListaDosProdutos_FormPGTO = FacturaUniversalFormPgmtoRELATORIO.LISTAR_TODOS_KILAPI_DADOS(Actividade, Codigo)

            ' These prefixes are joined with a model code to name the RDLC resource and each of
            ' its datasets.
            NomeDoreport = "RGVendas"
            NomeDoreport_ReportDataSource = "DsVendas"
            NomeDoreport_ReportDataSource_IVA = "DsVendasQuadroIva"
            NomeDoreport_ReportDataSource_MotIse = "DsVendasMotIse"
            NomeDoreport_ReportDataSource_FormPGTO = "DsVendasFormPamto"

            ' Uses the full model code, e.g. RGVendasPT006, which becomes the embedded resource
            ' name below.
            Dim RelatorioNome As String = NomeDoreport & CodigoModeloDoRelatorio

            ' The same viewer is reloaded by the reload button and after editing the comment, so
            ' sources from a previous load are removed before new ones are added under possibly
            ' different names.
            ReportViewer1.LocalReport.DataSources.Clear()
            ' External images are enabled so the layout can show images it references from outside
            ' the report.
            ReportViewer1.LocalReport.EnableExternalImages = True
            'conecta com o report
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & RelatorioNome & ".rdlc"

            ' Every source is created with the line list as its first value; each one gets its own
            ' list only after being added to the viewer, below.
            Dim ReportDataSource_2_03_03_2023 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoreport_ReportDataSource & CodigoModeloDasFontes, ListaDosProdutos)

            Dim ReportDataSource_IVA As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoreport_ReportDataSource_IVA & CodigoModeloDasFontes, ListaDosProdutos)
            Dim ReportDataSource_MotIse As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoreport_ReportDataSource_MotIse & CodigoModeloDasFontes, ListaDosProdutos)
            Dim ReportDataSource_ReportDataSource As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoreport_ReportDataSource_FormPGTO & CodigoModeloDasFontes, ListaDosProdutos)

            ' Print layout shows the pages as they will come out of the print button's
            ' PrintDialog.
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

            Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource_2_03_03_2023)
            Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource_IVA)

            Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource_MotIse)
            Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource_ReportDataSource)

            ' Each Value is replaced before RefreshReport, so the IVA, exemption and payment
            ' datasets render from their own lists instead of the line list used at construction.
            ReportDataSource_2_03_03_2023.Value = ListaDosProdutos
            ReportDataSource_IVA.Value = ListaDosProdutos_IVA

            ReportDataSource_MotIse.Value = ListaDosProdutos_MotIse
            ReportDataSource_ReportDataSource.Value = ListaDosProdutos_FormPGTO

            ' Renders with the sources now set; the title is then updated from the same footer
            ' values.
            ReportViewer1.RefreshReport()
            DEFINIR_TITULO_DO_RELATORIO()

        Else

            ' Models ending 01 to 05 use the sales-specific classes, which take the invoice code
            ' without the activity.
            Dim CodigoMoeda As String = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
            ' The ordinal comes from the footer here and must be integer text, or the conversion
            ' throws.
            Dim Ordem As Integer = RodapeNumeroDaDuplicidade.Text
            Dim Codigo As String = rodapeCodigoFactura.Text
            ' Unlike the other paths, the full via text is passed rather than its first character.
            Dim Via As String = rodapeVia.Text

            Dim SIGE_MostrarValorEmDolar As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas
            Dim Mostrar_Quantidade As Boolean = True
            Dim Mostrar_PercentagemDescontoFinanceiro As Boolean = True

            Dim ListaDosProdutos As New List(Of FactVendaRELATORIO)
            Dim ListaDosProdutos_IVA As New List(Of FacVendaQuadroIvaRELATORIO)

            Dim ListaDosProdutos_MotIse As New List(Of FacVendaMotIseRELATORIO)
            Dim ListaDosProdutos_FormPGTO As New List(Of FacVendaFormPagmtoRELATORIO)

            ' Same argument order as the universal call, minus the activity and the conversion
            ' flag.
            ListaDosProdutos = FactVendaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo, Via, Ordem, Mostrar_Quantidade, SIGE_MostrarValorEmDolar, Mostrar_PercentagemDescontoFinanceiro, CodigoModeloDoRodape, CodigoMoeda, False)
            ListaDosProdutos_IVA = FacVendaQuadroIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo)
            ListaDosProdutos_MotIse = FacVendaMotIseRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo)
            ListaDosProdutos_FormPGTO = FacVendaFormPagmtoRELATORIO.LISTAR_TODOS_KILAPI_DADOS(Codigo)

            ' The model code names both the RDLC and the datasets; FR001 is mapped to FR01, giving
            ' RGVendasFR01 and DsVendasFR01.
            Dim CodidoDaLinguaEscolidoNestaFactura As String = CodigoModeloDoRodape
            If CodidoDaLinguaEscolidoNestaFactura = "FR001" Then
                CodidoDaLinguaEscolidoNestaFactura = "FR01"
            End If

            '* GENERALIZAÇÃO 12/03/2023
            Dim NomeDoreport As String = "RGVendas"

            Dim NomeDoreport_ReportDataSource As String = "DsVendas"

            Dim NomeDoreport_ReportDataSource_IVA As String = "DsVendasQuadroIva"
            Dim NomeDoreport_ReportDataSource_MotIse As String = "DsVendasMotIse"
            Dim NomeDoreport_ReportDataSource_FormPGTO As String = "DsVendasFormPamto"

            ' E.g. model "PT01" loads RGVendasPT01.rdlc from the assembly's resource namespace
            ' prefix.
            Dim RelatorioNome As String = NomeDoreport & CodidoDaLinguaEscolidoNestaFactura

            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True

            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & RelatorioNome & ".rdlc"

            ' Sources are named by prefix plus the same code as the report, e.g.
            ' DsVendasQuadroIvaPT01, and receive their real lists below.
            Dim _ReportDataSource As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoreport_ReportDataSource & CodidoDaLinguaEscolidoNestaFactura, ListaDosProdutos)

            Dim _ReportDataSource_IVA As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoreport_ReportDataSource_IVA & CodidoDaLinguaEscolidoNestaFactura, ListaDosProdutos)
            Dim _ReportDataSource_MotIse As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoreport_ReportDataSource_MotIse & CodidoDaLinguaEscolidoNestaFactura, ListaDosProdutos)
            Dim _ReportDataSource_FormPGTO As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoreport_ReportDataSource_FormPGTO & CodidoDaLinguaEscolidoNestaFactura, ListaDosProdutos)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            Me.ReportViewer1.LocalReport.DataSources.Add(_ReportDataSource)
            Me.ReportViewer1.LocalReport.DataSources.Add(_ReportDataSource_IVA)

            Me.ReportViewer1.LocalReport.DataSources.Add(_ReportDataSource_MotIse)
            Me.ReportViewer1.LocalReport.DataSources.Add(_ReportDataSource_FormPGTO)

            ' Each list is swapped in after the sources are attached, so RefreshReport renders
            ' every dataset from its own rows.
            _ReportDataSource.Value = ListaDosProdutos
            _ReportDataSource_IVA.Value = ListaDosProdutos_IVA
            _ReportDataSource_MotIse.Value = ListaDosProdutos_MotIse
            _ReportDataSource_FormPGTO.Value = ListaDosProdutos_FormPGTO
            ReportViewer1.RefreshReport()
            DEFINIR_TITULO_DO_RELATORIO()

        End If

    End Sub
    ''' <summary>
    ''' Builds the services report with the same split on the model code's last two digits. Above 5
    ''' it uses the same universal queries and RGVendas/DsVendas names as the sales loader. At 5 or
    ''' below it uses the services classes, the RGServicos layouts and the DsServicos dataset names.
    ''' </summary>
    Private Sub CARREGAR_FACTURA_DE_SERVICOS()

        '18/02/2022 : ESTA ROTINA NÃO NOS TRAZ AS ALTERAÇÕES  , A MÃE DELA É QUE TRAZ 
        Dim CodigoModeloDoRodape As String = rodapeModelo.Text
        ' As in the sales loader, "01" gives 1, and a non-digit ending throws here.
        Dim CodigoModeloDoRodapeNumero As Integer = Strings.Right(CodigoModeloDoRodape, 2)
        If CodigoModeloDoRodapeNumero > 5 Then
            'VAMOS USAR O MODELO ANTIGO 

            Dim EhProforma As Boolean = rodapeEhProforma.Text
            Dim CodigoMoeda As String = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
            Dim Actividade As String = UCase(rodapeActividade.Text)
            Dim Ordem As Integer = 1
            Dim Codigo As String = rodapeCodigoFactura.Text
            Dim Via As String = Strings.Left(rodapeVia.Text, 1)

            Dim SIGE_MostrarValorEmDolar As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas
            Dim Mostrar_Quantidade As Boolean = True
            Dim Mostrar_PercentagemDescontoFinanceiro As Boolean = True

            Dim ListaDosProdutos As New List(Of FacturaUniversalRELATORIO)
            Dim ListaDosProdutos_IVA As New List(Of FacturaUniversalQuadoIvaRELATORIO)

            Dim ListaDosProdutos_MotIse As New List(Of FacturaUniversalMotIseRELATORIO)
            Dim ListaDosProdutos_FormPGTO As New List(Of FacturaUniversalFormPgmtoRELATORIO)

            Dim NomeDoreport As String
            Dim NomeDoreport_ReportDataSource As String
            Dim NomeDoreport_ReportDataSource_IVA As String
            Dim NomeDoreport_ReportDataSource_MotIse As String
            Dim NomeDoreport_ReportDataSource_FormPGTO As String

            Dim CodigoModeloDasFontes As String = CodigoModeloDoRodape
            Dim CodigoModeloDoRelatorio As String = CodigoModeloDoRodape
            Dim ModeloConvertido As Boolean = False
            If CodigoModeloDoRodape.Contains("006") Then
                CodigoModeloDasFontes = CodigoModeloDoRodape.Replace("006", "01")
                ModeloConvertido = True
            End If
            If CodigoModeloDoRodape.Contains("007") Then
                CodigoModeloDasFontes = CodigoModeloDoRodape.Replace("007", "01")
                ModeloConvertido = True
            End If
            If CodigoModeloDoRodape.Contains("008") Then
                CodigoModeloDasFontes = CodigoModeloDoRodape.Replace("008", "01")
                ModeloConvertido = True
            End If

            ' Identical to the sales loader's universal path: the universal classes are keyed by
            ' activity, so services and sales share these queries.
            ListaDosProdutos = FacturaUniversalRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade, Codigo, Via, Ordem, Mostrar_Quantidade, SIGE_MostrarValorEmDolar, Mostrar_PercentagemDescontoFinanceiro, CodigoModeloDoRodape, CodigoMoeda, ModeloConvertido, False)
            ListaDosProdutos_IVA = FacturaUniversalQuadoIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade, Codigo)
            ListaDosProdutos_MotIse = FacturaUniversalMotIseRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade, Codigo)
            ListaDosProdutos_FormPGTO = FacturaUniversalFormPgmtoRELATORIO.LISTAR_TODOS_KILAPI_DADOS(Actividade, Codigo)

            NomeDoreport = "RGVendas"
            NomeDoreport_ReportDataSource = "DsVendas"
            NomeDoreport_ReportDataSource_IVA = "DsVendasQuadroIva"
            NomeDoreport_ReportDataSource_MotIse = "DsVendasMotIse"
            NomeDoreport_ReportDataSource_FormPGTO = "DsVendasFormPamto"

            ' The layout name is built from the RGVendas prefix here too, so services invoices
            ' with models above 05 print with the sales layouts.
            Dim RelatorioNome As String = NomeDoreport & CodigoModeloDoRelatorio

            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            'conecta com o report
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & RelatorioNome & ".rdlc"

            Dim ReportDataSource_2_03_03_2023 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoreport_ReportDataSource & CodigoModeloDasFontes, ListaDosProdutos)

            Dim ReportDataSource_IVA As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoreport_ReportDataSource_IVA & CodigoModeloDasFontes, ListaDosProdutos)
            Dim ReportDataSource_MotIse As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoreport_ReportDataSource_MotIse & CodigoModeloDasFontes, ListaDosProdutos)
            Dim ReportDataSource_ReportDataSource As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoreport_ReportDataSource_FormPGTO & CodigoModeloDasFontes, ListaDosProdutos)

            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

            Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource_2_03_03_2023)
            Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource_IVA)

            Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource_MotIse)
            Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource_ReportDataSource)

            ReportDataSource_2_03_03_2023.Value = ListaDosProdutos
            ReportDataSource_IVA.Value = ListaDosProdutos_IVA

            ReportDataSource_MotIse.Value = ListaDosProdutos_MotIse
            ReportDataSource_ReportDataSource.Value = ListaDosProdutos_FormPGTO

            ReportViewer1.RefreshReport()
            DEFINIR_TITULO_DO_RELATORIO()

        Else

            ' The proforma flag is read from footer text that must convert to Boolean, such as
            ' "True" or "False". In this path it is passed to all four queries in place of the
            ' activity.
            Dim EhProforma As Boolean = rodapeEhProforma.Text
            Dim CodigoMoeda As String = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda

            ' Services ask for the first ordinal and the first character of the via in both paths.
            Dim Ordem As Integer = 1
            Dim Codigo As String = rodapeCodigoFactura.Text
            Dim Via As String = Strings.Left(rodapeVia.Text, 1)

            Dim SIGE_MostrarValorEmDolar As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas
            Dim Mostrar_Quantidade As Boolean = True
            Dim Mostrar_PercentagemDescontoFinanceiro As Boolean = True

            Dim ListaDosProdutos As New List(Of FactServicoRELATORIO)
            Dim ListaDosProdutos_IVA As New List(Of FactServicoQuadroIvaRELATORIO)

            Dim ListaDosProdutos_MotIse As New List(Of FactServicoMotIseRELATORIO)
            Dim ListaDosProdutos_FormPGTO As New List(Of FactServicoFormPagmtoRELATORIO)

            ' The four queries take the proforma flag and invoice code; the line query also gets
            ' the model code and currency.
            ListaDosProdutos = FactServicoRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(EhProforma, Codigo, Via, Ordem, Mostrar_Quantidade, SIGE_MostrarValorEmDolar, Mostrar_PercentagemDescontoFinanceiro, CodigoModeloDoRodape, CodigoMoeda, False)
            ListaDosProdutos_IVA = FactServicoQuadroIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(EhProforma, Codigo)
            ListaDosProdutos_MotIse = FactServicoMotIseRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(EhProforma, Codigo)
            ListaDosProdutos_FormPGTO = FactServicoFormPagmtoRELATORIO.LISTAR_TODOS_KILAPI_DADOS(EhProforma, Codigo)

            '* GENERALIZAÇÃO 12/03/2023
            Dim NomeDoreport As String = "RGServicos"

            ' Dataset names here use the Servicos prefix, so the RGServicos layouts must define
            ' datasets named DsServicos plus the model code.
            Dim NomeDoreport_ReportDataSource As String = "DsServicos"
            Dim NomeDoreport_ReportDataSource_IVA As String = "DsServicosQuadroIva"
            Dim NomeDoreport_ReportDataSource_MotIse As String = "DsServicosMotIse"
            Dim NomeDoreport_ReportDataSource_FormPGTO As String = "DsServicosFormPamto"

            ' Same FR001 to FR01 mapping as the sales path, giving RGServicosFR01 and
            ' DsServicosFR01.
            Dim CodidoDaLinguaEscolidoNestaFactura As String = CodigoModeloDoRodape
            If CodidoDaLinguaEscolidoNestaFactura = "FR001" Then
                CodidoDaLinguaEscolidoNestaFactura = "FR01"
            End If

            Dim RelatorioNome As String = NomeDoreport & CodidoDaLinguaEscolidoNestaFactura

            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            'conecta com o report
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & RelatorioNome & ".rdlc"

            ' Created with the line list as first value; each Value is reassigned to its own list
            ' after the Add calls.
            Dim _ReportDataSource As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoreport_ReportDataSource & CodidoDaLinguaEscolidoNestaFactura, ListaDosProdutos)

            Dim _ReportDataSource_IVA As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoreport_ReportDataSource_IVA & CodidoDaLinguaEscolidoNestaFactura, ListaDosProdutos)
            Dim _ReportDataSource_MotIse As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoreport_ReportDataSource_MotIse & CodidoDaLinguaEscolidoNestaFactura, ListaDosProdutos)
            Dim _ReportDataSource_FormPGTO As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoreport_ReportDataSource_FormPGTO & CodidoDaLinguaEscolidoNestaFactura, ListaDosProdutos)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            Me.ReportViewer1.LocalReport.DataSources.Add(_ReportDataSource)
            Me.ReportViewer1.LocalReport.DataSources.Add(_ReportDataSource_IVA)

            Me.ReportViewer1.LocalReport.DataSources.Add(_ReportDataSource_MotIse)
            Me.ReportViewer1.LocalReport.DataSources.Add(_ReportDataSource_FormPGTO)

            ' Lists are swapped in before RefreshReport so each dataset renders its own rows.
            _ReportDataSource.Value = ListaDosProdutos
            _ReportDataSource_IVA.Value = ListaDosProdutos_IVA
            _ReportDataSource_MotIse.Value = ListaDosProdutos_MotIse
            _ReportDataSource_FormPGTO.Value = ListaDosProdutos_FormPGTO
            ReportViewer1.RefreshReport()
            DEFINIR_TITULO_DO_RELATORIO()
        End If

    End Sub
    ''' <summary>
    ''' Single entry point for loading. The activity is upper-cased, so "vd", "VD" and "Venda" go to
    ''' sales, and any other activity, including empty, goes to services. Load, the reload button
    ''' and the comment editor all call it.
    ''' </summary>
    Private Sub CARREGAR_FACUTA_MESMO()
        Dim actividade As String = UCase(rodapeActividade.Text)
        If actividade = "VD" Or actividade = "VENDA" Then
            CARREGAR_FACUTA_DE_VENDAS()
        Else
            'SERVICO
            CARREGAR_FACTURA_DE_SERVICOS()
        End If
    End Sub
    ''' <summary>
    ''' Builds the window title from footer values: FT, FR and PP become readable document names,
    ''' and any other type stays "Documento". E.g. type "fr", model "PT01" and invoice 12 give the
    ''' fixed prefix, then "/Visualizando Factura Recibo", then "[Modelo: PT01]    [Nº: 12]".
    ''' </summary>
    Private Sub DEFINIR_TITULO_DO_RELATORIO()
        Dim modeloDefatura As String = rodapeModelo.Text
        Dim tipoDeDocumento As String = rodapeCodigoTipoDocumento.Text
        Dim tipoDeDocumentoNormal As String = "Documento"
        If UCase(tipoDeDocumento) = "FT" Then
            tipoDeDocumentoNormal = "Factura"
        ElseIf UCase(tipoDeDocumento) = "FR" Then
            tipoDeDocumentoNormal = "Factura Recibo"
        ElseIf UCase(tipoDeDocumento) = "PP" Then
            tipoDeDocumentoNormal = "Pró-Forma"
        End If
        Dim numeroDofacturaMOdelo As String = rodapeCodigoFactura.Text
        Dim sigla As String = "ANGO GESTÃO"
        Dim textoInicial As String = sigla & "/Visualizando " & tipoDeDocumentoNormal
        Dim blabla As String = "[Modelo: " & modeloDefatura & "]" & "    [Nº: " & numeroDofacturaMOdelo & "]"
        Dim tituloFinal As String = textoInicial & blabla
        ' Both loaders call this after RefreshReport, so the title shows the model code that was
        ' just used.
        Me.Text = tituloFinal
    End Sub
    ''' <summary>
    ''' Runs once when the form opens. The footer fields must already hold the activity, invoice
    ''' code and document type, because the model code is derived from them here before any report
    ''' loads.
    ''' </summary>
    Private Sub FrmFacturaBig2023_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer panels holding these hidden values are visible only while the test flag is
        ' on.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapenumerodeCopias.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_AGT.FACTURA_Numero_De_Copias

        ' Uses the same VD/VENDA test as CARREGAR_FACUTA_MESMO, so the model chosen here matches
        ' the loader that will read it.
        Dim ActividadeInterno As String = UCase(rodapeActividade.Text)
        If ActividadeInterno = "VD" Or ActividadeInterno = "VENDA" Then
            rodapenumerodeCopias.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_AGT.FACTURA_Numero_De_Copias
            ' An invoice code of "0" leaves rodapeModelo as the caller set it and disables comment
            ' editing. Any other code takes the model from the settings for the document type.
            If rodapeCodigoFactura.Text <> "0" Then

                If UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then
                    rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
                ElseIf UCase(rodapeCodigoTipoDocumento.Text) = "FR" Then
                    rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_MERCADORIA
                ElseIf UCase(rodapeCodigoTipoDocumento.Text) = "PP" Then
                    rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_PP_MERCADORIA
                Else
                    rodapeModelo.Text = "Vazio"
                End If
                ' Comment editing is enabled only for sales with an invoice code other than "0";
                ' Button1 is hidden in every branch.
                Button1.Visible = False
                botaoEditarObservacao.Enabled = True
            Else
                botaoEditarObservacao.Enabled = False
                Button1.Visible = False
            End If
            CARREGAR_FACUTA_MESMO()
        Else
            ' Services follow the same rule with the service model settings, and leave the comment
            ' link's enabled state untouched.
            If rodapeCodigoFactura.Text <> "0" Then
                If UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then
                    rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_SERVICO
                ElseIf UCase(rodapeCodigoTipoDocumento.Text) = "FR" Then
                    rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO
                ElseIf UCase(rodapeCodigoTipoDocumento.Text) = "PP" Then
                    rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_PP_SERVICO
                Else
                    rodapeModelo.Text = "Vazio"
                End If
                Button1.Visible = False
            Else
                Button1.Visible = False
            End If
            CARREGAR_FACUTA_MESMO()
        End If

        ' Hides Word and Excel from the viewer's export menu by setting each matching rendering
        ' extension's non-public m_isVisible field to False through reflection. Names are compared
        ' after Trim against "WORD" and "Excel".
        Dim reportzito As Microsoft.Reporting.WinForms.LocalReport = ReportViewer1.LocalReport
        Dim renderExtensions() As Microsoft.Reporting.WinForms.RenderingExtension = reportzito.ListRenderingExtensions()

        For Each extension As Microsoft.Reporting.WinForms.RenderingExtension In renderExtensions
            If (extension.Name.Trim = "WORD" Or extension.Name.Trim = "Excel") Then
                ' GetField relies on the extension type declaring a non-public instance field with
                ' exactly this name.
                Dim f As System.Reflection.FieldInfo = extension.[GetType]().GetField("m_isVisible", System.Reflection.BindingFlags.[Instance] Or System.Reflection.BindingFlags.NonPublic)
                f.SetValue(extension, False)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Opens the print dialog and then closes the form whatever the dialog returned.
    ''' </summary>
    Private Sub botaoImprimir1_Click(sender As Object, e As EventArgs) Handles botaoImprimir1.Click
        ReportViewer1.PrintDialog()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reloads from the current footer values; the model is not re-read from settings, since that
    ''' happens only in Load.
    ''' </summary>
    Private Sub botaoRecarregar1_Click(sender As Object, e As EventArgs) Handles botaoRecarregar1.Click
        CARREGAR_FACUTA_MESMO()
    End Sub
    ''' <summary>
    ''' Opens the comment editor for this invoice, handing over the activity, proforma flag and
    ''' invoice code through its footer fields.
    ''' </summary>
    Private Sub botaoEditarObservacao_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoEditarObservacao.LinkClicked
        Dim editarComentario As New FrmComentarioDeFT
        editarComentario.rodapeActividade.Text = rodapeActividade.Text
        editarComentario.rodapeEhProforma.Text = rodapeEhProforma.Text
        editarComentario.rodapeCodigoVenda.Text = rodapeCodigoFactura.Text
        ' ShowDialog blocks until the editor closes, so the steps below run only afterwards.
        editarComentario.ShowDialog()
        ' The editor is disposed, then the report is reloaded from the data so the view reflects
        ' any saved changes.
        editarComentario.Dispose()
        CARREGAR_FACUTA_MESMO()
    End Sub
End Class
