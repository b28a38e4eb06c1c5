' Shows a short receipt in a ReportViewer, using an RDLC report embedded in the assembly. On load,
' footer fields steer the setup. CARREGAR_PREFERENCIAS picks the receipt model and hides the Word
' and Excel export formats. CARREGAR_RELATORIO_PEQUENO then fetches the receipt rows and the
' payment-method rows and binds them to the report. One button reloads the report; the other
' prints it and closes the form.
Imports Microsoft.Reporting.WinForms

Public Class FrtReciboShort

    Private Sub CARREGAR_PREFERENCIAS()
        ' The footer text is converted implicitly to Boolean, so it must hold a value such as
        ' "True" or "False", or the conversion throws.
        Dim esta_a_programar As Boolean = rodapeEstouProgramando.Text
        Dim VAZIO = rodapeCodigoRecibo.Text
        If VAZIO = "0" Or esta_a_programar Then
        Else
            ' The model is taken from global settings only for a real receipt outside programming
            ' mode. Otherwise the footer keeps whatever model it already shows.
            rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_RE
        End If


        'Get all the available Rendering Extensions for the ReportViewer Control
        Dim All_Rendering_Extension_List As RenderingExtension() = ReportViewer1.LocalReport.ListRenderingExtensions()
        For i As Integer = 0 To All_Rendering_Extension_List.Length - 1
            Dim Current_Rendering As RenderingExtension = All_Rendering_Extension_List(i)

            'Hide the Word and Excel export types in the Report viewer
            If Current_Rendering.Name.Trim() = "WORD" Or Current_Rendering.Name.Trim() = "Excel" Then
                ' The match is exact after trimming. Clearing the private m_isVisible field on the
                ' extension removes that format from the viewer's export menu.
                Dim Current_Field As System.Reflection.FieldInfo = Current_Rendering.[GetType]().GetField("m_isVisible", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
                'Isto significa que vai ser visivel se isto for True
                Current_Field.SetValue(Current_Rendering, False)

            End If
        Next
    End Sub
    Private Sub CARREGAR_RELATORIO_PEQUENO()


        'Código do recibo
        Dim tamanho_da_factura As String = rodapeTamanho.Text

        Dim codigo_do_recibo As String = rodapeCodigoRecibo.Text

        Dim modelo_de_facturas As String = rodapeModelo.Text

        ' Only the first character of the via text is used. For example, "2ª via" gives 2; a
        ' non-digit first character makes the Integer conversion fail.
        Dim numero_da_via As Integer = Microsoft.VisualBasic.Left(rodapeVia.Text, 1)
        Dim vazio = rodapeCodigoRecibo.Text

        Dim numero_da_copia = rodapeNumeroDaCopia.Text

        Dim esta_a_programar As Boolean = False

        Dim IMPRIMIR_FEITO As Boolean = True

        Dim COM_DADOS As Boolean = True

        Dim LISTA_DE_FACTURASRvGrande As New List(Of PagamentosRELATORIO)
        Dim LISTA_DE_FACTURAS_ITENS As New List(Of PgmtoMeiosPgmtoRELAT)


        'Definindo o nome e o arquivo mais o data source do report e do sub-report
        Dim Nome_Do_report_rdlc As String = "Recibinho" + tamanho_da_factura + modelo_de_facturas + ".rdlc"

        ' The data-set names and the data query always use "RE01". rodapeModelo only chooses which
        ' RDLC file is loaded.
        Dim ModeloWebFormat As String = "RE01"

        Dim DataSetName As String = "DsRecibinho" + ModeloWebFormat
        ' For example, size "AG" and model "RE01" give resource "PelvoBex.RecibinhoAGRE01.rdlc".
        Dim NomeDoRecurso As String = Nome_Do_report_rdlc
        Dim MainDataSourceName As String = "DsRecibinho" + ModeloWebFormat
        Dim SubReport As String = "DsRecibinhoMeiospagamento" + ModeloWebFormat

        'Obtendo as facturas 
        LISTA_DE_FACTURASRvGrande = zz.LISTAR_TODOS_KILAPI_DADOS(codigo_do_recibo, ModeloWebFormat, numero_da_via, numero_da_copia)
        LISTA_DE_FACTURAS_ITENS = PgmtoMeiosPgmtoRELAT.LISTAR_TODOS_KILAPI_DADOS(codigo_do_recibo)

        ' Clearing first stops data sources from piling up when Button1 reloads the report.
        ReportViewer1.LocalReport.DataSources.Clear()

        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." + NomeDoRecurso

        Dim Reportitems = New ReportDataSource(MainDataSourceName, LISTA_DE_FACTURASRvGrande)
        Dim TotaisDasMoedas = New ReportDataSource(SubReport, LISTA_DE_FACTURASRvGrande)

        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        ReportViewer1.LocalReport.DataSources.Add(Reportitems)
        ReportViewer1.LocalReport.DataSources.Add(TotaisDasMoedas)

        Reportitems.Value = LISTA_DE_FACTURASRvGrande
        ' The second source was created with the receipt list, so its value is replaced here,
        ' before refreshing, to give the payment-method rows to the subreport data set.
        TotaisDasMoedas.Value = LISTA_DE_FACTURAS_ITENS
        ReportViewer1.RefreshReport()
    End Sub


    ''' <summary>
    ''' Created once, when the form is constructed, with the shared connection string.
    ''' </summary>
    Dim zz As New PelvoBex.PagamentosRELATORIO(PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub FrtReciboShort_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeDuplicidade.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_AGT.FACTURA_Numero_De_Copias


        ' This must run first, because the report loader reads the model textbox that it sets.
        CARREGAR_PREFERENCIAS()
        CARREGAR_RELATORIO_PEQUENO()


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CARREGAR_RELATORIO_PEQUENO()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ReportViewer1.PrintDialog()
        ' The form closes whatever the print dialog returns.
        Me.Close()
    End Sub


End Class
