' Handles the events of a sales-settings user control. Each size combo change and each view link
' click is forwarded to a listing or viewing routine, and the save button is forwarded to the
' preference update routine. Four listing routines fill template combos with the aliases that
' Lanrobex.LocalModeloDeFactura returns for a fixed type and size code pair. Five links open a
' note preview form modally with code "0" and copy "1", pass it the model currently in the
' matching combo, and dispose it after it closes. A load routine copies stored preferences into
' checkboxes, prefix text boxes and combos.
Partial Public Class FzConfigVendas
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Fills comboNotaDeEntregaPS with the aliases stored for type "GRPS" and size "TGRPSA4". The
    ''' next three listing routines follow the same steps with their own codes and target combo.
    ''' </summary>
    Private Sub LISTAR_NOTAS_DE_ENTREGA_DE_PS1()


        Dim Tamanho As String = "TGRPSA4"
        Dim tipo As String = "GRPS"
        Dim t As New List(Of String)
        Dim temp As String
        ' The returned list replaces the empty one created at declaration, and it must not be
        ' Nothing because the loop below iterates it directly.
        t = Lanrobex.LocalModeloDeFactura.LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO(tipo, Tamanho)
        ' Clearing first keeps repeated calls from appending duplicate aliases, and an empty
        ' result leaves the combo with no items.
        comboNotaDeEntregaPS.Items.Clear()
        For Each temp In t
            ' Aliases are added in the order returned, so the combo shows them in lookup order.
            comboNotaDeEntregaPS.Items.Add(temp)
        Next

    End Sub
    ''' <summary>
    ''' Same flow for guarantee letters, using type "NGVD" and size "TNGVD" to fill
    ''' comboCartaDeGarantiaVD.
    ''' </summary>
    Private Sub LISTAR_NOTAS_DE_garantia_de_produtos1()


        Dim Tamanho As String = "TNGVD"
        Dim tipo As String = "NGVD"
        Dim t As New List(Of String)
        Dim temp As String
        t = Lanrobex.LocalModeloDeFactura.LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO(tipo, Tamanho)
        comboCartaDeGarantiaVD.Items.Clear()
        For Each temp In t
            comboCartaDeGarantiaVD.Items.Add(temp)
        Next

    End Sub
    ''' <summary>
    ''' Fills comboCartaDeGarantiaPS, passing "TNGPS" as both the type and the size to the lookup.
    ''' </summary>
    Private Sub LISTAR_NOTAS_DE_garantia_de_pS1()


        Dim Tamanho As String = "TNGPS"
        Dim tipo As String = "TNGPS"
        Dim t As New List(Of String)
        Dim temp As String
        t = Lanrobex.LocalModeloDeFactura.LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO(tipo, Tamanho)
        comboCartaDeGarantiaPS.Items.Clear()
        For Each temp In t
            comboCartaDeGarantiaPS.Items.Add(temp)
        Next

    End Sub

    ''' <summary>
    ''' Fills comboNotaDeCobranca, whose text LinkLabel4 later sends to the collection-note preview,
    ''' using type "ACGERAL" and size "TACGERAL".
    ''' </summary>
    Private Sub LISTAR_NOTAS_DE_cobranca_geral1()


        Dim Tamanho As String = "TACGERAL"
        Dim tipo As String = "ACGERAL"
        Dim t As New List(Of String)
        Dim temp As String
        t = Lanrobex.LocalModeloDeFactura.LISTAR_APELIDOS_DESTE_TIPO_E_TAMANHO(tipo, Tamanho)
        comboNotaDeCobranca.Items.Clear()
        For Each temp In t
            comboNotaDeCobranca.Items.Add(temp)
        Next

    End Sub

    ''' <summary>
    ''' Each size combo's change handler forwards to its LISTAR_ routine with no logic of its own,
    ''' so any filtering by size happens in that routine.
    ''' </summary>
    Private Sub comboTamanhoFTVendaMercadoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTamanhoFTVendaMercadoria.SelectedIndexChanged
        LISTAR_MODELOS_DE_FACTURA_DE_MERCADORIA()
    End Sub

    ''' <summary>
    ''' View links likewise forward to VER_ routines, and these handlers ignore sender and event
    ''' data.
    ''' </summary>
    Private Sub botaoVerFacturaDeVendaMercadoria_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoVerFacturaDeVendaMercadoria.LinkClicked

        VER_FACTURA_DE_VENDA_DE_MERCADORIA()
    End Sub

    Private Sub botaoVerFRDeVendaMercadoria_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoVerFRDeVendaMercadoria.LinkClicked
        VER_FACTURA_RECIBO_DE_VENDA_DE_MERCADORIA()

    End Sub

    Private Sub botaoVerFRDeEncomenda_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoVerFRDeEncomenda.LinkClicked
        VER_FACTURA_DE_ENCOMENDA()
    End Sub

    Private Sub botaoVerNC_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoVerNC.LinkClicked
        VER_NOTA_DE_CREDITO()

    End Sub

    Private Sub comboTamanhoFRVendaMercadoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTamanhoFRVendaMercadoria.SelectedIndexChanged
        LISTAR_MODELOS_DE_FACTURA_recibo_DE_MERCADORIA()
    End Sub

    Private Sub comboTamanoRecibo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTamanoRecibo.SelectedIndexChanged
        LISTAR_MODELOS_DE_RECIBO()
    End Sub

    Private Sub comboTamanhoFREncomenda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTamanhoFREncomenda.SelectedIndexChanged

        LISTAR_MODELOS_DE_ENCO()

    End Sub

    Private Sub comboTamanhoNC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTamanhoNC.SelectedIndexChanged
        LISTAR_MODELOS_DE_NC()

    End Sub

    Private Sub comboTamanhoND_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTamanhoND.SelectedIndexChanged
        LISTAR_MODELOS_DE_ND()
    End Sub

    Private Sub botaoVerReciboPagamento_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoVerReciboPagamento.LinkClicked
        VER_recibo()


    End Sub

    Private Sub botaoGerir_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoGerir.LinkClicked
        ' ShowDialog blocks until the dialog closes, and Dispose is needed because a form shown
        ' with ShowDialog is not disposed when it closes.
        Dim tela As New FrmFormasPgmto
        tela.ShowDialog()
        tela.Dispose()
    End Sub

    Private Sub LinkLabel1_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ABRIR_CATEGORIA_DE_PRODUTOS()

    End Sub

    Private Sub comboTamanhoPP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTamanhoPP.SelectedIndexChanged
        LISTAR_MODELOS_DE_PROFORMA_MERCADORIA()

    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        VER_FACTURA_PROFORMA_MERCADORIA()

    End Sub

    ''' <summary>
    ''' Saving is delegated entirely, and this handler runs no checks before the update routine.
    ''' </summary>
    Private Sub botaoSalvar_Click(sender As Object, e As EventArgs) Handles botaoSalvar.Click
        ACTUALIZAR_PREFERENCIAS_DA_FACTURA_DE_VENDA()
    End Sub

    Private Sub comboTamanhoFTVendaServico_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTamanhoFTVendaServico.SelectedIndexChanged
        LISTAR_MODELOS_DE_FACTURA_DE_Servico()
    End Sub

    Private Sub comboTamanhoFRVendaServico_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTamanhoFRVendaServico.SelectedIndexChanged
        LISTAR_MODELOS_DE_FACTURA_recibo_DE_SERVICO()

    End Sub

    Private Sub botaoVerFacturaDeVendaServico_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoVerFacturaDeVendaServico.LinkClicked
        VER_FACTURA_DE_VENDA_DE_SERVICO()

    End Sub

    Private Sub botaoVerFRDeVendaServico_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoVerFRDeVendaServico.LinkClicked
        VER_FACTURA_RECIBO_DE_VENDA_DE_SERVICOS()

    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        VER_FACTURA_PROFORMA_SERVICO()

    End Sub

    Private Sub comboTamanhoPPPs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTamanhoPPPs.SelectedIndexChanged
        LISTAR_MODELOS_DE_PROFORMA_SERVICO()

    End Sub

    ''' <summary>
    ''' Copies stored PS preferences into six controls: two checkboxes, two prefix text boxes and
    ''' two combos.
    ''' </summary>
    Private Sub CARREGAR_PREFERENCIAS_DE_PS()

        ' Código Para carregar preferências de PS
        Dim preferencia_de_ps As New Lanrobex.PreferenciasDePS(dalbenia.String_de_Conexao)
        ' The object built on the previous line is replaced by the value returned here, so the
        ' controls reflect only what this call returns.
        preferencia_de_ps = kk.BUSCAR_PREFERENCIAS_da_factura

        selectorPrecoEstatico.Checked = preferencia_de_ps.PS_Toda_Ps_Tem_Preco_Estatico
        selectorObrigarDescricao.Checked = preferencia_de_ps.PS_AddDestalhesDeTalhados
        textoPrefixoDaFacturaNormal.Text = preferencia_de_ps.Prefixo_Factura_Normal
        textoPrefixoDaFacturaProforma.Text = preferencia_de_ps.Prefixo_Factura_proforma
        ' Combo values are set through Text rather than a selected index, so each stored value is
        ' applied by its string.
        comboAreasDeServico.Text = preferencia_de_ps.Area_de_Actuacao
        comboNomrDaProforma.Text = preferencia_de_ps.NomeDaProforma

    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked

        Dim OBJECTO_LOCAL_PARA_VIZUALIZACAO As New FrmNCBView
        ' The preview gets its inputs through footer labels: fixed code "0", copy "1", the text
        ' "Teste", and the model name from comboNotaDeCobranca.
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeCodigoNotaCobranca.Text = "0"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeVia.Text = "1"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeTestando.Text = "Teste"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeModelo.Text = comboNotaDeCobranca.Text
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.ShowDialog()
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.Dispose()

    End Sub

    Private Sub LinkLabel5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Dim OBJECTO_LOCAL_PARA_VIZUALIZACAO As New FrmNotasView2023

        ' The activity and document-type codes tell these previews apart. LinkLabel5 sends "VD"
        ' with "SNE", LinkLabel6 sends "VD" with "SNG", LinkLabel11 sends "PS" with "SNE", and
        ' LinkLabel7 sends "PS" with "SNG", each with its own combo's model.
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeActividade.Text = "VD"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeCodigoFactura.Text = "0"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeVia.Text = "1"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeCodigoTipoDocumento.Text = "SNE"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeModelo.Text = comboNotaDeEntregaVD.Text
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.ShowDialog()
        ' As in the other preview handlers, disposal follows ShowDialog, so each click creates and
        ' releases a fresh form.
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.Dispose()

    End Sub

    Private Sub LinkLabel6_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Dim OBJECTO_LOCAL_PARA_VIZUALIZACAO As New FrmNotasView2023
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeActividade.Text = "VD"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeCodigoFactura.Text = "0"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeVia.Text = "1"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeCodigoTipoDocumento.Text = "SNG"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeModelo.Text = comboCartaDeGarantiaVD.Text
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.ShowDialog()
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.Dispose()
    End Sub

    Private Sub LinkLabel11_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel11.LinkClicked
        Dim OBJECTO_LOCAL_PARA_VIZUALIZACAO As New FrmNotasView2023
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeActividade.Text = "PS"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeCodigoFactura.Text = "0"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeVia.Text = "1"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeCodigoTipoDocumento.Text = "SNE"
        ' Reads comboNotaDeEntregaPS, which LISTAR_NOTAS_DE_ENTREGA_DE_PS1 fills with the "GRPS"
        ' aliases.
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeModelo.Text = comboNotaDeEntregaPS.Text
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.ShowDialog()
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.Dispose()

    End Sub

    Private Sub LinkLabel7_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        Dim OBJECTO_LOCAL_PARA_VIZUALIZACAO As New FrmNotasView2023
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeActividade.Text = "PS"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeCodigoFactura.Text = "0"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeVia.Text = "1"
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeCodigoTipoDocumento.Text = "SNG"
        ' Reads comboCartaDeGarantiaPS, which is filled by the routine that passes "TNGPS" to the
        ' lookup.
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.rodapeModelo.Text = comboCartaDeGarantiaPS.Text
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.ShowDialog()
        OBJECTO_LOCAL_PARA_VIZUALIZACAO.Dispose()
    End Sub

    ''' <summary>
    ''' Nothing runs on selection; the chosen model is read from this combo's Text only when
    ''' LinkLabel6 opens its preview.
    ''' </summary>
    Private Sub comboCartaDeGarantiaVD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCartaDeGarantiaVD.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Selecting a goods-invoice model triggers no action in this handler.
    ''' </summary>
    Private Sub comboModeloFTVendaMercadoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboModeloFTVendaMercadoria.SelectedIndexChanged

    End Sub
End Class
