' Runs the company setup form. On load it fills the lists and images, and every edit to a field
' reruns VALIDAR_CAMPOS. The add button saves the settings and, when no fiscal year exists yet,
' creates one and a document series before closing. The country, province and city combos cascade,
' each change reloading the next list, and the small picture buttons open editors for those lists
' and reload them afterwards. Two pieces of form state link the handlers: rodapeAlterouRegime.Text
' becomes "True" after a VAT regime change and is read on save, and CancelamentoManual80 lets the
' exit button get past the FormClosing guard, which refuses to close while the preference
' GERAL_EmpresaJaFoiConfigurada is false outside test mode.
Imports Lanrobex
Imports Torvalor.UniversalForms

Partial Public Class F00Empresa1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: LISTAR_PROVINCIAS takes comboPais.Text as it stands after
    ''' BUSCAR_E_ESCREVER_PARAMETROS and LISTAR_paises have run, and VALIDAR_CAMPOS runs last so it
    ''' checks the values that were just loaded.
    ''' </summary>
    Private Sub F00Empresa1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ''''BloquearTIntPoint'''''''
        Dim dim_nifBloqueado As Boolean = Rapido.ESTE_PC_AINDA_NAO_REGISTOU_NENHUM_MODULO()
        ' Enabled takes the returned Boolean directly, so the NIF box is editable only when that
        ' check returns True.
        textoNIF.Enabled = dim_nifBloqueado

        ' Or evaluates both flags, and the sample-data link shows if either one is True.
        botaoPreencher.Visible = ModuloIni.estamos_em_teste Or NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        IR_PARA_DADOS_BANCARIOS()

        ''''''''''rodape''''''''''
        rodape.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ''Carregar imagem'''
        Dim LOGOTIPO_EXISTE As Boolean = My.Computer.FileSystem.FileExists(dalbenia.Caminho_completo_da_foto_do_Logotipo)
        ' The background is only attempted when the logo file exists. Each Load has its own Try,
        ' so a bad logo file does not stop the background from loading, and any error is
        ' swallowed, leaving that box unchanged.
        If LOGOTIPO_EXISTE = True Then
            Try
                PictureBox1.Load(dalbenia.Caminho_completo_da_foto_do_Logotipo)
            Catch ex As Exception
            End Try
            Try
                PictureBox2.Load(dalbenia.Caminho_completo_da_foto_do_Fundo)
            Catch ex As Exception
            End Try
        Else
            ' Only the logo box is cleared here; PictureBox2 is left as the designer set it.
            PictureBox1.Image = Nothing
        End If

        BUSCAR_E_ESCREVER_PARAMETROS()
        LISTAR_paises()
        LISTAR_PROVINCIAS(comboPais.Text)
        LISTA_ACTIVIDADES_ECONOMICAS()
        VALIDAR_CAMPOS()
    End Sub

    ''' <summary>
    ''' Registers a series named by the given text, with type Profissional and letter P, running
    ''' from today to twelve years ahead (for example, created on a day in year N, it expires on the
    ''' same day in year N+12). It then assigns the series through
    ''' ATRIBUIR_SERIE_A_TODOS_DOCUMENTOS_so_P. Returns True only when both calls succeed; each
    ''' failure shows its own message and returns False.
    ''' </summary>
    Private Function CRIAR_NOVA_SERIE_DE_DOCUMENTOS(DimSerie80 As String) As Boolean
        Dim DimDescricao As String = "Sem comentário"
        ' The same 12 is passed to ADICIONAR33 as the year argument and is also the number of
        ' years added to get ExpiraEm.
        Dim DimAnoNaoDefinido As Integer = 12
        Dim DimDataActual As Date = Now.Date
        Dim ExpiraEm As Date = DimDataActual.AddYears(DimAnoNaoDefinido)
        Dim Tipo As String = "Profissional"
        Dim Letra As String = "P"
        Dim SD1 As New Lanrobex.SerieDeDocumento(dalbenia.String_de_Conexao)

        Dim registo As Boolean = SD1.ADICIONAR33(DimSerie80, DimDescricao, DimAnoNaoDefinido, DimDataActual, ExpiraEm, Tipo, Letra)
        If registo = True Then
            Dim TDD As New TiposDeDocumentos(dalbenia.String_de_Conexao)
            Dim AtribuiuASerie As Boolean = TDD.ATRIBUIR_SERIE_A_TODOS_DOCUMENTOS_so_P(DimSerie80)
            If AtribuiuASerie = True Then
                Return True
            Else
                MessageBox.Show("Falha AO ATRIBUIR SÉRIE À TODOS DOCUMENTOS")
                Return False
            End If
        Else
            MessageBox.Show("Falha no cadastro das séries")
            Return False
        End If


    End Function

    ''' <summary>
    ''' Nothing is saved unless VALIDAR_CAMPOS returns True. After saving, the path depends on
    ''' whether any fiscal year is stored: with one, values are reloaded and the form closes; with
    ''' none, a year is created and its id names a new document series before the same reload and
    ''' close.
    ''' </summary>
    Private Sub botaoAdicionar_Click(sender As System.Object, e As System.EventArgs) Handles botaoAdicionar.Click
        Dim PodeRegistar As Boolean = VALIDAR_CAMPOS()
        If PodeRegistar = True Then
            ' VB And does not short-circuit, so both save routines always run even if the first
            ' fails; r is True only when both return True.
            Dim r As Boolean = ACTUALIZAR_VARIAVEIS() And ACTUALIZAR_PREFERENCIAS_DA_FACTURA_DE_VENDA()
            ' The configured flag is written before r is checked, and its result is then combined
            ' with r on the next line.
            Dim EmpresaJaFoiConfigurada As String = dd1.ACTUALIZAR_PREFERENCIA_booleana("GERAL_EmpresaJaFoiConfigurada", True)

            If r = True And EmpresaJaFoiConfigurada = True Then
                Dim AFD As New AnoEconomico(dalbenia.String_de_Conexao)
                Dim ExisteAno As Integer = AFD.CONTAR_TODOS_ANOS()
                ' Any positive count skips fiscal year and series creation altogether, so
                ' MODIFICAR_REGIME_DO_IVA is not reached on this branch.
                If ExisteAno > 0 Then
                    Carregar_Valores(EU2.USER_NAME)

                    Dim Titulo As String = "JALNEVAN/Notificação"
                    Dim Mensage As String = "AS DEFINIÇÕES FORAM ACTUALIZADAS!"
                    MessageBox.Show(Mensage, Titulo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else
                    Dim DimAno As Integer = 0
                    ' ADICIONAR23 is given 0 and returns the new id, with 0 treated as failure;
                    ' for example, an id of 5 produces a series named "5".
                    Dim ultimo_id As Integer = AFD.ADICIONAR23(DimAno)
                    If ultimo_id <> 0 Then
                        Dim ResultadoDaSerie As Integer = CRIAR_NOVA_SERIE_DE_DOCUMENTOS(ultimo_id.ToString)
                        If ResultadoDaSerie = True Then

                            ' UCase makes the comparison case-insensitive. In this file the flag
                            ' text is set only by comboRegime_SelectedIndexChanged, so taxes are
                            ' rewritten only when the regime combo changed during this session.
                            If UCase(rodapeAlterouRegime.Text) = "TRUE" Then
                                MODIFICAR_REGIME_DO_IVA()
                            End If

                            Carregar_Valores(EU2.USER_NAME)

                            Dim Titulo As String = "JALNEVAN/Notificação"
                            Dim Mensage As String = "AS DEFINIÇÕES FORAM ACTUALIZADAS!"
                            MessageBox.Show(Mensage, Titulo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Close()
                        Else
                            Dim SerieNaoFoiRegistada As String = "Falha ao criar asséries!"
                            MessageBox.Show(SerieNaoFoiRegistada, "Ango Gestão/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        Dim Mensagem01 As String = "Falha: Não existe ano fiscal registado e não foi possível adicionar!"
                        MessageBox.Show(Mensagem01, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Else

                ' Reached when either save routine or the flag write did not succeed; the form
                ' stays open so the user can retry.
                Dim Mensagem12 As String = "Falha: Algumas definições não foram salvas!"
                MessageBox.Show(Mensagem12, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else


            ' Reached when VALIDAR_CAMPOS returns False; nothing is written and the form stays
            ' open.
            Dim message As String = "Existem campos que não estão preenchidos correctamente!"
            Dim r As String = "Por favor, verifique os camos parcados à vermelho"
            Dim Obs As String = message + vbCrLf + vbCrLf + r
            MessageBox.Show(Obs, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    ''' <summary>
    ''' Reads the configured flag from the database rather than from form state. When the company is
    ''' unconfigured outside test mode, Yes ends the whole process and No keeps the form open;
    ''' otherwise the form simply closes, which still passes through F00Empresa1_FormClosing.
    ''' </summary>
    Private Sub SAIR_DO_APLICATIVO()
        Dim dd1 As New Lanrobex.ProcuradorDePreferencias(dalbenia.String_de_Conexao)
        Dim EmpresaJaFoiConfigurada As Boolean = dd1.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada")
        If EmpresaJaFoiConfigurada = False And NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = False Then
            Dim Observacao As String = "Notamos que a empresa ainda não foi configurada!" + vbCrLf + "Portanto, se sair desta tela irá encerrar o aplicativo."
            Dim Minimo As String = "Deseja sair da aplicação?"
            Dim Mensagem As String = Observacao + vbCrLf + vbCrLf + Minimo
            If MessageBox.Show(Mensagem, "Confirmação de reinício!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Under Mono, Application.Exit ends only the innermost ShowDialog loop: End ends the process.
                Application.Exit()
                End
            End If
        Else
            Me.Close()
        End If
    End Sub
    Private Sub botaoEditar_Click(sender As System.Object, e As System.EventArgs) Handles botaoEditar.Click
        ' Must be set before SAIR_DO_APLICATIVO, because the close requests made there reach
        ' F00Empresa1_FormClosing, whose guard cancels them while this flag is False and the
        ' company is unconfigured.
        CancelamentoManual80 = True
        SAIR_DO_APLICATIVO()
    End Sub

    Private Sub comboPais_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboPais.SelectedIndexChanged
        ' The ISO code is looked up from the country name shown, and provinces are then reloaded
        ' for that country, which in turn drives the city list through the province handlers.
        Dim cozam As String = Lanrobex.ConversaoPARAELIMINAR.BUSCAR_CODIGO_ISO_DO_PAIS_PELO_NOME(comboPais.Text)
        textoCodigoDoPais.Text = cozam
        LISTAR_PROVINCIAS(comboPais.Text)
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textotipo_Click(sender As Object, e As System.EventArgs) Handles textoObjectoSocial.Click
        ' Treats the exact hint text as a placeholder: clicking clears it, and any other text is
        ' left alone.
        If textoObjectoSocial.Text = "Exemplo: Comércio prestação de servíços" Then
            textoObjectoSocial.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Puts the hint back only when the box was left empty. Setting it fires TextChanged, which
    ''' reruns VALIDAR_CAMPOS.
    ''' </summary>
    Private Sub textotipo_MouseLeave(sender As Object, e As System.EventArgs) Handles textoObjectoSocial.MouseLeave
        If textoObjectoSocial.Text = "" Then
            textoObjectoSocial.Text = "Exemplo: Comércio prestação de servíços"
        End If
    End Sub

    Private Sub botaoSeleccionar_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoSeleccionar.LinkClicked

        ' One filter entry covers both .png and .jpg files. The same dialog is reused by
        ' botaoSeleccionar2, which keeps this filter afterwards.
        OpenFileDialog1.Filter = "Imagem PNG|*.png; *.jpg"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Dim DialogoResultante As String = OpenFileDialog1.FileName
            ''Carregar e salvar imagem
            PictureBox1.Load(DialogoResultante)
            ' The loaded image is saved as PNG under the name "Logo" in the company photo folder.
            ' The returned Boolean picks which of the two follow-up database calls runs.
            Dim Logo1_Salvo As Boolean = Fotografia.SALVAR_UMA_IMAGEM_PNG_A_PARTIR_DE_UM_PICTURBOX(PictureBox1, dalbenia.Pasta_de_Fotos_da_Empresa, "Logo")
            If Logo1_Salvo = True Then
                Dim desativou As Boolean = pp.Desactivar_Exclusao_da_foto_da_empresa111()
                ' On a successful save, only a failure of
                ' Desactivar_Exclusao_da_foto_da_empresa111 is reported; success is silent.
                If desativou = False Then
                    Dim Mens As String = "Não foi possível desactivar a exclusão da logo na BD!"
                    MessageBox.Show(Mens, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                ' After a failed save, the image is saved again under "Logo2", ignoring that
                ' result, and ACTIVAR_A_SUBSTITUIÇÃO_DA_FOTO111 decides which message appears.
                Fotografia.SALVAR_UMA_IMAGEM_PNG_A_PARTIR_DE_UM_PICTURBOX(PictureBox1, dalbenia.Pasta_de_Fotos_da_Empresa, "Logo2")
                Dim desativou As Boolean = pp.ACTIVAR_A_SUBSTITUIÇÃO_DA_FOTO111()
                If desativou = True Then
                    Dim Mens As String = "Parabéns, o logotipo foi alterado com sucesso!" + vbCrLf + vbCrLf + "Alguns documentos poderão não acessá-lo!" + vbCrLf + "Recomendamos que reinicie a aplicação, para concluir o processo!"
                    MessageBox.Show(Mens, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    Dim Mens As String = "Não foi possível desactivar a exclusão da logo na BDão da foto!"
                    MessageBox.Show(Mens, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            End If ''fim da foto'''
            VALIDAR_CAMPOS()
        Else
            MessageBox.Show("A Imegem não foi carregada!", "Ango Gestão/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' No filter is set here, so the dialog uses whatever filter OpenFileDialog1 last had.
    ''' Cancelling shows no message, unlike the logo link.
    ''' </summary>
    Private Sub botaoSeleccionar2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoSeleccionar2.LinkClicked

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim DialogoResultante As String = OpenFileDialog1.FileName
            ''Carregar e salvar imagem
            PictureBox2.Load(DialogoResultante)
            ' Saves the background as PNG under the name "Fundo"; the returned Boolean is not
            ' checked.
            Fotografia.SALVAR_UMA_IMAGEM_PNG_A_PARTIR_DE_UM_PICTURBOX(PictureBox2, dalbenia.Pasta_de_Fotos_da_Empresa, "Fundo")
            ''Fim'''
            VALIDAR_CAMPOS()
        End If
    End Sub

    ''' <summary>
    ''' Same placeholder pattern as textoObjectoSocial, with the hint "Exemplo: LDA" restored when
    ''' the box is left empty.
    ''' </summary>
    Private Sub textoDesignacaoComercial_MouseLeave(sender As Object, e As System.EventArgs) Handles textoDesignacaoComercial.MouseLeave
        If textoDesignacaoComercial.Text = "" Then
            textoDesignacaoComercial.Text = "Exemplo: LDA"
        End If
    End Sub

    Private Sub textoDesignacaoComercial_Click(sender As Object, e As System.EventArgs) Handles textoDesignacaoComercial.Click
        ' Only the exact hint is cleared, so text the user typed survives a click.
        If textoDesignacaoComercial.Text = "Exemplo: LDA" Then
            textoDesignacaoComercial.Text = ""
        End If
    End Sub

    Private Sub textoDesignacao_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoDesignacao.TextChanged
        ' This handler and the similar TextChanged and SelectedIndexChanged handlers below just
        ' rerun VALIDAR_CAMPOS, so validity follows every keystroke or selection.
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoSede_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoSede.TextChanged

        VALIDAR_CAMPOS()

    End Sub

    Private Sub textoObjectoSocial_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoObjectoSocial.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoNIF_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoNIF.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoNumeroINSS_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoNumeroINSS.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoCapitalSocial_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoCapitalSocial.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textotamanho_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles textotamanho.SelectedIndexChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoGerente_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoGerente.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoRegistoComercial_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoRegistoComercial.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoDesignacaoComercial_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoDesignacaoComercial.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub comboProvincia_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboProvincia.SelectedIndexChanged
        ' Selecting a province also changes its text, so comboProvincia_TextChanged usually
        ' reloads the cities as well; typing a name reloads them only through that handler.
        Dim PRO As New Provincia(dalbenia.String_de_Conexao)
        Dim Codigo As String = PRO.BUSCAR_CODIGO_POR_DESIGNACAO(comboProvincia.Text)
        LISTAR_CIDADES(comboProvincia.Text)
        VALIDAR_CAMPOS()
    End Sub

    Private Sub CALCULAR_ENDERECO_DETALHADO()
        ' Builds the address from door number, street and city, with an empty fourth argument.
        ' Writing textoEnderecoDetalhado fires its TextChanged, which also runs VALIDAR_CAMPOS.
        textoEnderecoDetalhado.Text = EnderecoAGT.CRIAR_ENDERECO_DETALHADO(textoNumeroDaPorta.Text, textoNomeDaRua.Text, comboCidade.Text, "")

    End Sub

    Private Sub textoFax_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoFax.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoNumeroDaPorta_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoNumeroDaPorta.TextChanged
        ' The address is rebuilt before validation so the check sees the new derived address.
        CALCULAR_ENDERECO_DETALHADO()
        VALIDAR_CAMPOS()
    End Sub
    Private Sub textoNomeDaRua_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoNomeDaRua.TextChanged
        CALCULAR_ENDERECO_DETALHADO()
        VALIDAR_CAMPOS()
    End Sub
    Private Sub textoCodigoPostal_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoCodigoPostal.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoEmail_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoEmail.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoSite_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoSite.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoFacebook_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoFacebook.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoTelefone1_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoTelefone1.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoTelefone2_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoTelefone2.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoSistemaContabilistico_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles textoSistemaContabilistico.SelectedIndexChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoCodigoDaMoeda_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles textoCodigoDaMoeda.SelectedIndexChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoIdentificacaoEstabelecimento_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles textoIdentificacaoEstabelecimento.SelectedIndexChanged
        VALIDAR_CAMPOS()
    End Sub
    ''' <summary>
    ''' Maps the regime name, without regard to case, to a code: REGIME GERAL is 0, REGIME
    ''' SIMPLIFICADO is 1 and REGIME DE EXCLUSÃO is 2. For example, "Regime Simplificado" uppercases
    ''' to a match and gives 1. The code is applied to both the VD and PS groups, and the pair of
    ''' results picks one of four messages.
    ''' </summary>
    Private Sub MODIFICAR_REGIME_DO_IVA()
        Dim REGIME_DO_IVA_ACTUAL As String = UCase(comboRegime.Text)
        ' Any name outside the three listed skips both updates and shows the invalid-regime error
        ' instead.
        Dim rr As Boolean = REGIME_DO_IVA_ACTUAL = "REGIME GERAL" Or REGIME_DO_IVA_ACTUAL = "REGIME SIMPLIFICADO" Or REGIME_DO_IVA_ACTUAL = "REGIME DE EXCLUSÃO"
        If rr = True Then
            Dim REGIME_DO_IVA_NO_NÚMERO As Integer = 2
            If REGIME_DO_IVA_ACTUAL = "REGIME GERAL" Then
                REGIME_DO_IVA_NO_NÚMERO = 0
            ElseIf REGIME_DO_IVA_ACTUAL = "REGIME SIMPLIFICADO" Then
                REGIME_DO_IVA_NO_NÚMERO = 1
            ElseIf REGIME_DO_IVA_ACTUAL = "REGIME DE EXCLUSÃO" Then
                REGIME_DO_IVA_NO_NÚMERO = 2
            Else
                MessageBox.Show("Seleccionou um regime inválido! Ser´considerado o regime de Exclusão")
                REGIME_DO_IVA_NO_NÚMERO = 2
            End If
            'Produto'
            Dim PSR_PRODUTO As New ProdutoOuServico(dalbenia.String_de_Conexao)
            ' Each group is updated by its own call, so one can succeed while the other fails, and
            ' each outcome gets its own message below.
            Dim aconteceu_Produto As Boolean = PSR_PRODUTO.ACTUALIZAR_E_UNIFICAR_TODOS_IMPOSTOS_NUM_REGIME1("VD", REGIME_DO_IVA_NO_NÚMERO)
            Dim aconteceu_Servico As Boolean = PSR_PRODUTO.ACTUALIZAR_E_UNIFICAR_TODOS_IMPOSTOS_NUM_REGIME1("PS", REGIME_DO_IVA_NO_NÚMERO)
            If aconteceu_Produto = True And aconteceu_Servico = True Then
                Dim Mens As String = "O IVA de todos Produtos e Serviços foram actualizados!"
                MessageBox.Show(Mens, "Actualização!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf aconteceu_Produto = True And aconteceu_Servico = False Then
                Dim Mens As String = "O IVA de todos Serviços foram actualizados!"
                MessageBox.Show(Mens, "Actualização!", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ElseIf aconteceu_Produto = False And aconteceu_Servico = True Then
                Dim Mens As String = "O IVA de todos Produtos foram actualizados!"
                MessageBox.Show(Mens, "Actualização!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim Mens As String = "Nenhum Produto/Serviço foi actualizado!"
                MessageBox.Show(Mens, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim Obseervacao As String = "Por favor seleccione um regime de IVA válido!"
            Dim MessageObs As String = ""
            Dim Mensagem As String = Obseervacao + vbCrLf + MessageObs
            MessageBox.Show(Mensagem, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    Private Sub comboRegime_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboRegime.SelectedIndexChanged
        VALIDAR_CAMPOS()
        ' Set after validation and never reset in this file, so any index change, including one
        ' made in code, marks the regime for rewriting on the next save through
        ' botaoAdicionar_Click.
        rodapeAlterouRegime.Text = "True"
    End Sub

    Private Sub comboActividadeEconomica_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboActividadeEconomica.SelectedIndexChanged
        Dim AAE As New ActividadesEconomicas(dalbenia.String_de_Conexao)
        ' The CAE code for the chosen activity is stored in rodapeCodigoCAE, which
        ' PictureBox6_Click also writes.
        rodapeCodigoCAE.Text = AAE.BUSCAR_CODIGO_DE_UMA_ACTIVIDADE(comboActividadeEconomica.Text)
        VALIDAR_CAMPOS()
    End Sub

    Private Sub comboProvincia_TextChanged(sender As System.Object, e As System.EventArgs) Handles comboProvincia.TextChanged
        LISTAR_CIDADES(comboProvincia.Text)
    End Sub

    Private Sub textoEnderecoDetalhado_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoEnderecoDetalhado.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub comboCidade_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboCidade.SelectedIndexChanged
        ' A city change only rebuilds the address; validation follows through
        ' textoEnderecoDetalhado_TextChanged when the address text actually changes.
        CALCULAR_ENDERECO_DETALHADO()
    End Sub

    ''' <summary>
    ''' Reads the flag from the database on every close attempt. Any close, whether from the
    ''' window's close box, Me.Close or an application exit, is cancelled while the company is
    ''' unconfigured, test mode is off and CancelamentoManual80 is False.
    ''' </summary>
    Private Sub F00Empresa1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim dd1 As New Lanrobex.ProcuradorDePreferencias(dalbenia.String_de_Conexao)
        Dim EmpresaJaFoiConfigurada As Boolean = dd1.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada")
        If EmpresaJaFoiConfigurada = False And NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = False And CancelamentoManual80 = False Then
            Dim Observacao As String = EU2.Adjectivo
            Dim Minimo As String = "Não irá sair desta tela, enquanto não configurar a empresa!"
            Dim Fim As String = "a não ser que feche o aplicativo!"
            Dim Mensagem As String = Observacao + vbCrLf + vbCrLf + Minimo + vbCrLf + Fim
            MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Each assignment fires that box's TextChanged and so VALIDAR_CAMPOS. The door number is set
    ''' last, so the derived address is built once the street is already filled. Country, province,
    ''' city, regime and other combos apart from textotamanho are left as they are.
    ''' </summary>
    Private Sub botaoPreencher_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoPreencher.LinkClicked
        'MOCK UP
        textoDesignacao.Text = "EMPRESA EXEMPLO - Comércio e Serviços"
        textoSede.Text = "Cidade Exemplo, Rua Exemplo, 002"
        textoObjectoSocial.Text = "Comércio e Prestação de Serviços"
        textoNIF.Text = "5000000000"
        textoNumeroINSS.Text = "1234"
        textoCapitalSocial.Text = "50000"
        textotamanho.Text = "Pequena"
        textoGerente.Text = "Fulano de Tal"
        textoRegistoComercial.Text = "1234"
        textoDesignacaoComercial.Text = "LDA"
        textoFax.Text = "000"
        textoNomeDaRua.Text = "Exemplo"
        textoCodigoPostal.Text = "0000"
        textoEmail.Text = "contacto@empresaexemplo.example"
        textoFacebook.Text = "facebook.empresaexemplo.example"
        textoTelefone1.Text = "900000001"
        textoTelefone2.Text = "900000002"
        textoSite.Text = "www.empresaexemplo.example"
        textoNumeroDaPorta.Text = "002"
    End Sub

    Private Sub PictureBox5_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox5.Click
        ' Opens the city editor modally, passing the connection string through its hidden text
        ' box. The list is reloaded only after the dialog returns, so edits made there show up
        ' here.
        Dim Frm As New FrmCidades
        Frm.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        Frm.ShowDialog()
        LISTAR_CIDADES(comboProvincia.Text)
        VALIDAR_CAMPOS()
    End Sub

    Private Sub PictureBox4_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox4.Click
        ' Same pattern for provinces, reloading them for the current country once the editor
        ' closes.
        Dim Frm As New FrmProvincias
        Frm.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        Frm.ShowDialog()
        LISTAR_PROVINCIAS(comboPais.Text)
        VALIDAR_CAMPOS()
    End Sub

    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox3.Click
        ' The country editor receives a second connection string built by
        ' CRIAR_STRING_DE_CONEXAO_LOCAL, alongside the form's own connection string.
        Dim Frm As New FrmPaises
        Frm.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        Frm.rodapeStringDeConexaoBDPais.Text = Lanrobex.Aplicacao.CRIAR_STRING_DE_CONEXAO_LOCAL()
        Frm.ShowDialog()
        LISTAR_paises()
        VALIDAR_CAMPOS()
    End Sub

    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        ' Opens the generic two-field editor on table tb100ActEncoAGT keyed by
        ' CodigoDaActividadeEconomica. After it closes, String_do_momento and Codigo_do_momento
        ' are copied into the combo and the CAE box before the list is reloaded.
        Dim Frm As New Torvalor.UniversalForms.FrmUnivDoisAtributoString
        Frm.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        Frm.rodapeNomeTabela.Text = "tb100ActEncoAGT"
        Frm.rodapeNomeCampoChave.Text = "CodigoDaActividadeEconomica"
        Frm.rodape.Visible = False
        Frm.ShowDialog()
        comboActividadeEconomica.Text = String_do_momento
        rodapeCodigoCAE.Text = Codigo_do_momento
        LISTA_ACTIVIDADES_ECONOMICAS()
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoTelefoneN_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoTelefoneN.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textotamanho_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles textotamanho.KeyPress
        ' Marking every key as handled discards typing, so textotamanho changes only by selecting
        ' from its list or by code, as in botaoPreencher_LinkClicked.
        e.Handled = True
    End Sub

End Class
