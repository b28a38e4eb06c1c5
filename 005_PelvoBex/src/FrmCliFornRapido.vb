''' <summary>
''' Quickly registers a new record of the entity named in rodapeEntidade.Text (a client by default)
''' from just a name, a tax number and a category. On load it builds the captions and fills
''' comboCategoria; choosing a category stores that category's code in rodapeCodigoCategoriaCliente,
''' which the save later sends as the entity code. Saving checks the three fields, creates the
''' client, then its default address, and passes the name and new code back through
''' String_do_momento and Codigo_do_momento before closing. Cancelling clears both values, and the
''' add-category dialog is read back through the same pair.
''' </summary>
Public Class FrmCliFornRapido

    ''' <summary>
    ''' The list is cleared before it is refilled, so repeated calls from the load and after adding
    ''' a category do not duplicate the names.
    ''' </summary>
    Private Sub Listar_Categorias_de_Clientes()
        Dim ObjCategoriaDeCliente As New Lanrobex.ClienteCategoria(dalbenia.String_de_Conexao, rodapeEntidade.Text)
        comboCategoria.Items.Clear()
        For Each Item In ObjCategoriaDeCliente.LISTARNOMES_DE_CATEGORIAS
            comboCategoria.Items.Add(Item)
        Next
    End Sub

    Private Sub ADICIONAR_NOVO_CLIENTE()

        ' Only a category selection or the add-category button writes this code, so text typed
        ' into the combo without selecting an item does not change it.
        Dim CODIGO_DA_ENTIDADE_ROTATIVA_RAPIDO As String = rodapeCodigoCategoriaCliente.Text
        Dim NOME_DA_ENTIDADE As String = textoDesignacao.Text
        Dim ENDERECO_DO_CLIENTE As String = "Sem endereço definido"
        Dim NUMERO_DO_BILHETE_IDENTIDADE As String = ""
        Dim DATA_DE_NASCIMENTO As String = ""
        Dim CONTACTO_FIXO_01 As String = ""
        Dim NIF As String = textoContribuinte.Text
        Dim FAX As String = ""
        Dim INTERESSE As String = ""
        Dim CODIGO_DE_CONTA As String = rodapeCodigoDeContas.Text
        ' Location comes from NAVEGANDO.NÓS_SOMOS, and the fields the quick form does not ask for
        ' are sent empty or with fixed placeholder text.
        Dim CIDADE As String = NAVEGANDO.NÓS_SOMOS.City
        Dim CAIXA_POSTAL As String = ""
        Dim SITUACAO As String = ""
        Dim PESSOA_DE_CONTATO As String = ""
        Dim CONTACTO_FIXO_02 As String = ""
        Dim CONTACTO_MOVEL_01 As String = ""
        Dim PROVINCIA As String = NAVEGANDO.NÓS_SOMOS.Provincia
        Dim MUNICIPIO As String = NAVEGANDO.NÓS_SOMOS.Municipio
        Dim PAIS As String = NAVEGANDO.NÓS_SOMOS.Country_Name
        Dim PRINCIPAL As String = "SN"
        Dim LATITUDE As String = ""
        Dim DESCRICAO_DO_LOCAL As String = "Sem Referência"
        Dim LONGITUDE As String = ""
        Dim LIMITE_DE_CREDITO As Double = 500000.0
        ' Only an empty string or a single space becomes "Desconhecido"; a code of two spaces is
        ' passed on unchanged.
        If CODIGO_DE_CONTA = " " Or CODIGO_DE_CONTA = "" Then CODIGO_DE_CONTA = "Desconhecido"

        Dim ObjCliente = New Lanrobex.Cliente(dalbenia.String_de_Conexao, rodapeEntidade.Text)
        ' The returned string is used as the new client's code: any non-empty value means success
        ' and an empty one means failure.
        Dim executado As String = ObjCliente.ADICIONAR(
                                             CODIGO_DA_ENTIDADE_ROTATIVA_RAPIDO,
                                             NOME_DA_ENTIDADE,
                                             ENDERECO_DO_CLIENTE,
                                             NUMERO_DO_BILHETE_IDENTIDADE,
                                             DATA_DE_NASCIMENTO,
                                             CONTACTO_FIXO_01,
                                             FAX,
                                             NIF,
                                             INTERESSE,
                                             CODIGO_DE_CONTA,
                                             CIDADE,
                                             CAIXA_POSTAL,
                                             SITUACAO,
                                             PESSOA_DE_CONTATO,
                                             CONTACTO_FIXO_02,
                                             CONTACTO_MOVEL_01,
                                             PROVINCIA,
                                             MUNICIPIO,
                                             PAIS,
                                             PRINCIPAL,
                                             LATITUDE,
                                             LONGITUDE,
                                             LIMITE_DE_CREDITO,
                                            "Consumidor Final",
                                             "Nenhum",
                                             "M",
                                            comboTipoDeContabilidade.Text)
        If executado.Length > 0 Then
            Dim mensagem As String = "REGISTO GRAVADO COM SUCESSO!"

            Dim ObjEndCli = New Lanrobex.EnderecosDeCliente(dalbenia.String_de_Conexao, rodapeEntidade.Text)

            ' The default address is tied to the new client code, and its own non-empty result is
            ' passed with that code to PADRONIZAR.
            Dim executado_modelo_B As String = ObjEndCli.ADICIONAR(executado, PAIS, PROVINCIA, CIDADE, PRINCIPAL, LATITUDE, CAIXA_POSTAL, DESCRICAO_DO_LOCAL)

            If executado_modelo_B.Length > 0 Then
                ' A failed address step only shows a notice; the client stays saved, and the
                ' success message and close still follow.
                If Not (ObjEndCli.PADRONIZAR(PAIS, PROVINCIA, MUNICIPIO, CIDADE, PRINCIPAL, LATITUDE, CAIXA_POSTAL, executado, executado_modelo_B)) Then
                    MessageBox.Show("O endereço padrão não foi registado, mas não foi padronizado", "For Developer", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("O endereço padrão não foi registado", "For Developer", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If


            MessageBox.Show(mensagem, "SIGENTA/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' These shared values let the calling form pick up the new client after this form
            ' closes.
            String_do_momento = textoDesignacao.Text
            Codigo_do_momento = executado
            Me.Close()
        Else
            ' On failure the form stays open with the typed data so the user can correct it and
            ' retry.
            Dim mensagem As String = "Falha: A operação não foi bem sucedida!" + vbNewLine + _
                                          "Reveja os dado e tente novamente."
            MessageBox.Show(mensagem, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click

        ' Each check compares the same text twice, so only an empty string blocks the save and
        ' spaces pass. The fields are checked as name, NIF, then category, and only the first one
        ' missing is reported.
        If textoDesignacao.Text <> "" And textoDesignacao.Text <> "" Then

            If textoContribuinte.Text <> "" And textoContribuinte.Text <> "" Then

                If comboCategoria.Text <> "" And comboCategoria.Text <> "" Then
                    Call ADICIONAR_NOVO_CLIENTE()
                Else
                    MessageBox.Show("Por favor, informe a categoria do cliente!", "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else
                MessageBox.Show("Por favor, informe o NIF do cliente!", "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            MessageBox.Show("Por favor, informe o nome do cliente!", "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

    Private Sub FrmCliFornRapido_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' For example, with rodapeEntidade set to "Cliente" the caption becomes "JALNEVAN/Registo
        ' Rápido [Clientes]" and the label becomes "DESIGNAÇÃO DO CLIENTE:".
        Dim T = "JALNEVAN/Registo Rápido [" + rodapeEntidade.Text + "s]"
        Me.Text = T

        legendaNome.Text = "DESIGNAÇÃO DO " + UCase(rodapeEntidade.Text) + ":"
        legendaTipoEntidade.Text = "TIPO/CATEGORIA DO " + UCase(rodapeEntidade.Text) + ":"
        Me.Text = T

        ' The footer holding the entity and code boxes is shown only when SIGE_Estamos_em_teste is
        ' true.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Call Listar_Categorias_de_Clientes()
    End Sub

    Private Sub botaoCalcelar_Click(sender As Object, e As EventArgs) Handles botaoCalcelar.Click
        ' Empty values tell the caller that nothing was created.
        String_do_momento = ""
        Codigo_do_momento = ""
        Me.Close()
    End Sub

    Private Sub comboCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCategoria.SelectedIndexChanged
        Dim ObjCategoriaDeCliente As New Lanrobex.ClienteCategoria(dalbenia.String_de_Conexao, rodapeEntidade.Text)
        ' The code is looked up by the displayed category name each time the selection changes.
        rodapeCodigoCategoriaCliente.Text = ObjCategoriaDeCliente.BUSCAR_CODIGO_DE_UMA_CATEGORIA_DE_CLIENTES(comboCategoria.Text)
    End Sub

    Private Sub botaoAddModelo_Click(sender As Object, e As EventArgs) Handles botaoAddModelo.Click
        Dim ObjAddCategoria As New F001CliForneCatMenu
        ObjAddCategoria.rodapeEntidade.Text = rodapeEntidade.Text
        ObjAddCategoria.ShowDialog()
        ' The values the category dialog left in the shared pair are applied first, and the list
        ' is then reloaded so a new category appears among the items.
        comboCategoria.Text = String_do_momento
        rodapeCodigoCategoriaCliente.Text = Codigo_do_momento
        Call Listar_Categorias_de_Clientes()
    End Sub
End Class
