''' <summary>
''' Service-invoice form whose footer text boxes hold the invoice settings. On load it takes the
''' copy count from shared settings and picks the template name from the document type code. Its
''' buttons either print the shown report and close, or pass the footer values to a larger invoice
''' form shown modally, then close.
''' </summary>
Public Class FrmFacturaServicoShort23

    Private Sub CARREGAR_FACUTA_MESMO()

    End Sub

    Private Sub CARREGAR_PREFERENCIAS()
        Dim NomeDaFatura As String
        ' UCase makes the check case-insensitive, so "fr" also maps to the FR template; any other
        ' code, empty included, yields "Nenhum".
        If UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then
            NomeDaFatura = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_SERVICO
        ElseIf UCase(rodapeCodigoTipoDocumento.Text) = "FR" Then
            NomeDaFatura = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO
        Else
            NomeDaFatura = "Nenhum"
        End If
        rodapeModelo.Text = NomeDaFatura
    End Sub


    Private Sub FrmFacturaServicoShort23_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer is shown only while the test flag is on.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeNumeroDeCopias.Text = CStr(NAVEGANDO.NÓS_GOSTAMOS.DE_AGT.FACTURA_Numero_De_Copias)
        CARREGAR_PREFERENCIAS()
        CARREGAR_FACUTA_MESMO()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim FACTURA As New FrmFacturaBig2023
        FACTURA.rodapeActividade.Text = "PS"
        FACTURA.rodapeCodigoFactura.Text = Me.rodapeCodigoFactura.Text
        FACTURA.rodapeVia.Text = Me.rodapeVia.Text
        FACTURA.rodapeTamanho.Text = Me.rodapeTamanho.Text
        FACTURA.RodapeNumeroDaDuplicidade.Text = Me.rodapeDuplicidade.Text
        FACTURA.rodapenumerodeCopias.Text = Me.rodapeNumeroDeCopias.Text
        ' The FT service template is set whatever the document type, unlike the choice made on
        ' load.
        FACTURA.rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_SERVICO
        FACTURA.rodapeCodigoTipoDocumento.Text = Me.rodapeCodigoTipoDocumento.Text

        FACTURA.ShowDialog()
        ' A form shown with ShowDialog is not disposed on closing, so it is disposed here.
        FACTURA.Dispose()
        Me.Close()
    End Sub

    Private Sub botaoImprimir1_Click(sender As Object, e As EventArgs) Handles botaoImprimir1.Click
        ' The form closes once the dialog returns, whether the user printed or cancelled.
        Me.ReportViewer1.PrintDialog()
        Me.Close()
    End Sub

    Private Sub botaoRecarregar1_Click(sender As Object, e As EventArgs) Handles botaoRecarregar1.Click
        CARREGAR_FACUTA_MESMO()
    End Sub
End Class
