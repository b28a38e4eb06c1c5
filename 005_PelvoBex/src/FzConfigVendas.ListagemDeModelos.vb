' Fills the invoice configuration control's combo boxes with the layout sizes and models stored
' for each document kind, and opens previews of those layouts. Sizes come first. LISTAR_TAMANHOS1
' loads the size aliases for each document type code into that type's size combo. Each
' LISTAR_MODELOS_* method then turns the chosen size alias into a size code and loads the matching
' model aliases. The VER_* methods read the size and model combos, plus the shared copy-count box
' where they use it, and pass them to a preview form or to a loader module with document code "0"
' and via "1", so the combos must be filled and chosen before a preview is opened.
Imports Lanrobex

Partial Public Class FzConfigVendas
    Inherits UserControl

    ''' <summary>
    ''' Previews or prints the invoice-receipt for goods. The copy count is read first and gates
    ''' both layouts. Text that is not a number is read as zero, so it reaches the message at the
    ''' end together with any count of zero or below.
    ''' </summary>
    Private Sub VER_FACTURA_RECIBO_DE_VENDA_DE_MERCADORIA()
        Dim nrDeCopias As Integer
        Integer.TryParse(TextoCopiasDaFactura.Text, nrDeCopias)
        If nrDeCopias > 0 Then
            ' nr_de_imp counts the dialogs shown so far, starting at 0, and is only read by the A4
            ' loop below.
            Dim nr_de_imp As Integer
            nr_de_imp = 0
            ' Only a size whose alias reads exactly "A4" opens the large preview form; any other
            ' alias, including an empty selection, goes to the loader module instead.
            If comboTamanhoFRVendaMercadoria.Text = "A4" Then

                ' frc is created once and reused for every copy, so the footer fields set here
                ' stay in place across all dialogs and only the copy number changes between them.
                Dim frc As New FrmFacturaBig2023
                frc.rodapeActividade.Text = "VD"
                frc.rodapeCodigoFactura.Text = "0"
                frc.rodapeTamanho.Text = comboTamanhoFRVendaMercadoria.Text
                frc.rodapeVia.Text = "1"
                frc.rodapeModelo.Text = comboModeloFRVendaMercadoria.Text
                frc.rodapeCodigoTipoDocumento.Text = "FR"
                ' Shows the form modally once per copy, and each ShowDialog blocks until that
                ' preview is closed. With nrDeCopias = 3 the footer number goes 1, 2, 3 and the
                ' form is shown three times.
                Do While (nr_de_imp < nrDeCopias)
                    nr_de_imp = nr_de_imp + 1
                    ' The integer is converted implicitly to text for the label, so 2 becomes "2".
                    frc.RodapeNumeroDaDuplicidade.Text = nr_de_imp
                    frc.ShowDialog()
                Loop
                ' Disposed only after the last copy, because closing a modal dialog does not
                ' dispose it and the same instance is reopened in the loop.
                frc.Dispose()

            Else

                ' Outside A4 the typed copy count only gates entry: the loader is called once,
                ' asking for one simultaneous copy of via 1.
                Dim actividade As String = "VD"
                Dim codigoFactura As String = "0"
                Dim tamanho As String = comboTamanhoFRVendaMercadoria.Text
                Dim modelo As String = comboModeloFRVendaMercadoria.Text
                Dim codigoTipoDocumento As String = "FR"
                Dim nrViaAimprimir As Integer = 1
                Dim nrCopiasPorImprimirSimultaneamente As Integer
                nrCopiasPorImprimirSimultaneamente = 1
                ' The arguments go in the order activity, document type, code, copies, size,
                ' model, via; the service and order previews pass them in the same order.
                ModuloFACTURINHA.CARREGAR_FACTURA(actividade, codigoTipoDocumento, codigoFactura, nrCopiasPorImprimirSimultaneamente, tamanho, modelo, nrViaAimprimir)

            End If


        Else
            ' Reached for zero, negative or non-numeric copy text, and nothing is opened.
            Dim mensagemzinha As String
            mensagemzinha = "Por favor, seleccione um número de cópias válido!" & vbCrLf &
                "O número de cópias deve estar dentro do intervalo da lista."
            MessageBox.Show(mensagemzinha, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Previews or prints the invoice-receipt for services with activity "PS", reading its own size
    ''' and model combos. Non-numeric copy text is read as 0 by TryParse and ends at the error
    ''' message, like a count of zero or below.
    ''' </summary>
    Private Sub VER_FACTURA_RECIBO_DE_VENDA_DE_SERVICOS()
        Dim nrDeCopias As Integer
        Integer.TryParse(TextoCopiasDaFactura.Text, nrDeCopias)
        If nrDeCopias > 0 Then
            ' Here the size check comes before the counter, so the counter exists only on the A4
            ' path.
            If comboTamanhoFRVendaServico.Text = "A4" Then

                Dim nr_de_imp As Integer
                nr_de_imp = 0
                Dim frc As New FrmFacturaBig2023
                frc.rodapeActividade.Text = "PS"
                frc.rodapeCodigoFactura.Text = "0"
                frc.rodapeTamanho.Text = comboTamanhoFRVendaServico.Text
                frc.rodapeVia.Text = "1"
                ' This footer flag marks the document as not a proforma, passed as the text
                ' "False"; the goods version does not set this field.
                frc.rodapeEhProforma.Text = "False"
                frc.rodapeModelo.Text = comboModeloFRVendaServico.Text
                frc.rodapeCodigoTipoDocumento.Text = "FR"

                ' The same copy loop as the goods preview: one modal showing per copy, numbered
                ' from 1 up to nrDeCopias, on one form instance.
                Do While (nr_de_imp < nrDeCopias)
                    nr_de_imp = nr_de_imp + 1
                    frc.RodapeNumeroDaDuplicidade.Text = nr_de_imp
                    frc.ShowDialog()
                Loop

            Else

                ' On the non-A4 path there is a single loader call for activity "PS", type "FR",
                ' code "0", one copy and via 1.
                Dim actividade As String = "PS"
                Dim codigoFactura As String = "0"
                Dim tamanho As String = comboTamanhoFRVendaServico.Text
                Dim modelo As String = comboModeloFRVendaServico.Text
                Dim codigoTipoDocumento As String = "FR"
                Dim nrViaAimprimir As Integer = 1
                Dim nrCopiasPorImprimirSimultaneamente As Integer
                nrCopiasPorImprimirSimultaneamente = 1
                ModuloFACTURINHA.CARREGAR_FACTURA(actividade, codigoTipoDocumento, codigoFactura, nrCopiasPorImprimirSimultaneamente, tamanho, modelo, nrViaAimprimir)
            End If


        Else
            ' The same message as the other copy-gated previews, shown when the count is not above
            ' zero.
            Dim mensagemzinha As String
            mensagemzinha = "Por favor, seleccione um número de cópias válido!" & vbCrLf &
                "O número de cópias deve estar dentro do intervalo da lista."
            MessageBox.Show(mensagemzinha, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    ''' <summary>
    ''' Opens the credit-note preview once, without reading the copy count or the size combo. Only
    ''' the model chosen in comboModeloNC is passed, together with activity "GERAL", type "NC", code
    ''' "0" and via 1.
    ''' </summary>
    Private Sub VER_NOTA_DE_CREDITO()

        Dim frc As New FrmNCView2023
        frc.rodapeActividade.Text = "GERAL"
        frc.rodapeCodigoFactura.Text = "0"
        frc.rodapeVia.Text = "1"
        frc.rodapeModelo.Text = comboModeloNC.Text
        frc.rodapeCodigoTipoDocumento.Text = "NC"
        ' Blocks until the preview window is closed.
        frc.ShowDialog()


    End Sub

    ''' <summary>
    ''' Opens the receipt preview through the receipt module with receipt code "0" and via "1". It
    ''' also passes a test-mode flag read from
    ''' NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste, and no copy-count gate applies.
    ''' </summary>
    Private Sub VER_recibo()
        Dim MODELO_RECIBO As String = comboTamanoRecibo.Text
        Dim codigoTamanho As String = comboModeloRecibo.Text
        Dim MODO_TESTE As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim verViaReciboOriginal As String = "1"
        Dim CODIGO_recibo As String = "0"
        ' The receipt copy count is fixed at 1 and does not depend on TextoCopiasDaFactura.
        Dim nr_de_confias As Integer = 1
        ModuloRelaritoRECIBO.CARREGAR_RECIBO(CODIGO_recibo, MODELO_RECIBO, codigoTamanho, verViaReciboOriginal, nr_de_confias, MODO_TESTE)
    End Sub


    ''' <summary>
    ''' Previews the order note (type "NE") with the same copy gate and A4 split as the
    ''' invoice-receipts, but through its own size and model combos.
    ''' </summary>
    Private Sub VER_FACTURA_DE_ENCOMENDA()
        Dim nrDeCopias As Integer
        Integer.TryParse(TextoCopiasDaFactura.Text, nrDeCopias)
        If nrDeCopias > 0 Then
            Dim nr_de_imp As Integer
            nr_de_imp = 0
            If comboTamanhoFREncomenda.Text = "A4" Then

                ' A4 orders use the proforma preview form; no activity footer is set on it, only
                ' code, size, via, model and type.
                Dim frc As New FrmProformaView2023
                frc.rodapeCodigoFactura.Text = "0"
                frc.rodapeTamanho.Text = comboTamanhoFREncomenda.Text
                frc.rodapeVia.Text = "1"
                frc.rodapeModelo.Text = comboModeloFREncomenda.Text
                frc.rodapeCodigoTipoDocumento.Text = "NE"
                ' Shows the form modally once per copy, numbered 1 to nrDeCopias, so "2" in the
                ' copy box shows the form twice.
                Do While (nr_de_imp < nrDeCopias)
                    nr_de_imp = nr_de_imp + 1
                    frc.RodapeNumeroDaDuplicidade.Text = nr_de_imp
                    frc.ShowDialog()
                Loop

            Else

                ' The non-A4 path sends activity "VD" with type "NE" to the order loader module,
                ' asking for one copy of via 1.
                Dim actividade As String = "VD"
                Dim codigoFactura As String = "0"
                Dim tamanho As String = comboTamanhoFREncomenda.Text
                Dim modelo As String = comboModeloFREncomenda.Text
                Dim codigoTipoDocumento As String = "NE"
                Dim nrViaAimprimir As Integer = 1
                Dim nrCopiasPorImprimirSimultaneamente As Integer
                nrCopiasPorImprimirSimultaneamente = 1
                ModuloENCOMENDINHA.CARREGAR_FACTURA(actividade, codigoTipoDocumento, codigoFactura, nrCopiasPorImprimirSimultaneamente, tamanho, modelo, nrViaAimprimir)
            End If


        Else
            ' Shown when the copy count parsed to zero or below.
            Dim mensagemzinha As String
            mensagemzinha = "Por favor, seleccione um número de cópias válido!" & vbCrLf &
                "O número de cópias deve estar dentro do intervalo da lista."
            MessageBox.Show(mensagemzinha, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub


    ''' <summary>
    ''' Refreshes the size combos for ten document type codes, using the same pattern each time. It
    ''' asks LocalTamanhoDeFactura for the size aliases of that code, replaces the combo's items
    ''' with them, then sets the selection and lock state according to how many came back.
    ''' </summary>
    Private Sub LISTAR_TAMANHOS1()
        Dim listaConfiguracoes As New List(Of String)
        ' The new list created on the previous line is replaced by the returned list, and the
        ' items below come from that result in the order returned.
        listaConfiguracoes = LocalTamanhoDeFactura.LISTAR_TODOS_APELIDOS_DESTE_TIPO_DE_DOCUMENTO("FTVM")
        ' Items are cleared first so that repeated calls do not pile up duplicate sizes.
        comboTamanhoFTVendaMercadoria.Items.Clear()
        For Each daLinha In listaConfiguracoes
            comboTamanhoFTVendaMercadoria.Items.Add(daLinha)

        Next
        ' With exactly one alias, it is selected and the combo is disabled, since there is no
        ' choice to make. With zero or several aliases, nothing is selected and the combo stays
        ' enabled; with zero items, index -1 is the only valid value.
        If listaConfiguracoes.Count = 1 Then
            comboTamanhoFTVendaMercadoria.SelectedIndex = 0
            comboTamanhoFTVendaMercadoria.Enabled = False
        Else
            comboTamanhoFTVendaMercadoria.SelectedIndex = -1
            comboTamanhoFTVendaMercadoria.Enabled = True
        End If


        Dim listaFTVendaServico As New List(Of String)
        ' Service invoices use code "FTPS", with the same one-alias rule.
        listaFTVendaServico = LocalTamanhoDeFactura.LISTAR_TODOS_APELIDOS_DESTE_TIPO_DE_DOCUMENTO("FTPS")
        comboTamanhoFTVendaServico.Items.Clear()
        For Each daLinha In listaFTVendaServico
            comboTamanhoFTVendaServico.Items.Add(daLinha)
        Next
        If listaFTVendaServico.Count = 1 Then
            comboTamanhoFTVendaServico.SelectedIndex = 0
            comboTamanhoFTVendaServico.Enabled = False
        Else
            comboTamanhoFTVendaServico.SelectedIndex = -1
            comboTamanhoFTVendaServico.Enabled = True
        End If


        Dim listaFRVendaMercadoria As New List(Of String)
        ' Goods invoice-receipts use code "FRVM"; this combo's text is what
        ' VER_FACTURA_RECIBO_DE_VENDA_DE_MERCADORIA compares with "A4".
        listaFRVendaMercadoria = LocalTamanhoDeFactura.LISTAR_TODOS_APELIDOS_DESTE_TIPO_DE_DOCUMENTO("FRVM")
        comboTamanhoFRVendaMercadoria.Items.Clear()
        For Each daLinha In listaFRVendaMercadoria
            comboTamanhoFRVendaMercadoria.Items.Add(daLinha)

        Next
        If listaFRVendaMercadoria.Count = 1 Then
            comboTamanhoFRVendaMercadoria.SelectedIndex = 0
            comboTamanhoFRVendaMercadoria.Enabled = False
        Else
            comboTamanhoFRVendaMercadoria.SelectedIndex = -1
            comboTamanhoFRVendaMercadoria.Enabled = True
        End If


        Dim listaFRVendaServico As New List(Of String)
        ' Service invoice-receipts use code "FRPS", which feeds the size check in the services
        ' preview.
        listaFRVendaServico = LocalTamanhoDeFactura.LISTAR_TODOS_APELIDOS_DESTE_TIPO_DE_DOCUMENTO("FRPS")
        comboTamanhoFRVendaServico.Items.Clear()
        For Each daLinha In listaFRVendaServico
            comboTamanhoFRVendaServico.Items.Add(daLinha)

        Next
        If listaFRVendaServico.Count = 1 Then
            comboTamanhoFRVendaServico.SelectedIndex = 0
            comboTamanhoFRVendaServico.Enabled = False
        Else
            comboTamanhoFRVendaServico.SelectedIndex = -1
            comboTamanhoFRVendaServico.Enabled = True
        End If


        Dim listaConfiguracoesFE As New List(Of String)
        ' Order notes use code "ENCO", which feeds the size check in VER_FACTURA_DE_ENCOMENDA.
        listaConfiguracoesFE = LocalTamanhoDeFactura.LISTAR_TODOS_APELIDOS_DESTE_TIPO_DE_DOCUMENTO("ENCO")
        comboTamanhoFREncomenda.Items.Clear()
        For Each daLinha In listaConfiguracoesFE
            comboTamanhoFREncomenda.Items.Add(daLinha)
        Next
        If listaConfiguracoesFE.Count = 1 Then
            comboTamanhoFREncomenda.SelectedIndex = 0
            comboTamanhoFREncomenda.Enabled = False
        Else
            comboTamanhoFREncomenda.SelectedIndex = -1
            comboTamanhoFREncomenda.Enabled = True
        End If


        Dim listaPPPs As New List(Of String)
        ' The proforma codes "PROFPS" and "PROFVD" fill separate combos, comboTamanhoPPPs and
        ' comboTamanhoPP.
        listaPPPs = LocalTamanhoDeFactura.LISTAR_TODOS_APELIDOS_DESTE_TIPO_DE_DOCUMENTO("PROFPS")
        comboTamanhoPPPs.Items.Clear()
        For Each daLinha In listaPPPs
            comboTamanhoPPPs.Items.Add(daLinha)
        Next
        If listaPPPs.Count = 1 Then
            comboTamanhoPPPs.SelectedIndex = 0
            comboTamanhoPPPs.Enabled = False
        Else
            comboTamanhoPPPs.SelectedIndex = -1
            comboTamanhoPPPs.Enabled = True
        End If


        Dim listaPP As New List(Of String)
        listaPP = LocalTamanhoDeFactura.LISTAR_TODOS_APELIDOS_DESTE_TIPO_DE_DOCUMENTO("PROFVD")
        comboTamanhoPP.Items.Clear()
        For Each daLinha In listaPP
            comboTamanhoPP.Items.Add(daLinha)
        Next
        If listaPP.Count = 1 Then
            comboTamanhoPP.SelectedIndex = 0
            comboTamanhoPP.Enabled = False
        Else
            comboTamanhoPP.SelectedIndex = -1
            comboTamanhoPP.Enabled = True
        End If


        Dim listaNC As New List(Of String)
        ' Credit notes ("NCGERAL") and debit notes ("NDGERAL") each get their own size combo.
        listaNC = LocalTamanhoDeFactura.LISTAR_TODOS_APELIDOS_DESTE_TIPO_DE_DOCUMENTO("NCGERAL")
        comboTamanhoNC.Items.Clear()
        For Each daLinha In listaNC
            comboTamanhoNC.Items.Add(daLinha)
        Next
        If listaNC.Count = 1 Then
            comboTamanhoNC.SelectedIndex = 0
            comboTamanhoNC.Enabled = False
        Else
            comboTamanhoNC.SelectedIndex = -1
            comboTamanhoNC.Enabled = True
        End If


        Dim listaND As New List(Of String)
        listaND = LocalTamanhoDeFactura.LISTAR_TODOS_APELIDOS_DESTE_TIPO_DE_DOCUMENTO("NDGERAL")
        comboTamanhoND.Items.Clear()
        For Each daLinha In listaND
            comboTamanhoND.Items.Add(daLinha)
        Next
        If listaND.Count = 1 Then
            comboTamanhoND.SelectedIndex = 0
            comboTamanhoND.Enabled = False
        Else
            comboTamanhoND.SelectedIndex = -1
            comboTamanhoND.Enabled = True
        End If


        Dim listaRE As New List(Of String)
        ' Receipts use code "REGERAL"; comboTamanoRecibo feeds LISTAR_MODELOS_DE_RECIBO and
        ' VER_recibo.
        listaRE = LocalTamanhoDeFactura.LISTAR_TODOS_APELIDOS_DESTE_TIPO_DE_DOCUMENTO("REGERAL")
        comboTamanoRecibo.Items.Clear()
        For Each daLinha In listaRE
            comboTamanoRecibo.Items.Add(daLinha)
        Next
        If listaRE.Count = 1 Then
            comboTamanoRecibo.SelectedIndex = 0
            comboTamanoRecibo.Enabled = False
        Else
            comboTamanoRecibo.SelectedIndex = -1
            comboTamanoRecibo.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Loads the model aliases for goods invoices at the chosen size. The size combo holds an
    ''' alias, so BUSCAR_CODIGO_POR_APELIDO first turns it into a size code under type "FTVM". That
    ''' code, held in tamanhoApelido, is what LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO receives along
    ''' with the same type.
    ''' </summary>
    Private Sub LISTAR_MODELOS_DE_FACTURA_DE_MERCADORIA()
        ' Empty size text skips the lookup entirely: the label turns red and the model combo keeps
        ' whatever items it already had.
        If comboTamanhoFTVendaMercadoria.Text.Length > 0 Then
            Dim actividade As String = "FTVM"
            Dim tamanhoApelido As String = LocalTamanhoDeFactura.BUSCAR_CODIGO_POR_APELIDO(actividade, comboTamanhoFTVendaMercadoria.Text)
            Dim modeloApelido As New List(Of String)
            modeloApelido = LocalModeloDeFactura.LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO(actividade, tamanhoApelido)
            ' Items are replaced rather than appended, and no model is selected here.
            comboModeloFTVendaMercadoria.Items.Clear()
            For Each daLinha In modeloApelido
                comboModeloFTVendaMercadoria.Items.Add(daLinha)
            Next
            ' The green "ready" label is set whenever a size was present, even if the model list
            ' came back empty.
            legendaComentarioFTVMercadoria.Text = "Os dados estão prontos"
            legendaComentarioFTVMercadoria.ForeColor = Color.Green
        Else
            legendaComentarioFTVMercadoria.Text = "Deve seleccionar o tamanho da factura"
            legendaComentarioFTVMercadoria.ForeColor = Color.Red
        End If
    End Sub


    ''' <summary>
    ''' Follows the same size-to-code-to-models path as the goods version, with type "FTPS" and the
    ''' service combos and label.
    ''' </summary>
    Private Sub LISTAR_MODELOS_DE_FACTURA_DE_Servico()
        If comboTamanhoFTVendaServico.Text.Length > 0 Then
            Dim actividade As String = "FTPS"
            Dim tamanhoApelido As String = LocalTamanhoDeFactura.BUSCAR_CODIGO_POR_APELIDO(actividade, comboTamanhoFTVendaServico.Text)
            Dim modeloApelido As New List(Of String)
            modeloApelido = LocalModeloDeFactura.LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO(actividade, tamanhoApelido)
            comboModeloFTVendaServico.Items.Clear()
            For Each daLinha In modeloApelido
                comboModeloFTVendaServico.Items.Add(daLinha)
            Next
            legendaComentarioFTVServico.Text = "Os dados estão prontos"
            legendaComentarioFTVServico.ForeColor = Color.Green
        Else
            legendaComentarioFTVServico.Text = "Deve seleccionar o tamanho da factura"
            legendaComentarioFTVServico.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Follows the same path with type "FRVM"; the model chosen here is read by the goods
    ''' invoice-receipt preview.
    ''' </summary>
    Private Sub LISTAR_MODELOS_DE_FACTURA_recibo_DE_MERCADORIA()
        If comboTamanhoFRVendaMercadoria.Text.Length > 0 Then
            Dim actividade As String = "FRVM"
            Dim tamanhoApelido As String = LocalTamanhoDeFactura.BUSCAR_CODIGO_POR_APELIDO(actividade, comboTamanhoFRVendaMercadoria.Text)
            Dim modeloApelido As New List(Of String)
            modeloApelido = LocalModeloDeFactura.LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO(actividade, tamanhoApelido)
            comboModeloFRVendaMercadoria.Items.Clear()
            For Each daLinha In modeloApelido
                comboModeloFRVendaMercadoria.Items.Add(daLinha)
            Next
            legendaComentarioFRVMercadoria.Text = "Os dados estão prontos"
            legendaComentarioFRVMercadoria.ForeColor = Color.Green
        Else
            legendaComentarioFRVMercadoria.Text = "Deve seleccionar o tamanho da factura"
            legendaComentarioFRVMercadoria.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Follows the same path with type "FRPS"; its model combo feeds the services invoice-receipt
    ''' preview.
    ''' </summary>
    Private Sub LISTAR_MODELOS_DE_FACTURA_recibo_DE_SERVICO()
        If comboTamanhoFRVendaServico.Text.Length > 0 Then
            Dim actividade As String = "FRPS"
            Dim tamanhoApelido As String = LocalTamanhoDeFactura.BUSCAR_CODIGO_POR_APELIDO(actividade, comboTamanhoFRVendaServico.Text)
            Dim modeloApelido As New List(Of String)
            modeloApelido = LocalModeloDeFactura.LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO(actividade, tamanhoApelido)
            comboModeloFRVendaServico.Items.Clear()
            For Each daLinha In modeloApelido
                comboModeloFRVendaServico.Items.Add(daLinha)
            Next
            legendaComentarioFRVServico.Text = "Os dados estão prontos"
            legendaComentarioFRVServico.ForeColor = Color.Green
        Else
            legendaComentarioFRVServico.Text = "Deve seleccionar o tamanho da factura"
            legendaComentarioFRVServico.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Follows the same path with type "REGERAL" for receipts; comboModeloRecibo is read by
    ''' VER_recibo.
    ''' </summary>
    Private Sub LISTAR_MODELOS_DE_RECIBO()
        If comboTamanoRecibo.Text.Length > 0 Then
            Dim actividade As String = "REGERAL"
            Dim tamanhoApelido As String = LocalTamanhoDeFactura.BUSCAR_CODIGO_POR_APELIDO(actividade, comboTamanoRecibo.Text)
            Dim modeloApelido As New List(Of String)
            modeloApelido = LocalModeloDeFactura.LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO(actividade, tamanhoApelido)
            comboModeloRecibo.Items.Clear()
            For Each daLinha In modeloApelido
                comboModeloRecibo.Items.Add(daLinha)
            Next
            legendaComentarioRecibo.Text = "Os dados estão prontos"
            legendaComentarioRecibo.ForeColor = Color.Green
        Else
            legendaComentarioRecibo.Text = "Deve seleccionar o tamanho da factura"
            legendaComentarioRecibo.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Follows the same path with type "NCGERAL"; comboModeloNC is the only combo
    ''' VER_NOTA_DE_CREDITO reads.
    ''' </summary>
    Private Sub LISTAR_MODELOS_DE_NC()
        If comboTamanhoNC.Text.Length > 0 Then
            Dim actividade As String = "NCGERAL"
            Dim tamanhoApelido As String = LocalTamanhoDeFactura.BUSCAR_CODIGO_POR_APELIDO(actividade, comboTamanhoNC.Text)
            Dim modeloApelido As New List(Of String)
            modeloApelido = LocalModeloDeFactura.LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO(actividade, tamanhoApelido)
            comboModeloNC.Items.Clear()
            For Each daLinha In modeloApelido
                comboModeloNC.Items.Add(daLinha)
            Next
            legendaComentarioNC.Text = "Os dados estão prontos"
            legendaComentarioNC.ForeColor = Color.Green
        Else
            legendaComentarioNC.Text = "Deve seleccionar o tamanho da factura"
            legendaComentarioNC.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Follows the same path with type "NDGERAL" for the debit-note combos.
    ''' </summary>
    Private Sub LISTAR_MODELOS_DE_ND()
        If comboTamanhoND.Text.Length > 0 Then
            Dim actividade As String = "NDGERAL"
            Dim tamanhoApelido As String = LocalTamanhoDeFactura.BUSCAR_CODIGO_POR_APELIDO(actividade, comboTamanhoND.Text)
            Dim modeloApelido As New List(Of String)
            modeloApelido = LocalModeloDeFactura.LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO(actividade, tamanhoApelido)
            comboModeloND.Items.Clear()
            For Each daLinha In modeloApelido
                comboModeloND.Items.Add(daLinha)
            Next
            legendaComentarioND.Text = "Os dados estão prontos"
            legendaComentarioND.ForeColor = Color.Green
        Else
            legendaComentarioND.Text = "Deve seleccionar o tamanho da factura"
            legendaComentarioND.ForeColor = Color.Red
        End If
    End Sub


    ''' <summary>
    ''' Follows the same path with type "ENCO"; comboModeloFREncomenda is read by
    ''' VER_FACTURA_DE_ENCOMENDA.
    ''' </summary>
    Private Sub LISTAR_MODELOS_DE_ENCO()
        If comboTamanhoFREncomenda.Text.Length > 0 Then
            Dim actividade As String = "ENCO"
            Dim tamanhoApelido As String = LocalTamanhoDeFactura.BUSCAR_CODIGO_POR_APELIDO(actividade, comboTamanhoFREncomenda.Text)
            Dim modeloApelido As New List(Of String)
            modeloApelido = LocalModeloDeFactura.LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO(actividade, tamanhoApelido)
            comboModeloFREncomenda.Items.Clear()
            For Each daLinha In modeloApelido
                comboModeloFREncomenda.Items.Add(daLinha)
            Next
            legendaComentarioFREncomenda.Text = "Os dados estão prontos"
            legendaComentarioFREncomenda.ForeColor = Color.Green
        Else
            legendaComentarioFREncomenda.Text = "Deve seleccionar o tamanho da factura"
            legendaComentarioFREncomenda.ForeColor = Color.Red
        End If
    End Sub


    ''' <summary>
    ''' Follows the same path with type "PROFVD", filling comboModeloPP.
    ''' </summary>
    Private Sub LISTAR_MODELOS_DE_PROFORMA_MERCADORIA()
        If comboTamanhoPP.Text.Length > 0 Then
            Dim actividade As String = "PROFVD"
            Dim tamanhoApelido As String = LocalTamanhoDeFactura.BUSCAR_CODIGO_POR_APELIDO(actividade, comboTamanhoPP.Text)
            Dim modeloApelido As New List(Of String)
            modeloApelido = LocalModeloDeFactura.LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO(actividade, tamanhoApelido)
            comboModeloPP.Items.Clear()
            For Each daLinha In modeloApelido
                comboModeloPP.Items.Add(daLinha)
            Next
            legendaComentarioPP.Text = "Os dados estão prontos"
            legendaComentarioPP.ForeColor = Color.Green
        Else
            legendaComentarioPP.Text = "Deve seleccionar o tamanho da factura"
            legendaComentarioPP.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Follows the same path with type "PROFPS", filling comboModeloPPPs.
    ''' </summary>
    Private Sub LISTAR_MODELOS_DE_PROFORMA_SERVICO()
        If comboTamanhoPPPs.Text.Length > 0 Then
            Dim actividade As String = "PROFPS"
            Dim tamanhoApelido As String = LocalTamanhoDeFactura.BUSCAR_CODIGO_POR_APELIDO(actividade, comboTamanhoPPPs.Text)
            Dim modeloApelido As New List(Of String)
            modeloApelido = LocalModeloDeFactura.LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO(actividade, tamanhoApelido)
            comboModeloPPPs.Items.Clear()
            For Each daLinha In modeloApelido
                comboModeloPPPs.Items.Add(daLinha)
            Next
            legendaComentarioPPPs.Text = "Os dados estão prontos"
            legendaComentarioPPPs.ForeColor = Color.Green
        Else
            legendaComentarioPPPs.Text = "Deve seleccionar o tamanho da factura"
            legendaComentarioPPPs.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the note model lists by calling five listing methods in turn, starting with the
    ''' delivery notes for products.
    ''' </summary>
    Private Sub LISTAR_NOVAS_NOTAS()
        LISTAR_NOTAS_DE_ENTREGA_DE_RPDUTOS1()
        LISTAR_NOTAS_DE_ENTREGA_DE_PS1()
        LISTAR_NOTAS_DE_garantia_de_produtos1()
        LISTAR_NOTAS_DE_garantia_de_pS1()
        LISTAR_NOTAS_DE_cobranca_geral1()

    End Sub

    ''' <summary>
    ''' Unlike the invoice listings, the size code is fixed at "TGRVDA4" and no size combo or alias
    ''' lookup is involved; the models for type "GRVD" at that size fill comboNotaDeEntregaVD.
    ''' </summary>
    Private Sub LISTAR_NOTAS_DE_ENTREGA_DE_RPDUTOS1()
        Dim tamanhoApelido As String = "TGRVDA4"
        Dim actividade As String = "GRVD"
        Dim modeloApelido As New List(Of String)
        modeloApelido = LocalModeloDeFactura.LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO(actividade, tamanhoApelido)
        ' The combo is cleared first so that repeated calls replace the list; no item is selected
        ' and no status label is changed.
        comboNotaDeEntregaVD.Items.Clear()
        For Each daLinha In modeloApelido
            comboNotaDeEntregaVD.Items.Add(daLinha)
        Next

    End Sub

End Class
