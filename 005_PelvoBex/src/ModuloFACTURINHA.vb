''' <summary>
''' Opens a short sale or service invoice form, passing the document's identifiers in as footer
''' label text and showing it modally. A global preview setting decides which of two invoice forms
''' is created. The activity code is upper-cased only for validation. An invalid code shows an error
''' message box instead of a form.
''' </summary>
Module ModuloFACTURINHA
    Public Sub CARREGAR_FACTURA(ByVal Actividade50 As String, ByVal IdTipoDoc50 As String, ByVal CodigoVenda50 As String, ByVal Via50 As Integer, ByVal Tamanho50 As String, ByVal Modelo50 As String, ByVal NumDuplicidade50 As Integer)

        Dim ActividadeMaiusculas As String = UCase(Actividade50)
        ' The preview setting is read on each call, so a change to it takes effect the next time
        ' an invoice is opened.
        Dim MostrarFacturaShort As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.Venda_Previsualizar_facturinhas

        ' The check uses the upper-cased code, so "ps" or "Servico" are accepted just like "PS" or
        ' "SERVICO".
        If ActividadeMaiusculas = "VD" Or ActividadeMaiusculas = "VENDA" Or ActividadeMaiusculas = "PS" Or ActividadeMaiusculas = "SERVICO" Then

            ' True creates FrmFacturaVendaShort23 and False creates FrmFacturaVendaShortNoShow23,
            ' and both receive the same seven footer values.
            If MostrarFacturaShort Then

                Dim FrmFacturaVendaShort As New FrmFacturaVendaShort23
                With FrmFacturaVendaShort
                    .rodapeVia.Text = Via50.ToString
                    ' The activity goes to the form as the caller wrote it, not upper-cased, so
                    ' "vd" reaches the footer as "vd".
                    .rodapeActividade.Text = Actividade50
                    .rodapeCodigoFactura.Text = CodigoVenda50
                    .rodapeTamanho.Text = Tamanho50
                    .rodapeModelo.Text = Modelo50
                    .rodapeCodigoTipoDocumento.Text = IdTipoDoc50
                    .rodapeDuplicidade.Text = NumDuplicidade50
                    .ShowDialog()
                End With
            Else
                Dim FrmFacturaVendaShortNoShow As New FrmFacturaVendaShortNoShow23
                With FrmFacturaVendaShortNoShow
                    .rodapeVia.Text = Via50.ToString
                    .rodapeActividade.Text = Actividade50
                    .rodapeCodigoFactura.Text = CodigoVenda50
                    .rodapeTamanho.Text = Tamanho50
                    .rodapeModelo.Text = Modelo50
                    .rodapeCodigoTipoDocumento.Text = IdTipoDoc50
                    .rodapeDuplicidade.Text = NumDuplicidade50
                    ' ShowDialog is modal, so CARREGAR_FACTURA does not return until this form is
                    ' closed.
                    .ShowDialog()
                End With

            End If
            'Existe porque queremos abrir a facturinha para Pre-Visualizar conforme a ACTIVIDADE

        Else

            ' An unrecognised activity ends here: the message parts are joined into one error box,
            ' and no invoice form is created.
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
