''' <summary>
''' Shows a pro forma document in ReportViewer1 and lets the user print it, reload it or edit its
''' comment. On load the form fills the rodape controls from settings, picks the template code by
''' activity unless rodapeEstouProgramando is True, hides the Word and Excel export options, and
''' then calls CARREGAR_FACUTA_MESMO. That method sends "VD" or "VENDA" to the sales loader and
''' every other activity to the service loader. Both loaders read the invoice code, copy, duplicate
''' number and template from the rodape controls. They build three lists (document lines, VAT
''' summary, exemption reasons) and bind them to an embedded RDLC chosen from the template code.
''' </summary>
Public Class FrmProformaView2023

    ''' <summary>
    ''' Builds the sales pro forma from the template code in rodapeModelo. Its numeric tail picks
    ''' one of two data paths. Both paths end in the same sequence on ReportViewer1: Clear, set the
    ''' resource, Add three sources, then RefreshReport.
    ''' </summary>
    Private Sub CARREGAR_PROFORMA_DE_VENDAS()
        Dim Modelo As String
        Modelo = rodapeModelo.Text

        Dim UltimoDois As String, UltimoDois_Numero As Integer
        ' Only the last two characters are read, so "X07" gives 7 and "X12" gives 12. A code
        ' shorter than two characters is used whole, and CInt throws if the characters are not
        ' numeric.
        UltimoDois = Strings.Right(Modelo, 2)
        UltimoDois_Numero = CInt(UltimoDois)

        ' Codes ending 06 or higher use the universal pro forma classes, which also take the
        ' activity. Codes ending 05 or lower fall to the per-document classes in the Else branch.
        ' Example: "X05" goes to Else, while "X06" stays here.
        If UltimoDois_Numero > 05 Then

            Dim _Des As String
            _Des = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda

            Dim Numero_da_Duplicidade As Integer
            ' Assigning Text to an Integer converts it implicitly, so a non-numeric
            ' rodapeNumeroDaDuplicidade throws before any report work is done.
            Numero_da_Duplicidade = rodapeNumeroDaDuplicidade.Text

            Dim CodigoDaFactura As String
            CodigoDaFactura = rodapeCodigoFactura.Text

            Dim Via As String
            Via = rodapeVia.Text

            Dim Actividade As String
            Actividade = Me.rodapeActividade.Text


            Dim Com_casas_decimais As Boolean
            ' The value passed as the decimal-places argument comes from the
            ' MostrarValorEmDolarNasFacturas setting.
            Com_casas_decimais = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas

            'Detalhes de impressão
            Dim Com_Detalhes As Boolean
            Com_Detalhes = True

            'Detalhes de impressão
            Dim Mostra_legendas_no_final As Boolean
            Mostra_legendas_no_final = True



            ' The New lists are replaced by the builder results below. They only serve as the
            ' declared types of the three data sets.
            Dim List_Vendas As New List(Of FacturaProformaUniversalRELATORIO)
            Dim List_Vendas_Quadro_Iva As New List(Of FacturaProformaUniversalQuadroIvaRELATORIO)
            Dim List_Vendas_Prof_MotIse As New List(Of FacturaProformaUniversalMotIseRELATORIO)

            Dim Retirar As String
            Retirar = Modelo


            ' Set only for the 06, 07 and 08 family and passed to the line builder. The _PARA_PROF
            ' flag below stays False on every path in this form.
            Dim FORCAR_DETALHES_DA_UNIDADE_ZERO As Boolean = False
            ' Templates 06, 07 and 08 share the data set names of template 01, so only the data
            ' source names use Retirar while the report resource still uses Modelo. Example:
            ' Modelo "X07" opens "PelvoBex.RGVendasX07.rdlc" but binds "DsVendasX01". Contains
            ' matches the code anywhere in the name, and each test starts again from Modelo, so
            ' when several codes match only the last one counts.
            If Modelo.Contains("06") Then
                Retirar = Modelo.Replace("06", "01")
                FORCAR_DETALHES_DA_UNIDADE_ZERO = True
            End If

            If Modelo.Contains("07") Then
                Retirar = Modelo.Replace("07", "01")
                FORCAR_DETALHES_DA_UNIDADE_ZERO = True
            End If

            If Modelo.Contains("08") Then
                Retirar = Modelo.Replace("08", "01")
                FORCAR_DETALHES_DA_UNIDADE_ZERO = True
            End If

            Dim FORCAR_DETALHES_DA_UNIDADE_ZERO_PARA_PROF As Boolean = False

            ' Modelo, not Retirar, is passed here, so the line builder still receives the real
            ' template code. The VAT summary and exemption lists need only the activity and
            ' invoice code.
            List_Vendas = FacturaProformaUniversalRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade, CodigoDaFactura, Via, Numero_da_Duplicidade, Com_Detalhes, Com_casas_decimais, Mostra_legendas_no_final, Modelo, _Des, FORCAR_DETALHES_DA_UNIDADE_ZERO, FORCAR_DETALHES_DA_UNIDADE_ZERO_PARA_PROF)
            List_Vendas_Quadro_Iva = FacturaProformaUniversalQuadroIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade, CodigoDaFactura)
            List_Vendas_Prof_MotIse = FacturaProformaUniversalMotIseRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade, CodigoDaFactura)

            ' Clearing first keeps sources from an earlier load, such as after botaoRecarregar1 or
            ' a comment edit, from staying alongside the new ones.
            ReportViewer1.LocalReport.DataSources.Clear()

            ' Lets the RDLC show images referenced from outside the report rather than only
            ' embedded ones.
            ReportViewer1.LocalReport.EnableExternalImages = True

            ' This must name an embedded .rdlc in the PelvoBex assembly. A wrong template code
            ' only shows up when the report is rendered.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RGVendas" & Modelo & ".rdlc"

            Dim RDS As New Microsoft.Reporting.WinForms.ReportDataSource("DsVendas" & Retirar, List_Vendas)
            Dim RDSQuadroIva As New Microsoft.Reporting.WinForms.ReportDataSource("DsVendasQuadroIva" & Retirar, List_Vendas_Quadro_Iva)
            Dim RDSMotIse As New Microsoft.Reporting.WinForms.ReportDataSource("DsVendasProfMotIse" & Retirar, List_Vendas_Prof_MotIse)

            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

            ReportViewer1.LocalReport.DataSources.Add(RDS)
            ReportViewer1.LocalReport.DataSources.Add(RDSQuadroIva)
            ReportViewer1.LocalReport.DataSources.Add(RDSMotIse)

            ' The constructors above already received these same lists, so these assignments leave
            ' the bound data as it was.
            RDS.Value = List_Vendas
            RDSQuadroIva.Value = List_Vendas_Quadro_Iva
            RDSMotIse.Value = List_Vendas_Prof_MotIse


            ' Renders with the sources just added. Until this call the viewer keeps its previous
            ' content.
            Me.ReportViewer1.RefreshReport()

        Else

            'Else Carrega carga de imposto.

            Dim _Des As String
            ' The inputs match the upper branch except Actividade, which the per-document classes
            ' do not take.
            _Des = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda

            Dim Numero_da_Duplicidade As Integer
            Numero_da_Duplicidade = rodapeNumeroDaDuplicidade.Text

            Dim CodigoDaFactura As String
            CodigoDaFactura = rodapeCodigoFactura.Text

            Dim Via As String
            Via = rodapeVia.Text


            Dim Com_casas_decimais As Boolean
            Com_casas_decimais = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas

            'Detalhes de impressão
            Dim Com_Detalhes As Boolean
            Com_Detalhes = True

            'Detalhes de impressão
            Dim Mostra_legendas_no_final As Boolean
            Mostra_legendas_no_final = True

            Dim List_Vendas As New List(Of FactVendaProfRELATORIO)
            Dim List_Vendas_Quadro_Iva As New List(Of FacVendaProfQuadroIvaRELATORIO)
            Dim List_Vendas_Prof_MotIse As New List(Of FacVendaProfMotIseRELATORIO)

            ' Reads rodapeModelo again, which still holds the value read at the top of the method.
            Modelo = Me.rodapeModelo.Text


            ' An order (type NE) is read from the orders' tables, by their own report classes.
            Dim EhEncomenda As Boolean = UCase(rodapeCodigoTipoDocumento.Text) = "NE"
            If Not EhEncomenda Then
            ' For a non-order the three lists come from the FactVendaProf classes. For NE they
            ' stay empty here and are replaced later, after the sources are added.
            List_Vendas = FactVendaProfRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(CodigoDaFactura, Via, Numero_da_Duplicidade, Com_Detalhes, Com_casas_decimais, Mostra_legendas_no_final, Modelo, _Des, False)
            List_Vendas_Quadro_Iva = FacVendaProfQuadroIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(CodigoDaFactura)
            List_Vendas_Prof_MotIse = FacVendaProfMotIseRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(CodigoDaFactura)
            End If

            ReportViewer1.LocalReport.DataSources.Clear()

            ReportViewer1.LocalReport.EnableExternalImages = True

            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RGVendas" & Modelo & ".rdlc"

            ' No remapping happens in this branch, so the data source names use Modelo unchanged.
            ' Example: template "X03" binds "DsVendasX03" and "DsVendasQuadroIvaX03".
            Dim RDS As New Microsoft.Reporting.WinForms.ReportDataSource("DsVendas" & Modelo, List_Vendas)
            Dim RDSQuadroIva As New Microsoft.Reporting.WinForms.ReportDataSource("DsVendasQuadroIva" & Modelo, List_Vendas_Quadro_Iva)
            Dim RDSMotIse As New Microsoft.Reporting.WinForms.ReportDataSource("DsVendasProfMotIse" & Modelo, List_Vendas_Prof_MotIse)


            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

            ReportViewer1.LocalReport.DataSources.Add(RDS)
            ReportViewer1.LocalReport.DataSources.Add(RDSQuadroIva)
            ReportViewer1.LocalReport.DataSources.Add(RDSMotIse)

            RDS.Value = List_Vendas
            RDSQuadroIva.Value = List_Vendas_Quadro_Iva
            RDSMotIse.Value = List_Vendas_Prof_MotIse
            ' Order data is assigned straight to Value after the sources are registered, so the
            ' empty lists given to the constructors are not what renders for NE. The names and the
            ' RGVendas template stay the same as for a sale.
            If EhEncomenda Then
                RDS.Value = FacturaEncoRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(CodigoDaFactura, Via, Numero_da_Duplicidade, Com_Detalhes, Com_casas_decimais, Mostra_legendas_no_final, Modelo, _Des, False)
                RDSQuadroIva.Value = FacturaEncoQuadroIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(CodigoDaFactura)
                RDSMotIse.Value = FacturaEncoMotIseRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(CodigoDaFactura)
            End If

            Me.ReportViewer1.RefreshReport()

        End If

    End Sub

    ''' <summary>
    ''' Service counterpart of CARREGAR_PROFORMA_DE_VENDAS, used for every activity other than VD or
    ''' VENDA. The upper branch mirrors the sales one. The Else branch reads the service classes and
    ''' the RGServicos template.
    ''' </summary>
    Private Sub CARREGAR_PROFORMA_DE_VSERVICOS()
        Dim Modelo As String
        Modelo = rodapeModelo.Text


        Dim UltimoDois As String
        Dim UltimoDois_Numero As Integer
        UltimoDois = Strings.Right(Modelo, 2)
        UltimoDois_Numero = CInt(UltimoDois)

        Dim Actividade As String
        ' Upper-cased before use, so the universal classes here receive the activity in capitals.
        ' The sales loader passes rodapeActividade.Text as typed.
        Actividade = Strings.UCase(Me.rodapeActividade.Text)

        'este modelo de factura é maior que 05 significa com valor unitário com mais de 02 casas decimais
        If UltimoDois_Numero > 05 Then

            Dim _Des As String
            _Des = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda

            Dim Numero_da_Duplicidade As Integer
            Numero_da_Duplicidade = rodapeNumeroDaDuplicidade.Text

            Dim CodigoDaFactura As String
            CodigoDaFactura = rodapeCodigoFactura.Text

            Dim Via As String
            Via = rodapeVia.Text


            Dim Com_casas_decimais As Boolean
            Com_casas_decimais = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas

            'Detalhes de impressão
            Dim Com_Detalhes As Boolean
            Com_Detalhes = True

            'Detalhes de impressão
            Dim Mostra_legendas_no_final As Boolean
            Mostra_legendas_no_final = True

            Dim List_Vendas As New List(Of FacturaProformaUniversalRELATORIO)
            Dim List_Vendas_Quadro_Iva As New List(Of FacturaProformaUniversalQuadroIvaRELATORIO)
            Dim List_Vendas_Prof_MotIse As New List(Of FacturaProformaUniversalMotIseRELATORIO)
            Dim Retirar As String
            Retirar = Modelo


            Dim FORCAR_DETALHES_DA_UNIDADE_ZERO As Boolean = False
            ' Same 06, 07 and 08 remapping as in the sales loader: the RDLC resource keeps Modelo,
            ' while the data source names use Retirar.
            If Modelo.Contains("06") Then
                Retirar = Modelo.Replace("06", "01")
                FORCAR_DETALHES_DA_UNIDADE_ZERO = True
            End If

            If Modelo.Contains("07") Then
                Retirar = Modelo.Replace("07", "01")
                FORCAR_DETALHES_DA_UNIDADE_ZERO = True
            End If

            If Modelo.Contains("08") Then
                Retirar = Modelo.Replace("08", "01")
                FORCAR_DETALHES_DA_UNIDADE_ZERO = True
            End If



            Dim FORCAR_DETALHES_DA_UNIDADE_ZERO_PARA_PROF As Boolean = False

            ' The arguments match the sales call, so the universal classes tell sales and services
            ' apart only through Actividade.
            List_Vendas = FacturaProformaUniversalRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade, CodigoDaFactura, Via, Numero_da_Duplicidade, Com_Detalhes, Com_casas_decimais, Mostra_legendas_no_final, Modelo, _Des, FORCAR_DETALHES_DA_UNIDADE_ZERO, FORCAR_DETALHES_DA_UNIDADE_ZERO_PARA_PROF)
            List_Vendas_Quadro_Iva = FacturaProformaUniversalQuadroIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade, CodigoDaFactura)
            List_Vendas_Prof_MotIse = FacturaProformaUniversalMotIseRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade, CodigoDaFactura)

            ReportViewer1.LocalReport.DataSources.Clear()

            ReportViewer1.LocalReport.EnableExternalImages = True

            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RGVendas" & Modelo & ".rdlc"

            Dim RDS As New Microsoft.Reporting.WinForms.ReportDataSource("DsVendas" & Retirar, List_Vendas)
            Dim RDSQuadroIva As New Microsoft.Reporting.WinForms.ReportDataSource("DsVendasQuadroIva" & Retirar, List_Vendas_Quadro_Iva)
            Dim RDSMotIse As New Microsoft.Reporting.WinForms.ReportDataSource("DsVendasProfMotIse" & Retirar, List_Vendas_Prof_MotIse)

            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

            ReportViewer1.LocalReport.DataSources.Add(RDS)
            ReportViewer1.LocalReport.DataSources.Add(RDSQuadroIva)
            ReportViewer1.LocalReport.DataSources.Add(RDSMotIse)

            RDS.Value = List_Vendas
            RDSQuadroIva.Value = List_Vendas_Quadro_Iva
            RDSMotIse.Value = List_Vendas_Prof_MotIse


            Me.ReportViewer1.RefreshReport()

        Else

            'Else Carrega carga de imposto.

            Dim TemComentario As Boolean = True
            Dim _Des As String
            _Des = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda

            Dim Numero_da_Duplicidade As Integer
            Numero_da_Duplicidade = rodapeNumeroDaDuplicidade.Text

            Dim CodigoDaFactura As String
            CodigoDaFactura = rodapeCodigoFactura.Text

            Dim Via As String
            Via = rodapeVia.Text


            Dim Com_casas_decimais As Boolean
            Com_casas_decimais = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas

            'Detalhes de impressão
            Dim Com_Detalhes As Boolean
            Com_Detalhes = True

            'Detalhes de impressão
            Dim Mostra_legendas_no_final As Boolean
            Mostra_legendas_no_final = True

            Dim List_Vendas As New List(Of FactServicoRELATORIO)
            Dim List_Vendas_Quadro_Iva As New List(Of FactServicoQuadroIvaRELATORIO)
            Dim List_Vendas_Prof_MotIse As New List(Of FactServicoMotIseRELATORIO)

            ' TemComentario is fixed True and is the first argument to all three service builders.
            List_Vendas = FactServicoRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(TemComentario, CodigoDaFactura, Via, Numero_da_Duplicidade, Com_Detalhes, Com_casas_decimais, Mostra_legendas_no_final, Modelo, _Des, False)
            List_Vendas_Quadro_Iva = FactServicoQuadroIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(TemComentario, CodigoDaFactura)
            List_Vendas_Prof_MotIse = FactServicoMotIseRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(TemComentario, CodigoDaFactura)

            ReportViewer1.LocalReport.DataSources.Clear()

            ReportViewer1.LocalReport.EnableExternalImages = True

            ' Service templates are named RGServicos plus Modelo. Their sources use the DsServicos
            ' prefix, and the exemption set is named DsServicosMotIse rather than a Prof variant.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RGServicos" & Modelo & ".rdlc"

            Dim RDS As New Microsoft.Reporting.WinForms.ReportDataSource("DsServicos" & Modelo, List_Vendas)
            Dim RDSQuadroIva As New Microsoft.Reporting.WinForms.ReportDataSource("DsServicosQuadroIva" & Modelo, List_Vendas_Quadro_Iva)
            Dim RDSMotIse As New Microsoft.Reporting.WinForms.ReportDataSource("DsServicosMotIse" & Modelo, List_Vendas_Prof_MotIse)

            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

            ReportViewer1.LocalReport.DataSources.Add(RDS)
            ReportViewer1.LocalReport.DataSources.Add(RDSQuadroIva)
            ReportViewer1.LocalReport.DataSources.Add(RDSMotIse)

            RDS.Value = List_Vendas
            RDSQuadroIva.Value = List_Vendas_Quadro_Iva
            RDSMotIse.Value = List_Vendas_Prof_MotIse

            Me.ReportViewer1.RefreshReport()
        End If

    End Sub

    ''' <summary>
    ''' Routing compares the activity after UCase, so "vd" and "Venda" also take the sales loader.
    ''' Any other value, including empty text, takes the service loader.
    ''' </summary>
    Private Sub CARREGAR_FACUTA_MESMO()
        Dim Actividade As String
        Actividade = Strings.UCase(Me.rodapeActividade.Text)
        If Actividade = "VD" Or Actividade = "VENDA" Then
            CARREGAR_PROFORMA_DE_VENDAS()
        Else
            CARREGAR_PROFORMA_DE_VSERVICOS()
        End If
    End Sub

    ''' <summary>
    ''' The template choice must happen before CARREGAR_FACUTA_MESMO runs, because both loaders read
    ''' rodapeModelo.
    ''' </summary>
    Private Sub FrmProformaView2023_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        rodapenumerodeCopias.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_AGT.FACTURA_Numero_De_Copias

        ' Both rodape panels follow the test flag, so outside test mode their text boxes hold
        ' values without being shown.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim Actividade As String
        Actividade = Strings.UCase(Me.rodapeActividade.Text)


        ' Comment editing is enabled for any invoice code except the text "0".
        If rodapeCodigoFactura.Text <> "0" Then
            botaoEditarComentario.Enabled = True
        Else
            botaoEditarComentario.Enabled = False
        End If

        ' Comparing Text with False converts the text to Boolean, so any text other than "True" or
        ' "False" throws. When the text is True, the template already in rodapeModelo is kept.
        If rodapeEstouProgramando.Text = False Then
            If Actividade = "VD" Or Actividade = "VENDA" Then
                rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_PP_MERCADORIA
            Else
                rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_PP_SERVICO
            End If
        Else

        End If


        With Me.ReportViewer1.LocalReport
            ' The WORD and Excel exports are hidden by setting the private m_isVisible field
            ' through reflection. Names are compared after Trim and with exact case. If the field
            ' is absent, GetField returns Nothing and SetValue throws.
            For Each re As Microsoft.Reporting.WinForms.RenderingExtension In .ListRenderingExtensions()
                If re.Name.Trim = "WORD" Or re.Name.Trim = "Excel" Then
                    Dim fi As System.Reflection.FieldInfo = re.GetType().GetField("m_isVisible", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
                    fi.SetValue(re, False)
                End If
            Next
        End With

        Call CARREGAR_FACUTA_MESMO()



    End Sub

    Private Sub botaoImprimir1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoImprimir1.Click
        ' The form closes once PrintDialog returns, whether the user printed or cancelled.
        ReportViewer1.PrintDialog()
        Me.Close()
    End Sub

    Private Sub botaoRecarregar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoRecarregar1.Click
        ' Reloads with the current rodape values. The template is not picked again, so any value
        ' set on load or by a caller stays in use.
        CARREGAR_FACUTA_MESMO()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    ''' <summary>
    ''' Opens the comment editor for this document as a pro forma, passing activity and invoice code
    ''' through its rodape text boxes. The report reloads after the dialog closes.
    ''' </summary>
    Private Sub botaoEditarComentario_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoEditarComentario.LinkClicked
        Dim FRTC As New FrmComentarioDeFT

        FRTC.rodapeActividade.Text = Me.rodapeActividade.Text
        FRTC.rodapeEhProforma.Text = "True"

        FRTC.rodapeCodigoVenda.Text = Me.rodapeCodigoFactura.Text

        FRTC.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        FRTC.Dispose()

        Call CARREGAR_FACUTA_MESMO()
    End Sub
End Class
