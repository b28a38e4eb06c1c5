''' <summary>
''' Opens a proforma preview form for a sale or service document and passes the document's
''' identifiers in as footer label text before showing it modally. The activity code is upper-cased
''' first, so the check ignores letter case. Any other activity code only shows an error message
''' box, and no form opens.
''' </summary>
Module ModuloENCOMENDINHA
    Public Sub CARREGAR_FACTURA(ByVal Actividade50 As String, ByVal IdTipoDoc50 As String, ByVal CodigoVenda50 As String, ByVal Via50 As Integer, ByVal Tamanho50 As String, ByVal Modelo50 As String, ByVal NumDuplicidade50 As Integer)

        Dim ActividadeMaiusculas As String = UCase(Actividade50)
        Dim MostrarFacturaShort As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.Venda_Previsualizar_facturinhas

        ' After upper-casing, the accepted codes are VD or VENDA for sales and PS or SERVICO for
        ' services; for example "venda" becomes "VENDA" and passes.
        If ActividadeMaiusculas = "VD" Or ActividadeMaiusculas = "VENDA" Or ActividadeMaiusculas = "PS" Or ActividadeMaiusculas = "SERVICO" Then

            ' Tamanho50 is compared case-sensitively, so "a4" takes the other branch. Both
            ' branches build the same form with the same footer values, so the size reaches the
            ' form only as footer text.
            If Tamanho50 = "A4" Then

                Dim FrmFacturaEncoA4 As New FrmProformaView2023
                With FrmFacturaEncoA4
                    .rodapeVia.Text = Via50.ToString
                    .rodapeCodigoFactura.Text = CodigoVenda50
                    .rodapeTamanho.Text = Tamanho50
                    .rodapeModelo.Text = Modelo50
                    .rodapeCodigoTipoDocumento.Text = IdTipoDoc50
                    .RodapeNumeroDaDuplicidade.Text = NumDuplicidade50
                    ' ShowDialog blocks the caller until the form closes, and each footer value is
                    ' set before it runs.
                    .ShowDialog()
                End With

            Else

                Dim FrmFacturaENCO3 As New FrmProformaView2023
                With FrmFacturaENCO3
                    .rodapeVia.Text = Via50.ToString
                    .rodapeCodigoFactura.Text = CodigoVenda50
                    .rodapeTamanho.Text = Tamanho50
                    .rodapeModelo.Text = Modelo50
                    .rodapeCodigoTipoDocumento.Text = IdTipoDoc50
                    .RodapeNumeroDaDuplicidade.Text = NumDuplicidade50
                    .ShowDialog()
                End With

            End If
            'Existe porque queremos abrir a facturinha para Pre-Visualizar conforme a ACTIVIDADE

        Else

            ' An unrecognised activity ends here: the two message parts are joined into one error
            ' box, and the sub returns without opening a form.
            Dim aya_1 As String = "O tipo de actividade que informou não é válido"
            Dim aya_2 As String = "Deveria ser (VD ou VENDA para Vendas) ou (PS ou SERVICO para SERVIÇOS)"

            Dim aya_3 As String = aya_1 & aya_2
            MessageBox.Show(aya_3,
                        "Notificação/For Developer",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Error)

        End If

    End Sub
End Module
