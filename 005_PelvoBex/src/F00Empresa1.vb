' Drives a company setup form: stored company data is loaded into its controls, checked field by
' field, and read back out for saving through two separate update calls. VALIDAR_CAMPOS walks a
' fixed chain of Torvalor.Validar checks, toggles one indicator control per field and reports a
' single message and colour in legendaValidacao. BUSCAR_E_ESCREVER_PARAMETROS fills the controls
' only when the GERAL_EmpresaJaFoiConfigurada preference is true. ACTUALIZAR_VARIAVEIS and
' ACTUALIZAR_PREFERENCIAS_DA_FACTURA_DE_VENDA read those same controls, so a loaded value is saved
' unchanged unless edited. The list methods rebuild the country, province, city and activity
' combos from the shared connection string.
Partial Public Class F00Empresa1
    Inherits System.Windows.Forms.Form

#Region "VALIDAR CAMPOS"

    ''' <summary>
    ''' Checks run nested, in the order written, and the first one that fails decides the outcome:
    ''' its indicator is shown, its message and colour are written, and no later check runs, so
    ''' indicators further down keep whatever visibility they had from an earlier call. Red failures
    ''' return False. Green ones (FAX, postal code, site, Facebook, second and third phone, logo)
    ''' return True but still stop the chain. Example: all fields valid up to an empty FAX gives the
    ''' green FAX message and True, and door number, street and every later field go unchecked.
    ''' </summary>
    Private Function VALIDAR_CAMPOS() As Boolean
        'Iniciando......
        Dim resultado As Boolean = True
        ' Both starting values are placeholders: every branch below assigns texto, cor and
        ' resultado, so neither this message nor black is ever displayed.
        Dim texto As String = "Os campos estão correctamente preenchidos!"
        Dim cor As System.Drawing.Color = Color.Black

        'Validando nome da empresa...
        If Torvalor.Validar.NomeDeEmpresa(Me.textoDesignacao.Text) = True Then
            ' Each passing check hides its own indicator before the next nested check runs, so
            ' after a fully valid form every indicator on the chain ends up hidden.
            validadorDeNomeDaEmpresa.Visible = False
            'Validando sede empresarial...
            If Torvalor.Validar.SedeDaEmpresa(Me.textoSede.Text) = True Then
                validadorDeSedeSocial.Visible = False

                'Validando objecto social...
                If Torvalor.Validar.ObjectoSocialDaEmpresa(Me.textoObjectoSocial.Text) = True Then
                    validadorDeObjectoSocial.Visible = False

                    'Validando o numero de contribuinte...
                    If Torvalor.Validar.Num_ContribuinteEmpresarial(Me.textoNIF.Text) = True Or Torvalor.Validar.Num_ContribuintePessoal(Me.textoNIF.Text) = True Then
                        validadordeNIF.Visible = False

                        'Validando numero de INSS..
                        If Torvalor.Validar.NumeroINSS(Me.textoNumeroINSS.Text) = True Then
                            validadorDeINSS.Visible = False

                            'Validando o capital social...
                            If Torvalor.Validar.CapitalSocial(Me.textoCapitalSocial.Text) = True Then
                                validadorDeCapitalSocial.Visible = False

                                'Validando o tamanho da empresa...
                                If Torvalor.Validar.TamanhoDaEmpresa(Me.textotamanho.Text) = True Then
                                    validadorDeTamanho.Visible = False

                                    'Validando o nome do gerente...
                                    If Torvalor.Validar.NomeDePessoa(Me.textoGerente.Text) = True Or Torvalor.Validar.NomeDeEmpresa(Me.textoGerente.Text) = True Then
                                        validadorDeNomeGerente.Visible = False

                                        'Validar a existencia do Cod_Reg_Empresarial....
                                        If Torvalor.Validar.RegistoComercial(Me.textoRegistoComercial.Text) = True Then
                                            validadorDeRegistoComercial.Visible = False

                                            'Validar a existencia da Designacao_Comercial....
                                            If Torvalor.Validar.DesignacaoComercial(Me.textoDesignacaoComercial.Text) = True Then
                                                validadorDeDesignacaoComercial.Visible = False

                                                'Validando o nome do pais...
                                                If Torvalor.Validar.NomeDePais(Me.comboPais.Text) = True Then
                                                    validadorDePais.Visible = False

                                                    'Validando o nome da Provincia...
                                                    If Torvalor.Validar.NomeDaProvincia(Me.comboProvincia.Text) = True Then
                                                        validadorDeProvincia.Visible = False

                                                        'Validando o nome da Cidade...
                                                        If Torvalor.Validar.NomeDeCidade(Me.comboCidade.Text) = True Then
                                                            validadorDeCidade.Visible = False

                                                            'Validando o FAX...
                                                            If Torvalor.Validar.FAX(Me.textoFax.Text) = True Then
                                                                validadorDeFAX.Visible = False


                                                                'Validar a existencia do Num_da_Porta....
                                                                If Torvalor.Validar.NumeroPorta(Me.textoNumeroDaPorta.Text) = True Then
                                                                    validadorDeNumeroDaPorta.Visible = False


                                                                    'Validar a existencia do Nome_da_Rua....
                                                                    If Torvalor.Validar.NomeRua(Me.textoNomeDaRua.Text) = True Then
                                                                        validadorDeRua.Visible = False


                                                                        'Validar a existencia do Cod_Postal....
                                                                        If Torvalor.Validar.CodigoPostal(Me.textoCodigoPostal.Text) = True Then
                                                                            validadorDeCodigoPostal.Visible = False


                                                                            'Validar a existencia do Endereco_detalhado....
                                                                            If Torvalor.Validar.EnderecoDetalhadoAGT(Me.textoEnderecoDetalhado.Text) = True Then
                                                                                validadorDeEnderecoDetalhado.Visible = False

                                                                                'Validar a existencia do Nome_Email....
                                                                                If Torvalor.Validar.Email(Me.textoEmail.Text) = True Then
                                                                                    validadorDeEmail.Visible = False

                                                                                    'Validar a existencia do Nome_SITE....
                                                                                    If Torvalor.Validar.Site(Me.textoSite.Text) = True Then
                                                                                        validadorDeSite.Visible = False


                                                                                        'Validar a existencia do Endereco_Facebook....
                                                                                        If Torvalor.Validar.EnderecoFacebook(Me.textoFacebook.Text) = True Then
                                                                                            validadorDeFacebook.Visible = False


                                                                                            'Validando o primeiro telefone....
                                                                                            If Torvalor.Validar.Telefone(Me.textoTelefone1.Text) = True Then
                                                                                                validadorDeTelefone1.Visible = False

                                                                                                ' Same Telefone rule as the first phone; only the
                                                                                                ' Else branch decides that this one is optional, so
                                                                                                ' making a field required or optional means editing
                                                                                                ' its Else, not the validator call.
                                                                                                If Torvalor.Validar.Telefone(Me.textoTelefone2.Text) = True Then
                                                                                                    validadorDeTelefone2.Visible = False

                                                                                                    If Torvalor.Validar.Telefone(Me.textoTelefoneN.Text) = True Then
                                                                                                        validadorDeTelefoneN.Visible = False


                                                                                                        'Validando o Sistema contabilistico FACT...
                                                                                                        If Torvalor.Validar.SistemaContabilisticoAGT(Me.textoSistemaContabilistico.Text) = True Then
                                                                                                            validadorDeSistemaContabilistico.Visible = False


                                                                                                            'Validando a Moeda FACT...
                                                                                                            If Torvalor.Validar.CodigoDaMoeda(Me.textoCodigoDaMoeda.Text) = True Then
                                                                                                                validadorDeCodigoDaMoeda.Visible = False

                                                                                                                'Validando o identificador de estabelecimento FACT...
                                                                                                                If Torvalor.Validar.IdDoEstabelecimentoAGT(Me.textoIdentificacaoEstabelecimento.Text) = True Then
                                                                                                                    validadorDeIdDoEstabelecimento.Visible = False

                                                                                                                    'Validando o Regime do IVA...
                                                                                                                    If Torvalor.Validar.RegimeDoIVA(Me.comboRegime.Text) = True Then
                                                                                                                        validadorDeRegimeDeIVA.Visible = False

                                                                                                                        'Validando a actividade económica...
                                                                                                                        If Torvalor.Validar.ActividadeEconomicaAGT(Me.comboActividadeEconomica.Text) = True Then
                                                                                                                            validadorDeCAE.Visible = False

                                                                                                                            'Validando a FOTO IMAGEM...
                                                                                                                            If Torvalor.Validar.FotoQueExisteMesmo(VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo) = True Then
                                                                                                                                validadorDeLogo.Visible = False

                                                                                                                                'Validando a FOTO IMAGEM...
                                                                                                                                If Torvalor.Validar.FotoQueExisteMesmo(VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo) = True Then
                                                                                                                                    ' Only this branch, reached when every earlier check
                                                                                                                                    ' passed, sets blue and the all-fields message, so a
                                                                                                                                    ' blue legend means the whole chain ran to the end.
                                                                                                                                    texto = "Os campos obrigatórios estão correctamente preenchido!"
                                                                                                                                    cor = Color.Blue
                                                                                                                                    valodadorDeFotoDeFundo.Visible = False
                                                                                                                                    resultado = True

                                                                                                                                Else
                                                                                                                                    texto = "A foto do fundo não foi carregada!"
                                                                                                                                    cor = Color.Green
                                                                                                                                    valodadorDeFotoDeFundo.Visible = True
                                                                                                                                    resultado = True
                                                                                                                                End If
                                                                                                                            Else
                                                                                                                                texto = "A logomarca não foi carregada! Neste caso, os relatórios não terão logomarca."
                                                                                                                                cor = Color.Green
                                                                                                                                validadorDeLogo.Visible = True
                                                                                                                                resultado = True
                                                                                                                            End If
                                                                                                                        Else
                                                                                                                            texto = "Por favor, informe a actividade económica!"
                                                                                                                            cor = Color.Red
                                                                                                                            validadorDeCAE.Visible = True
                                                                                                                            resultado = False
                                                                                                                        End If
                                                                                                                    Else
                                                                                                                        texto = "Por favor, informe o regime do IVA!"
                                                                                                                        cor = Color.Red
                                                                                                                        validadorDeRegimeDeIVA.Visible = True
                                                                                                                        resultado = False
                                                                                                                    End If

                                                                                                                Else
                                                                                                                    texto = "Por favor, informe a identificação do estabelecimento!"
                                                                                                                    cor = Color.Red
                                                                                                                    validadorDeIdDoEstabelecimento.Visible = True
                                                                                                                    resultado = False
                                                                                                                End If

                                                                                                            Else
                                                                                                                texto = "Por favor, informe a moeda padrão!"
                                                                                                                cor = Color.Red
                                                                                                                validadorDeCodigoDaMoeda.Visible = True
                                                                                                                resultado = False
                                                                                                            End If

                                                                                                        Else
                                                                                                            texto = "Por favor, informe o Sistema contabilístico!"
                                                                                                            cor = Color.Red
                                                                                                            validadorDeSistemaContabilistico.Visible = True
                                                                                                            resultado = False
                                                                                                        End If
                                                                                                    Else
                                                                                                        texto = "Não informou 3º telefone alternativo!"
                                                                                                        cor = Color.Green
                                                                                                        validadorDeTelefoneN.Visible = True
                                                                                                        resultado = True
                                                                                                    End If
                                                                                                Else
                                                                                                    texto = "Não informou um telefone alternativo!"
                                                                                                    cor = Color.Green
                                                                                                    validadorDeTelefone2.Visible = True
                                                                                                    resultado = True
                                                                                                End If

                                                                                            Else
                                                                                                texto = "Por favor, informe o nº de telefone da empresa!"
                                                                                                cor = Color.Red
                                                                                                validadorDeTelefone1.Visible = True
                                                                                                resultado = False
                                                                                            End If


                                                                                        Else
                                                                                            texto = "Não informou o endereço do facebook!"
                                                                                            cor = Color.Green
                                                                                            validadorDeFacebook.Visible = True
                                                                                            resultado = True
                                                                                        End If


                                                                                    Else
                                                                                        texto = "Não informou o endereço do site!"
                                                                                        cor = Color.Green
                                                                                        validadorDeSite.Visible = True
                                                                                        resultado = True
                                                                                    End If


                                                                                Else
                                                                                    texto = "Por favor, informe o email da empresa!"
                                                                                    cor = Color.Red
                                                                                    validadorDeEmail.Visible = True
                                                                                    resultado = False
                                                                                End If

                                                                            Else
                                                                                texto = "Por favor, informe o endereço detalhado da empresa!"
                                                                                cor = Color.Red
                                                                                validadorDeEnderecoDetalhado.Visible = True
                                                                                resultado = False
                                                                            End If

                                                                        Else
                                                                            texto = "Não informou o côdigo postal da empresa!"
                                                                            cor = Color.Green
                                                                            validadorDeCodigoPostal.Visible = True
                                                                            resultado = True
                                                                        End If

                                                                    Else
                                                                        texto = "Por favor, informe o nome da rua!"
                                                                        cor = Color.Red
                                                                        validadorDeRua.Visible = True
                                                                        resultado = False
                                                                    End If

                                                                Else
                                                                    texto = "Por favor, informe o número da porta!"
                                                                    cor = Color.Red
                                                                    validadorDeNumeroDaPorta.Visible = True
                                                                    resultado = False
                                                                End If
                                                            Else
                                                                texto = "Não informou o FAX da empresa!"
                                                                cor = Color.Green
                                                                validadorDeFAX.Visible = True
                                                                resultado = True
                                                            End If

                                                        Else
                                                            texto = "Por favor, informe o nome da cidade!"
                                                            cor = Color.Red
                                                            validadorDeCidade.Visible = True
                                                            resultado = False
                                                        End If

                                                    Else
                                                        texto = "Por favor, informe o nome da província!"
                                                        cor = Color.Red
                                                        validadorDeProvincia.Visible = True
                                                        resultado = False
                                                    End If

                                                Else
                                                    texto = "Por favor, informe o nome do país!"
                                                    cor = Color.Red
                                                    validadorDePais.Visible = True
                                                    resultado = False
                                                End If

                                            Else
                                                texto = "Por favor, informe a designação comercial!"
                                                cor = Color.Red
                                                validadorDeDesignacaoComercial.Visible = True
                                                resultado = False
                                            End If

                                        Else
                                            texto = "Por favor, informe o registo comercial da empresa!"
                                            cor = Color.Red
                                            validadorDeRegistoComercial.Visible = True
                                            resultado = False
                                        End If

                                    Else
                                        texto = "Por favor, informe o nome do gerente!"
                                        cor = Color.Red
                                        validadorDeNomeGerente.Visible = True
                                        resultado = False
                                    End If
                                Else
                                    texto = "Por favor, informe a dimensão da empresa!"
                                    cor = Color.Red
                                    validadorDeTamanho.Visible = True
                                    resultado = False
                                End If
                            Else
                                texto = "Por favor, informe o capital social correctamente!"
                                cor = Color.Red
                                validadorDeCapitalSocial.Visible = True
                                resultado = False
                            End If
                        Else
                            texto = "Por favor, informe um nº INSS válido!"
                            cor = Color.Red
                            validadorDeINSS.Visible = True
                            resultado = False
                        End If
                    Else
                        texto = "Por favor, informe um NIF válido!"
                        cor = Color.Red
                        validadordeNIF.Visible = True
                        resultado = False
                    End If
                Else
                    texto = "Por favor, informe correctamento o objecto social!"
                    cor = Color.Red
                    validadorDeObjectoSocial.Visible = True
                    resultado = False
                End If
            Else
                texto = "Por favor, informe uma sede válida!"
                cor = Color.Red
                validadorDeSedeSocial.Visible = True
                resultado = False
            End If
        Else
            texto = "O nome da empresa que informou não é válido!"
            cor = Color.Red
            validadorDeNomeDaEmpresa.Visible = True
            resultado = False
        End If

        'Retornando valor no vistor...
        legendaValidacao.Text = texto
        legendaValidacao.ForeColor = cor
        Return resultado

    End Function


#End Region


#Region "#REGION BUSCAR_E_ESCREVER_PARAMETROS()"

    ''' <summary>
    ''' Fills the form from saved settings. Controls are only populated when the
    ''' GERAL_EmpresaJaFoiConfigurada preference is True; otherwise the three fiscal list controls
    ''' just get their first item selected and every other control keeps its current content.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER_PARAMETROS()


        'Verificando se a empresa já foi configurada...
        Dim pp As New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The preference is read through a ProcuradorDePreferencias built on the same connection
        ' string that every lookup in this form uses.
        Dim EmpresaJaFoiConfigurada As Boolean = pp.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada")
        ' Parametros supplies the general fields read below through its properties; their values
        ' go into the controls as returned, with no checking at load time.
        Dim par As New Lanrobex.Parametros(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim ffp As New Lanrobex.ConstantesDaEmpresaParte2(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        If EmpresaJaFoiConfigurada = True Then

            'Buscando dados gerais da empresa...
            Me.textoDesignacao.Text = par.Designacao
            Me.textoNIF.Text = par.Contribuinte
            Me.textoSede.Text = par.Sede
            Me.textoObjectoSocial.Text = par.Tipo
            Me.textotamanho.Text = par.Tamanho
            Me.textoGerente.Text = par.Gerente
            Me.textoEnderecoDetalhado.Text = par.Endereco
            Me.textoFacebook.Text = par.EnderecoDoFacebook
            ' A stored Facebook value of "Vazio" is the marker ACTUALIZAR_VARIAVEIS writes for a
            ' blank or too-short entry, so it is shown as an empty box; saving "" stores "Vazio",
            ' and reloading shows "" again.
            If (par.EnderecoDoFacebook = "Vazio") Then textoFacebook.Text = ""
            Me.textoEmail.Text = par.Email
            Me.textoSite.Text = par.Site
            Me.textoTelefone1.Text = par.Telefone11
            Me.textoTelefone2.Text = par.Telefone22
            Me.textoCapitalSocial.Text = par.Capital_Social
            Me.comboProvincia.Text = par.Provincia
            Me.textoNumeroINSS.Text = par.NumeroINSS


            'Buscando dados fundamentais da empresa...
            Dim Cte2 As Lanrobex.ConstantesDaEmpresaParte2 = ff.BUSCAR_TODAS_CONSTANTES


            Me.textoRegistoComercial.Text = Cte2.Registo_comercial
            Me.textoDesignacaoComercial.Text = Cte2.Designacao_comercial
            ' This overwrites the detailed address just set from par.Endereco, so the value from
            ' Cte2 is the one displayed; reordering these lines changes which source wins.
            Me.textoEnderecoDetalhado.Text = Cte2.Endereco_detalhado
            Me.comboCidade.Text = Cte2.NomeDaCidade
            Me.textoTelefoneN.Text = Cte2.TelefoneDaEmpresa3
            Me.textoCodigoDoPais.Text = Cte2.CodigoDoPais
            ' The country is stored as a code: the code goes into textoCodigoDoPais, which is what
            ' gets saved, and comboPais only shows the name looked up from it.
            Me.comboPais.Text = Lanrobex.ConversaoPARAELIMINAR.BUSCAR_NOME_DO_PAIS_PELO_CODIGO_ISO(Cte2.CodigoDoPais)
            Me.textoIdentificacaoEstabelecimento.Text = Cte2.IdentificacaoDoEstabelecimento
            Me.textoFax.Text = Cte2.NumeroFax
            Me.textoNumeroDaPorta.Text = Cte2.NumeroDaPorta
            Me.textoNomeDaRua.Text = Cte2.NomeDaRua
            Me.textoCodigoPostal.Text = Cte2.CodigoPostal
            Me.textoSistemaContabilistico.Text = Cte2.Sistema_contabilistico
            Me.textoCodigoDaMoeda.Text = Cte2.Codigo_da_moeda
            Me.comboRegime.Text = Cte2.Regime_do_IVA
            Me.comboActividadeEconomica.Text = Cte2.Nome_da_Actividade_economica
            ' rodapeCodigoCAE holds the activity code that
            ' ACTUALIZAR_PREFERENCIAS_DA_FACTURA_DE_VENDA saves, while comboActividadeEconomica
            ' above shows the activity name.
            Me.rodapeCodigoCAE.Text = Cte2.Codigo_CAE
            'Fim....

        Else 'TUDO O QUE A PARTIR DAQUI CODIGO APARECEU POR MOTIVOS DE BUGS...
            ' For an unconfigured company these list controls start on their first item; setting
            ' SelectedIndex to 0 throws ArgumentOutOfRangeException when a list has no items, so
            ' their items must be filled before this runs.
            Me.textoSistemaContabilistico.SelectedIndex = 0
            Me.textoCodigoDaMoeda.SelectedIndex = 0
            Me.textoIdentificacaoEstabelecimento.SelectedIndex = 0
        End If

    End Sub

#End Region


#Region "ACTUALIZAR VARIAVEIS"

    'Função que actualiza as variaveis do sistema... menu_principal_FORM
    Private Function ACTUALIZAR_VARIAVEIS() As Boolean
        'Lendo cada campos...
        Dim d As String = Me.textoDesignacao.Text
        ' Every field is taken as raw control text with no trimming or checking here, so
        ' VALIDAR_CAMPOS is the only check applied to these values before they are passed on.
        Dim n As String = Me.textoNIF.Text
        Dim s As String = Me.textoSede.Text
        Dim t As String = Me.textoObjectoSocial.Text
        Dim tamanho As String = Me.textotamanho.Text
        Dim g As String = Me.textoGerente.Text
        ' The detailed address is passed here and again by
        ' ACTUALIZAR_PREFERENCIAS_DA_FACTURA_DE_VENDA, both times from textoEnderecoDetalhado.
        Dim eda As String = Me.textoEnderecoDetalhado.Text
        Dim eda_facebook As String = Me.textoFacebook.Text
        ' Blank or shorter than four characters is saved as the "Vazio" marker that
        ' BUSCAR_E_ESCREVER_PARAMETROS turns back into an empty box; "fb" (length 2) becomes
        ' "Vazio", "abcd" is kept. An empty string already has length 0, so the length test alone
        ' covers both cases.
        If (Me.textoFacebook.Text = "" Or Me.textoFacebook.Text.Length < 4) Then eda_facebook = "Vazio"
        Dim en As String = Me.textoEmail.Text
        Dim ed As String = Me.textoSite.Text
        Dim t1 As String = Me.textoTelefone1.Text
        Dim t2 As String = Me.textoTelefone2.Text
        Dim ca As String = Me.textoCapitalSocial.Text
        Dim pro As String = Me.comboProvincia.Text
        ' The activity name, not the CAE code, is what this call passes; the code goes through
        ' ACTUALIZAR_PREFERENCIAS_DA_FACTURA_DE_VENDA.
        Dim cae As String = Me.comboActividadeEconomica.Text
        Dim ni As String = Me.textoNumeroINSS.Text


        'Actualizando os dados gerais da empresa...
        If pp.ACTUALIZAR_VARIAVEL_DO_SISTEMA(d, n, s, t, tamanho, g, eda, en, ed, t1, t2, ca, pro, cae, eda_facebook, ni) = True Then
            Return True
        Else
            Return False
        End If

    End Function

#End Region


#Region "ACTUALIZAR PREFERÊNCIAS DA FACTURA DE VENDA"

    ''' <summary>
    ''' Saves the second group of company data. It only copies control text into locals and hands
    ''' them to ff.ACTUALIZAR, returning True or False according to that call's result.
    ''' </summary>
    Private Function ACTUALIZAR_PREFERENCIAS_DA_FACTURA_DE_VENDA() As Boolean

        'Lendo dados...
        Dim RegistoComercial As String = Me.textoRegistoComercial.Text
        ' Locals are read in the same order they are passed to ff.ACTUALIZAR, fifteen in all, so
        ' adding a field means inserting it at the matching position in both places.
        Dim DesignacaoComercial As String = Me.textoDesignacaoComercial.Text
        Dim EnderecoDetalhado As String = Me.textoEnderecoDetalhado.Text
        Dim NomeDaCidade As String = Me.comboCidade.Text
        ' The country is saved as the code held in textoCodigoDoPais, not as the name shown in
        ' comboPais.
        Dim CodigoDoPais As String = Me.textoCodigoDoPais.Text
        Dim IdentificacaoDoEstabelecimento As String = Me.textoIdentificacaoEstabelecimento.Text
        Dim NumeroFax As String = Me.textoFax.Text
        Dim NumeroDaPorta As String = Me.textoNumeroDaPorta.Text
        Dim NomeDaRua As String = Me.textoNomeDaRua.Text
        Dim CodigoPostal As String = Me.textoCodigoPostal.Text
        Dim Sistema_contabilistico As String = Me.textoSistemaContabilistico.Text
        Dim Codigo_da_moeda As String = Me.textoCodigoDaMoeda.Text
        ' The CAE code comes from rodapeCodigoCAE, filled at load time, rather than from the
        ' activity combo.
        Dim Codigo_CAE As String = Me.rodapeCodigoCAE.Text
        Dim Regime_do_IVA As String = Me.comboRegime.Text
        ' The third phone is saved here, while the first two are passed by ACTUALIZAR_VARIAVEIS.
        Dim TelefoneDaEmpresa3 As String = Me.textoTelefoneN.Text


        'Actualizando dados que vão para os relatório da Empresa...
        Dim BoolThisCtteRE As String = ff.ACTUALIZAR(RegistoComercial, DesignacaoComercial, EnderecoDetalhado,
                                                      NomeDaCidade, CodigoDoPais, IdentificacaoDoEstabelecimento,
                                                      NumeroFax, NumeroDaPorta, NomeDaRua, CodigoPostal,
                                                      Sistema_contabilistico, Codigo_da_moeda, Codigo_CAE,
                                                      Regime_do_IVA, TelefoneDaEmpresa3)
        If BoolThisCtteRE = True Then

            'Retornando valores...
            Return True

        Else
            Return False
        End If

    End Function

#End Region


    'Função que lista as PROVINCIAS...
    Private Sub LISTAR_PROVINCIAS(ByVal NomePais50 As String)

        'Buscando dados...
        Dim ListaDeProvincias As New List(Of String)
        ' Provinces are looked up by the country's name, not its code, through a Provincia object
        ' built on the shared connection string.
        Dim Prov As New Torvalor.UniversalForms.Provincia(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The returned list replaces the empty one created above.
        ListaDeProvincias = Prov.LISTAR_TODOS_NOMES_DE_PROVINCIAS_DESTE_PAIS_POR_NOME_PAIS(NomePais50)

        'Adulterando a lista...
        comboProvincia.Items.Clear()
        ' Items are cleared first so that listing for another country replaces the old entries
        ' instead of appending; an empty result leaves the combo with no items.
        For Each NomeDaProvincia As String In ListaDeProvincias
            comboProvincia.Items.Add(NomeDaProvincia)
        Next
    End Sub

    'Função que lista as CIDADES...
    Private Sub LISTAR_CIDADES(ByVal NomeProvincia50 As String)

        'Buscando dados...
        Dim ListaDeCidades As New List(Of String)
        ' Cities are looked up by province name, so the province text must be a name the lookup
        ' knows for any cities to appear.
        Dim Cid As New Torvalor.UniversalForms.Cidade(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The returned list replaces the empty one created above.
        ListaDeCidades = Cid.LISTAR_TODOS_NOMES_DESTA_PROVINCIA_POR_NOME_PROVINCIA(NomeProvincia50)

        'Adulterando a lista...
        comboCidade.Items.Clear()
        ' Cleared before refilling, so each call shows only the cities of the province just passed
        ' in.
        For Each NomeDaCidade As String In ListaDeCidades
            comboCidade.Items.Add(NomeDaCidade)
        Next

    End Sub

    'Função que lista os paises...
    Private Sub LISTAR_paises()
        'Iniciando...
        Dim ListaDePaises As New List(Of String)
        Dim pais As New Torvalor.UniversalForms.Pais

        'Buscando dados...
        ListaDePaises = Torvalor.UniversalForms.Pais.LISTAR_TODOS_NOMES(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, False)

        'Adulterando a lista...
        comboPais.Items.Clear()
        ' Country names are added in the order the lookup returns them.
        For Each NomeDoPais As String In ListaDePaises
            comboPais.Items.Add(NomeDoPais)
        Next

        'Retorma a função...
        If ListaDePaises.Count = 1 Then
            ' A single country is selected automatically and the combo disabled, since there is
            ' nothing to choose; with zero or several countries the combo stays as it was, and
            ' nothing here re-enables it once disabled.
            comboPais.SelectedIndex = 0
            comboPais.Enabled = False 'Desabilitando
        End If

    End Sub

    'Função que lista as actividades economicas
    Private Sub LISTA_ACTIVIDADES_ECONOMICAS()

        'Buscando dados...
        Dim ListaDeUnidade As New List(Of String)
        ' Activity names come from LISTAR_NOME_DE_UNIDADE_DE_PRODUTO on ActividadesEconomicas and
        ' fill the combo that VALIDAR_CAMPOS checks and ACTUALIZAR_VARIAVEIS saves.
        Dim Uni_prod As New Lanrobex.ActividadesEconomicas(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ListaDeUnidade = Uni_prod.LISTAR_NOME_DE_UNIDADE_DE_PRODUTO

        'Adulterando a lista...
        comboActividadeEconomica.Items.Clear()
        ' The combo is cleared first, so repeated calls do not duplicate entries.
        For Each unidade As String In ListaDeUnidade
            comboActividadeEconomica.Items.Add(unidade)
        Next

    End Sub

    '#######################IR_PARA_DADOS_BANCARIOS#########################
    Private Sub IR_PARA_DADOS_BANCARIOS()
        ' Whatever the central container held is removed before the new FzContasBancarias is
        ' added, so only that one control occupies it afterwards.
        contentorCentral.Controls.Clear()
        Dim F16 As New FzContasBancarias
        ' Docking to Fill makes the new control take the container's whole area and follow its
        ' resizing.
        F16.Dock = System.Windows.Forms.DockStyle.Fill
        contentorCentral.Controls.Add(F16)
    End Sub

End Class
