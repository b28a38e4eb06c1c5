' Company setup screen: it loads any company data saved earlier, fills the country, province, city
' and activity lists, re-checks the fields on every edit, and on confirmation saves two groups of
' settings, marks the company as configured and makes sure a fiscal year and a document series
' exist. VALIDAR_CAMPOS is the shared check: text and selection handlers call it to refresh the
' red markers and the status caption, and botaoAdicionar_Click calls it again before saving. The
' country, province and city combos form a chain in which each selection reloads the list below
' it. The preference GERAL_EmpresaJaFoiConfigurada is read on every close attempt and decides
' whether the form may close.
Imports Lanrobex
Imports Torvalor.UniversalForms

Public Class F00EmpresaSimplifica


#Region "Variáveis do módulo"
    ''' <summary>
    ''' Used in two places: BUSCAR_TODAS_CONSTANTES fills the form on load, and ACTUALIZAR stores
    ''' the invoice-related settings on save.
    ''' </summary>
    Dim ff As New ConstantesDaEmpresaParte2(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Receives the main company record in ACTUALIZAR_VARIAVEIS.
    ''' </summary>
    Dim pp As New Parametros(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Writes the GERAL_EmpresaJaFoiConfigurada flag in botaoAdicionar_Click once both saves
    ''' succeed.
    ''' </summary>
    Dim dd1 As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dd As New ContaBancaria(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim cc As New Banco(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Only botaoEditar_Click sets this, and nothing resets it, so once set it lets FormClosing
    ''' through for every later close.
    ''' </summary>
    Dim CancelamentoManual80 As Boolean = False
    ''' <summary>
    ''' Reads the configured flag in SAIR_DO_APLICATIVO and in the FormClosing handler.
    ''' </summary>
    Dim ddDD As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
#End Region

    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure. That field's red marker
    ''' is shown, the caption gets its message in red, and the method returns False. Markers of
    ''' fields after the failing one are not touched, so a marker shown earlier for a later field
    ''' stays visible until the chain reaches that field again. Example: valid name, headquarters
    ''' and object with an invalid NIF hides the first three markers, shows the NIF marker and
    ''' leaves all later markers as they were.
    ''' </summary>
    Private Function VALIDAR_CAMPOS() As Boolean
        Dim texto As String
        Dim cor, cor_temp As Color
        cor = Color.Black
        texto = "Os campos estão correctamente preenchidos!"

        Dim noErrosEncontrados As Boolean = True

        If Torvalor.Validar.NomeDeEmpresa(textoDesignacao.Text) = True Then
            validadorDeNomeDaEmpresa.Visible = False
            If Torvalor.Validar.SedeDaEmpresa(textoSede.Text) = True Then
                validadorDeSedeSocial.Visible = False
                If Torvalor.Validar.ObjectoSocialDaEmpresa(textoObjectoSocial.Text) = True Then
                    validadorDeObjectoSocial.Visible = False
                    ' The NIF passes when either the business-number check or the personal-number
                    ' check accepts it.
                    If Torvalor.Validar.Num_ContribuinteEmpresarial(textoNIF.Text) Or Torvalor.Validar.Num_ContribuintePessoal(textoNIF.Text) = True Then
                        validadordeNIF.Visible = False
                        If Torvalor.Validar.RegistoComercial(textoRegistoComercial.Text) = True Then
                            validadorDeRegistoComercial.Visible = False
                            If Torvalor.Validar.DesignacaoComercial(textoDesignacaoComercial.Text) = True Then
                                validadorDeDesignacaoComercial.Visible = False
                                If Torvalor.Validar.RegimeDoIVA(comboRegime.Text) = True Then
                                    validadorDeRegimeDeIVA.Visible = False
                                    If Torvalor.Validar.ActividadeEconomicaAGT(comboActividadeEconomica.Text) = True Then
                                        validadorDeCAE.Visible = False
                                        If Torvalor.Validar.NomeDePais(comboPais.Text) = True Then
                                            validadorDePais.Visible = False
                                            If Torvalor.Validar.NomeDaProvincia(comboProvincia.Text) = True Then
                                                validadorDeProvincia.Visible = False
                                                If Torvalor.Validar.NomeDeCidade(comboCidade.Text) = True Then
                                                    validadorDeCidade.Visible = False
                                                    If Torvalor.Validar.NumeroPorta(textoNumeroDaPorta.Text) = True Then
                                                        validadorDeNumeroDaPorta.Visible = False
                                                        If Torvalor.Validar.NomeRua(textoNomeDaRua.Text) = True Then
                                                            validadorDeRua.Visible = False
                                                            If Torvalor.Validar.Email(textoEmail.Text) = True Then
                                                                validadorDeEmail.Visible = False
                                                                If Torvalor.Validar.Telefone(textoTelefone1.Text) = True Then
                                                                    validadorDeTelefone1.Visible = False

                                                                    ' The second phone is optional: when it fails, its
                                                                    ' marker and a green notice are shown, but the
                                                                    ' result stays True.
                                                                    If Torvalor.Validar.Telefone(textoTelefone2.Text) = True Then
                                                                        validadorDeTelefone2.Visible = False
                                                                        texto = "Os campos obrigatórios estão correctamente preenchido!"
                                                                        cor = Color.Blue
                                                                        noErrosEncontrados = True
                                                                    Else
                                                                        texto = "Não informou um telefone alternativo!"
                                                                        cor = Color.Green
                                                                        validadorDeTelefone2.Visible = True
                                                                        noErrosEncontrados = True
                                                                    End If
                                                                Else
                                                                    texto = "Por favor, informe o nº de telefone da empresa!"
                                                                    cor = Color.Red
                                                                    validadorDeTelefone1.Visible = True
                                                                    noErrosEncontrados = False
                                                                End If
                                                            Else
                                                                texto = "Por favor, informe o email da empresa!"
                                                                cor = Color.Red
                                                                validadorDeEmail.Visible = True
                                                                noErrosEncontrados = False
                                                            End If
                                                        Else
                                                            texto = "Por favor, informe o nome da rua!"
                                                            cor = Color.Red
                                                            validadorDeRua.Visible = True
                                                            noErrosEncontrados = False
                                                        End If
                                                    Else
                                                        texto = "Por favor, informe o número da porta!"
                                                        cor = Color.Red
                                                        validadorDeNumeroDaPorta.Visible = True
                                                        noErrosEncontrados = False
                                                    End If
                                                Else
                                                    texto = "Por favor, informe o nome da cidade!"
                                                    cor = Color.Red
                                                    validadorDeCidade.Visible = True
                                                    noErrosEncontrados = False
                                                End If
                                            Else
                                                texto = "Por favor, informe o nome da província!"
                                                cor = Color.Red
                                                validadorDeProvincia.Visible = True
                                                noErrosEncontrados = False
                                            End If
                                        Else
                                            texto = "Por favor, informe o nome do país!"
                                            cor = Color.Red
                                            validadorDePais.Visible = True
                                            noErrosEncontrados = False
                                        End If
                                    Else
                                        texto = "Por favor, informe a actividade económica!"
                                        cor = Color.Red
                                        validadorDeCAE.Visible = True
                                        noErrosEncontrados = False
                                    End If
                                Else
                                    texto = "Por favor, informe o regime do IVA!"
                                    cor = Color.Red
                                    validadorDeRegimeDeIVA.Visible = True
                                    noErrosEncontrados = False
                                End If
                            Else
                                texto = "Por favor, informe a designação comercial!"
                                cor = Color.Red
                                validadorDeDesignacaoComercial.Visible = True
                                noErrosEncontrados = False
                            End If
                        Else
                            texto = "Por favor, informe o registo comercial da empresa!"
                            cor = Color.Red
                            validadorDeRegistoComercial.Visible = True
                            noErrosEncontrados = False
                        End If
                    Else
                        texto = "Por favor, informe um NIF válido!"
                        cor = Color.Red
                        validadordeNIF.Visible = True
                        noErrosEncontrados = False
                    End If
                Else
                    texto = "Por favor, informe correctamento o objecto social!"
                    cor = Color.Red
                    validadorDeObjectoSocial.Visible = True
                    noErrosEncontrados = False
                End If
            Else
                texto = "Por favor, informe uma sede válida!"
                cor = Color.Red
                validadorDeSedeSocial.Visible = True
                noErrosEncontrados = False
            End If
        Else
            texto = "O nome da empresa que informou não é válido!"
            cor = Color.Red
            validadorDeNomeDaEmpresa.Visible = True
            noErrosEncontrados = False
        End If
        ' Every branch sets the caption and colour, so the most recent call decides what the user
        ' sees.
        legendaValidacao.Text = texto
        legendaValidacao.ForeColor = cor
        Return noErrosEncontrados
    End Function

    ''' <summary>
    ''' Fills the form only when the configured flag is True; on a first run every control keeps its
    ''' designer value. Each Text assignment raises that control's TextChanged handler, so
    ''' VALIDAR_CAMPOS runs many times while this method works, and LISTAR_CIDADES runs whenever the
    ''' province text is set.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER_PARAMETROS()
        Dim ProcuradorDePreferencias As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim EmpresaJaFoiConfigurada As Boolean = ProcuradorDePreferencias.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada")
        Dim p As New Lanrobex.Parametros(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim c As New ConstantesDaEmpresaParte2(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        If EmpresaJaFoiConfigurada = True Then
            textoDesignacao.Text = p.Designacao
            textoNIF.Text = p.Contribuinte
            textoSede.Text = p.Sede
            textoObjectoSocial.Text = p.Tipo
            textoEmail.Text = p.Email
            textoTelefone1.Text = p.Telefone11
            textoTelefone2.Text = p.Telefone22
            comboProvincia.Text = p.Provincia

            ' The result of BUSCAR_TODAS_CONSTANTES replaces the instance created above. The
            ' fields below come from that constants store; the fields above come from Parametros.
            c = ff.BUSCAR_TODAS_CONSTANTES
            textoRegistoComercial.Text = c.Registo_comercial
            textoDesignacaoComercial.Text = c.Designacao_comercial
            EnderecoDetalhado17.Text = c.Endereco_detalhado
            comboCidade.Text = c.NomeDaCidade
            textoCodigoDoPais.Text = c.CodigoDoPais
            ' The country name is rebuilt from the stored ISO code, and the code itself is shown
            ' in textoCodigoDoPais.
            comboPais.Text = ConversaoPARAELIMINAR.BUSCAR_NOME_DO_PAIS_PELO_CODIGO_ISO(c.CodigoDoPais)
            textoNumeroDaPorta.Text = c.NumeroDaPorta
            textoNomeDaRua.Text = c.NomeDaRua
            comboRegime.Text = c.Regime_do_IVA
            comboActividadeEconomica.Text = c.Nome_da_Actividade_economica
            rodapeCodigoCAE.Text = c.Codigo_CAE
            textoTelefone3.Text = c.TelefoneDaEmpresa3
            ' These two assignments overwrite the country and province read above with the global
            ' defaults, so the defaults are what stays on screen.
            comboPais.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.NOME_PAIS_PADRAO
            comboProvincia.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.NOME_PROVINCIA_PADRAO
        End If
    End Sub

    ''' <summary>
    ''' Sends the main company record to pp in one positional call and returns its result. Besides
    ''' form values it passes fixed ones: operator type "Pequena", an empty fax and transfer
    ''' message, "0000" for the SMTP argument, "0" for the withheld tax, and the current user name
    ''' in the personal NIF slot.
    ''' </summary>
    Private Function ACTUALIZAR_VARIAVEIS() As Boolean
        With Me
            Dim texto1 As String
            Dim NIF_comercial3 As String
            texto1 = .textoDesignacao.Text
            NIF_comercial3 = .textoNIF.Text
            Dim Morada_comercial4 As String
            Morada_comercial4 = .textoSede.Text
            Dim Tipo_de_comercio5, NIF_Pessoal6, TipoDeOperador7, Estado8, EmailAlternativo9, Fax10, MensagemDeTransferencia11 As String
            Tipo_de_comercio5 = .textoObjectoSocial.Text
            TipoDeOperador7 = "Pequena"
            NIF_Pessoal6 = EU2.USER_NAME
            ' The detailed address built by CALCULAR_ENDERECO_DETALHADO goes into the Estado8
            ' slot.
            Estado8 = .EnderecoDetalhado17.Text
            Fax10 = ""
            EmailAlternativo9 = .textoEmail.Text
            MensagemDeTransferencia11 = ""
            Dim telefone_comercial11, telefone_brarerex12 As String
            telefone_comercial11 = .textoTelefone1.Text
            telefone_brarerex12 = .textoTelefone2.Text

            Dim Provincia16, SmtpServer18, impostoretidonafonte33, CodigoDaActividadeEconomica34 As String
            impostoretidonafonte33 = CStr(0)
            Provincia16 = .comboProvincia.Text
            ' This slot receives the activity name text from the combo; the CAE code is saved with
            ' the invoice settings instead.
            CodigoDaActividadeEconomica34 = .comboActividadeEconomica.Text
            SmtpServer18 = "0000"

            ' Arguments are matched by position, with TipoDeOperador7 ahead of NIF_Pessoal6.
            ' Reordering either the locals or the method's parameters changes which value each
            ' parameter receives.
            If pp.ACTUALIZAR_VARIAVEL_DO_SISTEMA(texto1, NIF_comercial3, Morada_comercial4, Tipo_de_comercio5, TipoDeOperador7, NIF_Pessoal6, Estado8, EmailAlternativo9, MensagemDeTransferencia11, telefone_comercial11, telefone_brarerex12, impostoretidonafonte33, Provincia16, CodigoDaActividadeEconomica34, Fax10, SmtpServer18) = True Then
                Return True
            Else
                Return False
            End If
        End With
    End Function

    ''' <summary>
    ''' Saves the invoice-related company constants through ff.ACTUALIZAR and returns its result.
    ''' Registration, trade name, address parts, country code, regime, third phone and CAE code come
    ''' from the form. The other arguments are the same literals on every save.
    ''' </summary>
    Private Function ACTUALIZAR_PREFERENCIAS_DA_FACTURA_DE_VENDA() As Boolean
        Dim regime27 As String
        Dim registoComercial1, designacaoComercial5, endereco10, CodigodoPais11, telefone22, telefone25, telefone36, codigobarra37, LocalDeFicheiros38, Cidade13, numeroPorta14, nomeRua15, codigoPostal16, TextoFoter21 As String
        registoComercial1 = textoRegistoComercial.Text
        designacaoComercial5 = textoDesignacaoComercial.Text
        endereco10 = EnderecoDetalhado17.Text
        Cidade13 = comboCidade.Text
        CodigodoPais11 = textoCodigoDoPais.Text
        telefone25 = "Geral"
        telefone22 = "00"
        numeroPorta14 = textoNumeroDaPorta.Text
        nomeRua15 = textoNomeDaRua.Text
        codigoPostal16 = "00"
        TextoFoter21 = "F"
        codigobarra37 = "AOA"
        ' The CAE code shown in rodapeCodigoCAE travels in the LocalDeFicheiros38 slot; on load,
        ' rodapeCodigoCAE is filled from c.Codigo_CAE.
        LocalDeFicheiros38 = rodapeCodigoCAE.Text
        regime27 = comboRegime.Text
        telefone36 = textoTelefone3.Text
        If ff.ACTUALIZAR(registoComercial1, designacaoComercial5, endereco10, Cidade13, CodigodoPais11, telefone25, telefone22, numeroPorta14, nomeRua15, codigoPostal16, TextoFoter21, codigobarra37, LocalDeFicheiros38, regime27, telefone36) = True Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Clears the province combo and refills it with the names returned for the given country. When
    ''' the lookup returns no names, the combo is left empty.
    ''' </summary>
    Private Sub LISTAR_PROVINCIAS(ByVal NomePais50 As String)
        Dim listaDeProvincia As List(Of String) = New List(Of String)
        Dim p As Torvalor.UniversalForms.Provincia = New Torvalor.UniversalForms.Provincia(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        listaDeProvincia = p.LISTAR_TODOS_NOMES_DE_PROVINCIAS_DESTE_PAIS_POR_NOME_PAIS(NomePais50)
        comboProvincia.Items.Clear()
        For Each provincia As String In listaDeProvincia
            comboProvincia.Items.Add(provincia)
        Next
    End Sub

    ''' <summary>
    ''' Same pattern for cities: clears the list, then adds each name returned for the given
    ''' province.
    ''' </summary>
    Private Sub LISTAR_CIDADES(ByVal NomeProvincia50 As String)
        Dim ListaDeCidades As List(Of String) = New List(Of String)
        Dim p As Torvalor.UniversalForms.Cidade = New Torvalor.UniversalForms.Cidade(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ListaDeCidades = p.LISTAR_TODOS_NOMES_DESTA_PROVINCIA_POR_NOME_PROVINCIA(NomeProvincia50)
        comboCidade.Items.Clear()
        For Each cidade As String In ListaDeCidades
            comboCidade.Items.Add(cidade)
        Next

    End Sub


    ''' <summary>
    ''' Fills the country combo from the full list. With exactly one country, that country is
    ''' selected and the combo disabled. Moving SelectedIndex from -1 to 0 raises
    ''' comboPais_SelectedIndexChanged, which loads that country's provinces.
    ''' </summary>
    Private Sub LISTAR_paises()
        Dim tb10Pais1 As New Torvalor.UniversalForms.Pais
        Dim lista1 As List(Of String) = Torvalor.UniversalForms.Pais.LISTAR_TODOS_NOMES(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, False)

        comboPais.Items.Clear()
        For Each Pais1 As String In lista1
            comboPais.Items.Add(Pais1)
        Next

        If lista1.Count = 1 Then
            comboPais.SelectedIndex = 0
            comboPais.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reloads the activity combo from the names that a1 returns, clearing it first so repeated
    ''' calls do not duplicate entries.
    ''' </summary>
    Private Sub LISTA_ACTIVIDADES_ECONOMICAS()
        Dim lista As List(Of String) = New List(Of String)
        Dim a1 As New Lanrobex.ActividadesEconomicas(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        lista = a1.LISTAR_NOME_DE_UNIDADE_DE_PRODUTO
        comboActividadeEconomica.Items.Clear()
        For Each item As String In lista
            comboActividadeEconomica.Items.Add(item)
        Next
    End Sub


    ''' <summary>
    ''' Order matters: saved values are written first, then the country and activity lists are
    ''' loaded, the fields are validated once, and finally the default country and province are
    ''' applied. Because the lists load after BUSCAR_E_ESCREVER_PARAMETROS, that method sets the
    ''' combo texts while the combos are still empty or hold old items.
    ''' </summary>
    Private Sub F00EmpresaSimplifica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim segurancaNet As Boolean = Rapido.ESTE_PC_AINDA_NAO_REGISTOU_NENHUM_MODULO()
        ' The NIF box is editable only while the module check returns True.
        textoNIF.Enabled = segurancaNet
        ' The sample-fill link and the footer are visible only in test mode.
        botaoPreencher.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        BUSCAR_E_ESCREVER_PARAMETROS()
        LISTAR_paises()
        LISTA_ACTIVIDADES_ECONOMICAS()
        VALIDAR_CAMPOS()
        ' Applied after the lists exist, so a default that matches a listed item can select it and
        ' trigger the handlers that load provinces and cities.
        comboPais.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.NOME_PAIS_PADRAO
        comboProvincia.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.NOME_PROVINCIA_PADRAO
    End Sub

    ''' <summary>
    ''' Creates document series DimSerie80, valid from today for twelve years, with type
    ''' "Profissional" and document letter "P", then assigns it through
    ''' ATRIBUIR_SERIE_A_TODOS_DOCUMENTOS_so_P. Each failure shows its own message and returns
    ''' False. A series created before a failed assignment is not removed here.
    ''' </summary>
    Private Function CRIAR_NOVA_SERIE_DE_DOCUMENTOS(ByVal DimSerie80 As String) As Boolean
        Dim s As SerieDeDocumento
        Dim texto14, tipoDeSerie62 As String
        Dim NomeDocumento16 As String
        texto14 = "Sem comentário"

        NomeDocumento16 = "P"
        tipoDeSerie62 = "Profissional"
        Dim TempoEmAnos40 As Integer = 12
        Dim agora As DateTime = Now.Date
        ' Both dates come from Now.Date, so they have no time part; the end date is the same day
        ' twelve years on.
        Dim aportempoemanos As DateTime = agora.AddYears(TempoEmAnos40)
        s = New SerieDeDocumento(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' CChar keeps only the first character of its string, here "P".
        If s.ADICIONAR33(DimSerie80, texto14, TempoEmAnos40, agora, aportempoemanos, tipoDeSerie62, CChar(NomeDocumento16)) = True Then
            Dim TipoDeDocumento As New TiposDeDocumentos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            If TipoDeDocumento.ATRIBUIR_SERIE_A_TODOS_DOCUMENTOS_so_P(DimSerie80) = True Then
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

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click

        If VALIDAR_CAMPOS() = True Then
            ' VB's And does not short-circuit, so both saves run even when the first one fails;
            ' the result is True only if both return True.
            Dim VariaveisGuardadas As Boolean = ACTUALIZAR_VARIAVEIS() And ACTUALIZAR_PREFERENCIAS_DA_FACTURA_DE_VENDA()

            ' The flag result is kept as the text "True" or "False" and turned back with CBool. It
            ' stays "False" when a save failed, because the preference is then never written.
            Dim EmpresaActualizada As String = CStr(False)
            ' The configured flag is written only when both saves succeeded. After this,
            ' FormClosing no longer blocks.
            If VariaveisGuardadas Then EmpresaActualizada = CStr(dd1.ACTUALIZAR_PREFERENCIA_booleana("GERAL_EmpresaJaFoiConfigurada", True))
            If VariaveisGuardadas And CBool(EmpresaActualizada) Then
                Dim Ano_fiscal As New AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                ' When at least one fiscal year is already registered, the method only reloads
                ' values for the current user, notifies and closes; no series is created.
                Dim JaTemAnoFiscalRegistado As Integer = Ano_fiscal.CONTAR_TODOS_ANOS
                If JaTemAnoFiscalRegistado > 0 Then
                    Iniciando.Carregar_Valores(EU2.USER_NAME)
                    Dim ms As String = "AS DEFINIÇÕES FORAM ACTUALIZADAS!"
                    MessageBox.Show(ms, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' Closing raises FormClosing, which now reads the flag as True and lets the
                    ' form go.
                    Me.Close()
                Else
                    ' Zero is treated as failure. Any other return value, as text, becomes the
                    ' series name; a return of 7 gives series "7".
                    Dim Del_add_update_Serie As Integer = Ano_fiscal.ADICIONAR23(0)
                    If Del_add_update_Serie <> 0 Then
                        Dim AnoAdicionadoComSucesso As Boolean = CRIAR_NOVA_SERIE_DE_DOCUMENTOS(Del_add_update_Serie.ToString)
                        If AnoAdicionadoComSucesso = True Then
                            Iniciando.Carregar_Valores(EU2.USER_NAME)
                            Dim ms As String = "AS DEFINIÇÕES FORAM ACTUALIZADAS!"
                            MessageBox.Show(ms, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                            Me.Close()

                        Else
                            ' If series creation fails, the form stays open, but the configured
                            ' flag has already been written above.
                            Dim ms5 As String = "Falha ao criar asséries!"
                            MessageBox.Show(ms5, "Ango Gestão/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If


                    Else
                        ' The form also stays open here, with the configured flag already written.
                        Dim mss As String = "Falha: Não existe ano fiscal registado e não foi possível adicionar!"
                        MessageBox.Show(mss, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                End If
            Else
                Dim mss As String = "Falha: Algumas definições não foram salvas!"
                MessageBox.Show(mss, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            Dim mensagem As String = "Existem campos que não estão preenchidos correctamente!"
            Dim Alerta As String = "Por favor, verifique os camos parcados à vermelho"
            Dim Texto As String = mensagem & ControlChars.NewLine & ControlChars.NewLine & Alerta
            MessageBox.Show(Texto, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    ''' <summary>
    ''' Closes the form when the company is configured or test mode is on. Otherwise it asks whether
    ''' to quit the whole application; answering No keeps the form open with nothing changed.
    ''' </summary>
    Private Sub SAIR_DO_APLICATIVO()
        Dim Empresa_Já_Foi_Registada As Boolean = ddDD.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada")
        If Empresa_Já_Foi_Registada = False And NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = False Then
            Dim Frase1, Frase2, Frase_Chave As String
            Frase1 = "Notamos que a empresa ainda não foi configuras!" & ControlChars.NewLine & "Portanto, se sair desta tela irá encerrar o aplicativo."
            Frase2 = "Deseja sair da aplicação?"
            Frase_Chave = Frase1 & ControlChars.NewLine & ControlChars.NewLine & Frase2
            If MessageBox.Show(Frase_Chave, "Confirmação de reinício!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Under Mono, Application.Exit ends only the innermost ShowDialog loop: End ends the process.
                Application.Exit()
                End
            End If
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The flag is set first so that the FormClosing handler, raised by Me.Close or by
    ''' Application.Exit, does not cancel the exit.
    ''' </summary>
    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        CancelamentoManual80 = True
        SAIR_DO_APLICATIVO()
    End Sub

    ''' <summary>
    ''' A new country updates the ISO code shown, reloads that country's provinces, then
    ''' revalidates.
    ''' </summary>
    Private Sub comboPais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboPais.SelectedIndexChanged
        Dim CodigoISO As String = ConversaoPARAELIMINAR.BUSCAR_CODIGO_ISO_DO_PAIS_PELO_NOME(comboPais.Text)
        textoCodigoDoPais.Text = CodigoISO
        LISTAR_PROVINCIAS(comboPais.Text)
        VALIDAR_CAMPOS()
    End Sub

    ''' <summary>
    ''' Clears the sample text on click so the user can type; the matching MouseLeave handler
    ''' restores it when the box is left empty.
    ''' </summary>
    Private Sub textotipo_Click(sender As Object, e As EventArgs) Handles textoObjectoSocial.Click
        If textoObjectoSocial.Text = "Exemplo: Comércio prestação de servíços" Then textoObjectoSocial.Text = ""
    End Sub

    ''' <summary>
    ''' This runs on mouse leave, not on focus loss, so the sample text returns as soon as the
    ''' pointer leaves an empty box, even while the box still has focus.
    ''' </summary>
    Private Sub textotipo_MouseLeave(sender As Object, e As EventArgs) Handles textoObjectoSocial.MouseLeave
        If textoObjectoSocial.Text = "" Then textoObjectoSocial.Text = "Exemplo: Comércio prestação de servíços"
    End Sub

    ''' <summary>
    ''' Same placeholder pattern for the trade name: the sample "Exemplo: LDA" returns when the
    ''' pointer leaves an empty box.
    ''' </summary>
    Private Sub textoDesignacaoComercial_MouseLeave(sender As Object, e As EventArgs) Handles textoDesignacaoComercial.MouseLeave
        If textoDesignacaoComercial.Text = "" Then textoDesignacaoComercial.Text = "Exemplo: LDA"
    End Sub

    ''' <summary>
    ''' Clears the trade-name sample on click; real text is left alone because only the exact sample
    ''' string is matched.
    ''' </summary>
    Private Sub textoDesignacaoComercial_Click(sender As Object, e As EventArgs) Handles textoDesignacaoComercial.Click
        If textoDesignacaoComercial.Text = "Exemplo: LDA" Then textoDesignacaoComercial.Text = ""
    End Sub
    ''' <summary>
    ''' Each of these text handlers only re-runs the full validation, so the status caption follows
    ''' every keystroke.
    ''' </summary>
    Private Sub textoDesignacao_TextChanged(sender As Object, e As EventArgs) Handles textoDesignacao.TextChanged

        VALIDAR_CAMPOS()
    End Sub
    Private Sub textoSede_TextChanged(sender As Object, e As EventArgs) Handles textoSede.TextChanged
        VALIDAR_CAMPOS()
    End Sub
    Private Sub textoObjectoSocial_TextChanged(sender As Object, e As EventArgs) Handles textoObjectoSocial.TextChanged
        VALIDAR_CAMPOS()
    End Sub
    Private Sub textoNIF_TextChanged(sender As Object, e As EventArgs) Handles textoNIF.TextChanged
        VALIDAR_CAMPOS()
    End Sub
    Private Sub textoGerente_TextChanged(sender As Object, e As EventArgs)
        VALIDAR_CAMPOS()
    End Sub
    Private Sub textoRegistoComercial_TextChanged(sender As Object, e As EventArgs) Handles textoRegistoComercial.TextChanged
        VALIDAR_CAMPOS()
    End Sub
    Private Sub textoDesignacaoComercial_TextChanged(sender As Object, e As EventArgs) Handles textoDesignacaoComercial.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    ''' <summary>
    ''' Picking a province reloads its cities and revalidates; comboProvincia_TextChanged reloads
    ''' the cities as well whenever the text changes.
    ''' </summary>
    Private Sub comboProvincia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboProvincia.SelectedIndexChanged
        Dim p As New Torvalor.UniversalForms.Provincia(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Codigo As String
        Codigo = p.BUSCAR_CODIGO_POR_DESIGNACAO(comboProvincia.Text)
        LISTAR_CIDADES(comboProvincia.Text)
        VALIDAR_CAMPOS()
    End Sub
    ''' <summary>
    ''' Rebuilds the detailed address from door number, street and city, with an empty fourth
    ''' argument. It runs when any of those three changes, and its result is saved with both groups
    ''' of settings.
    ''' </summary>
    Private Sub CALCULAR_ENDERECO_DETALHADO()
        EnderecoDetalhado17.Text = CStr(EnderecoAGT.CRIAR_ENDERECO_DETALHADO(textoNumeroDaPorta.Text, textoNomeDaRua.Text, comboCidade.Text, ""))
    End Sub
    Private Sub textoFax_TextChanged(sender As Object, e As EventArgs)
        VALIDAR_CAMPOS()
    End Sub
    Private Sub textoNumeroDaPorta_TextChanged(sender As Object, e As EventArgs) Handles textoNumeroDaPorta.TextChanged
        ' The address is rebuilt before validation so the detailed address box is already current
        ' when the caption is refreshed.
        CALCULAR_ENDERECO_DETALHADO()
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoNomeDaRua_TextChanged(sender As Object, e As EventArgs) Handles textoNomeDaRua.TextChanged
        CALCULAR_ENDERECO_DETALHADO()
        VALIDAR_CAMPOS()
    End Sub
    Private Sub textoCodigoPostal_TextChanged(sender As Object, e As EventArgs)
        VALIDAR_CAMPOS()
    End Sub
    ''' <summary>
    ''' Reloads cities whenever the province text changes, including when code sets it during load.
    ''' It does not revalidate.
    ''' </summary>
    Private Sub comboProvincia_TextChanged(sender As Object, e As EventArgs) Handles comboProvincia.TextChanged
        LISTAR_CIDADES(comboProvincia.Text)
    End Sub
    ''' <summary>
    ''' Only a list selection rebuilds the address; a city text set by code during load does not
    ''' trigger this handler.
    ''' </summary>
    Private Sub comboCidade_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCidade.SelectedIndexChanged
        CALCULAR_ENDERECO_DETALHADO()
        VALIDAR_CAMPOS()
    End Sub
    ''' <summary>
    ''' Cancels any close while the stored flag is False, unless test mode is on or
    ''' CancelamentoManual80 is True. The flag is read on every attempt, so a successful save
    ''' unblocks closing.
    ''' </summary>
    Private Sub F00Empresa1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim Empresa_Já_Foi_Registada As Boolean = ddDD.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada")
        If Empresa_Já_Foi_Registada = False And NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = False And CancelamentoManual80 = False Then
            MessageBox.Show(EU2.Adjectivo & ControlChars.NewLine & ControlChars.NewLine & "Não irá sair desta tela, enquanto não configurar a empresa!" & ControlChars.NewLine & "a não ser que feche o aplicativo!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
        End If

    End Sub
    ''' <summary>
    ''' Test-mode helper that fills the text boxes with sample values. The regime, activity and
    ''' location combos are left as they are, and each assignment triggers validation through its
    ''' TextChanged handler.
    ''' </summary>
    Private Sub botaoPreencher_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoPreencher.LinkClicked
        textoDesignacao.Text = "EMPRESA MODELO - Comércio e Serviços"
        textoSede.Text = "Cidade Modelo, Rua Principal, 001"
        textoObjectoSocial.Text = "Comércio e Prestação de Serviços"
        textoNIF.Text = "5000123456"
        textoRegistoComercial.Text = "1234"
        textoDesignacaoComercial.Text = "LDA"
        textoNomeDaRua.Text = "Principal"
        textoEmail.Text = "geral@empresa-modelo.example"
        textoTelefone1.Text = "900000001"
        textoTelefone2.Text = "900000002"
        textoNumeroDaPorta.Text = "001"
    End Sub
    Private Sub textoTelefone1_TextChanged(sender As Object, e As EventArgs) Handles textoTelefone1.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub comboActividadeEconomica_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboActividadeEconomica.SelectedIndexChanged
        Dim a As New Lanrobex.ActividadesEconomicas(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        rodapeCodigoCAE.Text = a.BUSCAR_CODIGO_DE_UMA_ACTIVIDADE(comboActividadeEconomica.Text)

        VALIDAR_CAMPOS()
    End Sub
    Private Sub comboRegime_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboRegime.SelectedIndexChanged
        VALIDAR_CAMPOS()
    End Sub
    Private Sub textoEmail_TextChanged(sender As Object, e As EventArgs) Handles textoEmail.TextChanged
        VALIDAR_CAMPOS()
    End Sub
    Private Sub textoSite_TextChanged(sender As Object, e As EventArgs)
        VALIDAR_CAMPOS()
    End Sub
    Private Sub textoTelefone2_TextChanged(sender As Object, e As EventArgs) Handles textoTelefone2.TextChanged
        VALIDAR_CAMPOS()
    End Sub
    ''' <summary>
    ''' Opens the generic editor on the activity table, keyed by CodigoDaActividadeEconomica. After
    ''' the dialog closes, it takes the name and code left in Moduloteste, reloads the activity list
    ''' and revalidates.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        Dim Novo As Torvalor.UniversalForms.FrmUnivDoisAtributoString = New Torvalor.UniversalForms.FrmUnivDoisAtributoString
        Novo.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Novo.rodapeNomeTabela.Text = "tb100ActEncoAGT"
        Novo.rodapeNomeCampoChave.Text = "CodigoDaActividadeEconomica"
        Novo.rodape.Visible = False
        Novo.ShowDialog()
        comboActividadeEconomica.Text = Moduloteste.String_do_momento
        rodapeCodigoCAE.Text = Moduloteste.Codigo_do_momento
        LISTA_ACTIVIDADES_ECONOMICAS()
        VALIDAR_CAMPOS()
    End Sub

    ''' <summary>
    ''' Opens the city editor as a modal dialog, then reloads the cities of the current province so
    ''' a city added there appears at once.
    ''' </summary>
    Private Sub botaoAddModelo_Click(sender As Object, e As EventArgs) Handles botaoAddModelo.Click
        Dim Novo As Torvalor.UniversalForms.FrmCidades = New Torvalor.UniversalForms.FrmCidades
        Novo.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Novo.ShowDialog()
        LISTAR_CIDADES(comboProvincia.Text)
        VALIDAR_CAMPOS()
    End Sub

    ''' <summary>
    ''' After the province editor closes, provinces are reloaded for the country currently shown.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim Novo As Torvalor.UniversalForms.FrmProvincias = New Torvalor.UniversalForms.FrmProvincias
        Novo.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Novo.ShowDialog()
        LISTAR_PROVINCIAS(comboPais.Text)
        VALIDAR_CAMPOS()
    End Sub

    ''' <summary>
    ''' The country editor gets both the main connection string and the one built by
    ''' CRIAR_STRING_DE_CONEXAO_LOCAL. The reload afterwards selects and disables the combo if
    ''' exactly one country is listed.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Dim Novo As Torvalor.UniversalForms.FrmPaises = New Torvalor.UniversalForms.FrmPaises
        Novo.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Novo.rodapeStringDeConexaoBDPais.Text = Lanrobex.Aplicacao.CRIAR_STRING_DE_CONEXAO_LOCAL
        Novo.ShowDialog()
        LISTAR_paises()
        VALIDAR_CAMPOS()
    End Sub

    ''' <summary>
    ''' Marking every key press as handled blocks typed characters, so these combos change only
    ''' through list selection or code, and their text comes from a loaded list or a saved value.
    ''' Arrow keys do not raise KeyPress, so they still move the selection.
    ''' </summary>
    Private Sub comboRegime_KeyPress(sender As Object, e As KeyPressEventArgs) Handles comboRegime.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same rule for the activity combo, whose CAE code is looked up only on selection.
    ''' </summary>
    Private Sub comboActividadeEconomica_KeyPress(sender As Object, e As KeyPressEventArgs) Handles comboActividadeEconomica.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same rule for the country combo, so the ISO code always comes from a listed name.
    ''' </summary>
    Private Sub comboPais_KeyPress(sender As Object, e As KeyPressEventArgs) Handles comboPais.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same rule for the province combo, which keeps the city list tied to a listed province.
    ''' </summary>
    Private Sub comboProvincia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles comboProvincia.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same rule for the city combo, which feeds the detailed address.
    ''' </summary>
    Private Sub comboCidade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles comboCidade.KeyPress
        e.Handled = True
    End Sub
End Class
