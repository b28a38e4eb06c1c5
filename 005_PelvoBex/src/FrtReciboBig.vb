' Shows a payment receipt in a ReportViewer and prints it. On load, footer text boxes supply the
' receipt code, layout name, copy ("via") and copy number. Preferences may replace the layout from
' settings, the Word and Excel exports are hidden, and the report is then filled from two lists:
' the payment rows and their payment methods. The footer boxes are the shared state, so
' preferences must run before the report is built, and the button can rebuild it after the boxes
' change.
Imports Microsoft.Reporting.WinForms

Public Class FrtReciboBig
    ''' <summary>
    ''' Data object created once with the shared connection string and reused by every report load.
    ''' </summary>
    Dim zz As New PagamentosRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


    ''' <summary>
    ''' Reads every parameter from the footer boxes, fetches both lists and binds them to the RDLC
    ''' chosen by the layout name.
    ''' </summary>
    Private Sub CARREGAR_FACUTA_MESMO()
        Dim Codigoduplo As String

        Codigoduplo = Me.rodapeCodigoRecibo.Text
        Dim NomeReporTeste As String = rodapeModelo.Text

        ' Only the first character of the via text is used, so "2ª via" gives 2; a non-digit first
        ' character makes CInt throw.
        Dim numeroVia As Integer = CInt(Microsoft.VisualBasic.Left(Me.rodapeVia.Text, 1))
        Dim PgmtoId As String

        PgmtoId = Me.rodapeCodigoRecibo.Text
        Dim CodiogoCopia As String = Me.rodapeNumeroDaCopia.Text
        Dim estamosProgramando As Boolean = False
        Dim MostrarLogo As Boolean = True
        Dim mostrarValores As Boolean = True

        Dim DsAcertosEstoc As List(Of PagamentosRELATORIO)

        Dim DsAcertosEstocDetalhes As List(Of PgmtoMeiosPgmtoRELAT)

        DsAcertosEstoc = New List(Of PagamentosRELATORIO)

        DsAcertosEstocDetalhes = New List(Of PgmtoMeiosPgmtoRELAT)

        ' The copy number must be numeric text, or CInt throws before any query runs.
        DsAcertosEstoc = zz.LISTAR_TODOS_KILAPI_DADOS(Codigoduplo, NomeReporTeste, numeroVia, CInt(CodiogoCopia))

        DsAcertosEstocDetalhes = PgmtoMeiosPgmtoRELAT.LISTAR_TODOS_KILAPI_DADOS(Codigoduplo)

        Me.ReportViewer1.LocalReport.DataSources.Clear()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        ' The layout name selects both the embedded report and the dataset names. For example,
        ' "A4" gives PelvoBex.RGPagamentosA4.rdlc with DsPagamentosA4 and DsPagamentosFormasA4, and
        ' these must match the RDLC.
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RGPagamentos" & NomeReporTeste & ".rdlc"

        ' Each source is added before its Value is assigned again below. The values assigned after
        ' Add are what the report renders, so the second source ends up with the payment-method
        ' list.
        Dim rdsDsAcertosEstoc As ReportDataSource = New ReportDataSource("DsPagamentos" & NomeReporTeste, DsAcertosEstoc)
        Dim rdsDsAcertosEstocDetalhes As ReportDataSource = New ReportDataSource("DsPagamentosFormas" & NomeReporTeste, DsAcertosEstoc)

        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        Me.ReportViewer1.LocalReport.DataSources.Add(rdsDsAcertosEstoc)
        Me.ReportViewer1.LocalReport.DataSources.Add(rdsDsAcertosEstocDetalhes)

        rdsDsAcertosEstoc.Value = DsAcertosEstoc
        rdsDsAcertosEstocDetalhes.Value = DsAcertosEstocDetalhes

        Me.ReportViewer1.RefreshReport()

    End Sub

    Private Sub CARREGAR_PREFERENCIAS()

        ' CBool accepts "True", "False" or numeric text; anything else throws.
        Dim estamosProgramando As Boolean = CBool(rodapeEstouProgramando.Text)
        'PARAMETROS DO RECIBO

        If Me.rodapeCodigoRecibo.Text = "0" Or estamosProgramando = True Then
        Else
            rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_RE

        End If

        With (Me.ReportViewer1.LocalReport)

            ' Word and Excel are hidden from the export menu by setting the viewer's non-public
            ' m_isVisible field through reflection. The name match is exact after trimming, and it
            ' depends on that internal field being present.
            For Each item As RenderingExtension In .ListRenderingExtensions()

                If item.Name.Trim = "WORD" Or item.Name.Trim = "Excel" Then
                    Dim fieldInfo = item.GetType().GetField("m_isVisible", Reflection.BindingFlags.Instance Or
                                                        Reflection.BindingFlags.NonPublic)
                    fieldInfo.SetValue(item, False)

                End If
            Next

        End With
    End Sub

    Private Sub FrtReciboBig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The footer with the editable parameters is shown only in test mode.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeDuplicidade.Text = CStr(NAVEGANDO.NÓS_GOSTAMOS.DE_AGT.FACTURA_Numero_De_Copias)

        ' Must run before the report is built, because it can change the layout name that picks
        ' the RDLC.
        CARREGAR_PREFERENCIAS()


        With (Me.ReportViewer1.LocalReport)

            For Each item As RenderingExtension In .ListRenderingExtensions()

                If item.Name.Trim = "WORD" Or item.Name.Trim = "Excel" Then
                    Dim fieldInfo = item.GetType().GetField("m_isVisible", Reflection.BindingFlags.Instance Or
                                                        Reflection.BindingFlags.NonPublic)
                    fieldInfo.SetValue(item, False)

                End If
            Next

        End With


        CARREGAR_FACUTA_MESMO()

    End Sub

    ''' <summary>
    ''' Rebuilds the report from the current footer values, for example after editing them in test
    ''' mode.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        CARREGAR_FACUTA_MESMO()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The form closes once the dialog returns, whether or not printing was confirmed.
        ReportViewer1.PrintDialog()
        Me.Close()
    End Sub
End Class
