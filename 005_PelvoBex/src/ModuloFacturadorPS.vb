' Opens the print view of service ("PS") sales documents. The page size and model come from the
' DE_FACTURAS settings and depend on the document type. For A4 or GRANDE sizes,
' AbreRelatorio_de_PS passes its values to a form only as text in that form's footer controls and
' then shows it with ShowDialog. For any other size it hands the values to
' ModuloFACTURINHA.CARREGAR_FACTURA. AbreRelatorio_de_PS_Bilhetes skips the settings and always
' opens FrmFacturaAuto with fixed size and model values.
Imports PelvoBex.NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS
Module ModuloFacturadorPS


    Sub AbreRelatorio_de_PS(ByVal CodigoVenda50 As String, Via50 As Integer, ByVal Copias50 As Integer, ByVal EhProforma50 As Boolean, ByVal IdTipoDoc50 As String)
        Dim RelatorioQuePretendo As String = "FORA"
        Dim TamanhoQueQueroNessaFatura As String = ""
        Dim IdTipoDocumentoDaVenda As String
        Dim CodigoModeloFactura As String

        ' UCase makes the test case-insensitive, so "fr" takes the FR size; any other type,
        ' including FT or an empty string, takes the FT size.
        If UCase(IdTipoDoc50) = "FR" Then
            TamanhoQueQueroNessaFatura = NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_SERVICO
        Else
            TamanhoQueQueroNessaFatura = NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FT_SERVICO
        End If

        IdTipoDocumentoDaVenda = IdTipoDoc50

        ' Only the last character of the FR service model is kept, through CInt, so a model ending
        ' in "2" gives "2"; if that character is not a digit, CInt throws. Both FT and FR use this
        ' value in the form branches.
        CodigoModeloFactura = CInt(Right(NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO, 1))


        ' Only an A4 or GRANDE size opens a form here; any other size goes to CARREGAR_FACTURA.
        If UCase(TamanhoQueQueroNessaFatura) = "A4" Or UCase(TamanhoQueQueroNessaFatura) = "GRANDE" Then
            ' Within a large size, FT and FR open the full invoice form and any other type opens
            ' the proforma view.
            If UCase(IdTipoDocumentoDaVenda) = "FT" Or UCase(IdTipoDocumentoDaVenda) = "FR" Then
                Dim tela As FrmFacturaBig2023

                tela = New FrmFacturaBig2023
                tela.rodapeActividade.Text = "PS"
                tela.rodapeCodigoFactura.Text = CodigoVenda50
                ' Assigning the Boolean to Text stores it as "True" or "False" through implicit
                ' conversion.
                tela.rodapeEhProforma.Text = EhProforma50
                tela.rodapeModelo.Text = CodigoModeloFactura
                tela.rodapeTamanho.Text = TamanhoQueQueroNessaFatura
                tela.rodapeCodigoTipoDocumento.Text = IdTipoDocumentoDaVenda
                tela.RodapeNumeroDaDuplicidade.Text = Copias50
                tela.rodapeVia.Text = Via50
                tela.ShowDialog()
            Else
                Dim proforma As FrmProformaView2023

                proforma = New FrmProformaView2023
                proforma.rodapeActividade.Text = "PS"
                proforma.rodapeCodigoFactura.Text = CodigoVenda50
                ' This form gets no value from EhProforma50; this footer field is set to "False".
                proforma.rodapeEstouProgramando.Text = False
                proforma.rodapeModelo.Text = CodigoModeloFactura
                proforma.rodapeTamanho.Text = TamanhoQueQueroNessaFatura
                proforma.rodapeCodigoTipoDocumento.Text = IdTipoDocumentoDaVenda
                proforma.RodapeNumeroDaDuplicidade.Text = Copias50
                proforma.rodapeVia.Text = Via50
                proforma.ShowDialog()
            End If
        Else
            Dim IdActividade As String
            Dim CodigoVenda As String
            Dim CodigoModeloFactura2 As Integer

            ' Size and model are read again here, and the model is the whole setting rather than
            ' its last digit. FR settings are the default, and only FT replaces them.
            TamanhoQueQueroNessaFatura = NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_SERVICO
            CodigoModeloFactura = NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO

            If UCase(IdTipoDocumentoDaVenda) = "FT" Then
                TamanhoQueQueroNessaFatura = NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FT_SERVICO
                CodigoModeloFactura = NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_SERVICO
            End If

            IdActividade = "PS"
            CodigoVenda = CodigoVenda50
            ' The copies count goes to CARREGAR_FACTURA as its seventh argument.
            CodigoModeloFactura2 = Copias50

            ModuloFACTURINHA.CARREGAR_FACTURA(IdActividade, IdTipoDocumentoDaVenda, CodigoVenda, Via50, TamanhoQueQueroNessaFatura, CodigoModeloFactura, CodigoModeloFactura2)
        End If

    End Sub

    Sub AbreRelatorio_de_PS_Bilhetes(CodigoVenda50 As String, Via50 As Integer, ByVal Copias50 As Integer, ByVal EhProforma50 As Boolean, ByVal IdTipoDoc50 As String)
        ' The via is always 1, whatever the caller passes; the parameter is ByVal, so the caller's
        ' variable is unchanged.
        Via50 = 1
        Dim IdTipoDocumentoDaVenda As String = IdTipoDoc50
        Dim CodigoModeloFactura As String = "FR01"
        Dim IdActividade As String = "PS"
        Dim CodigoVenda As String = CodigoVenda50
        ' Tickets use the literal size "AG08" and model "FR01", and the form gets these literals
        ' directly.
        Dim TamanhoQueQueroNessaFatura As String = "AG08"
        Dim CodigoModeloFactura2 As Integer = 1

        Dim tela As FrmFacturaAuto = New FrmFacturaAuto
        tela.rodapeVia.Text = Via50.ToString
        tela.rodapeActividade.Text = "PS"
        tela.rodapeCodigoFactura.Text = CodigoVenda50
        tela.rodapeTamanho.Text = "AG08"
        tela.rodapeModelo.Text = "FR01"
        tela.rodapeCodigoTipoDocumento.Text = IdTipoDoc50
        ' The duplicate count sent to the form is always 1.
        tela.rodapeDuplicidade.Text = CodigoModeloFactura2
        tela.ShowDialog()
    End Sub


End Module
