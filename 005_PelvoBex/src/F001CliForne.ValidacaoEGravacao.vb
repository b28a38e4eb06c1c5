' Runs the client/supplier record form: it checks every input field, fills the country, province,
' city and category lists, shows the record's movement history, checks that the name is unique,
' and saves a new record or updates an existing one. Footer labels hold shared state:
' rodapeEntidade chooses client or supplier tables, rodapeCodigoCliente holds "NOVO" or the record
' code, and rodapeCaminhoDaFoto decides whether the photo is written. VALIDAT_TUDO rebuilds
' textoEndereco, which ADICIONAR_NOVO_CLIENTE reads as the detailed address, so validation must
' run before a save for the stored address to match the parts. A save writes the main record, then
' the default address and its standardization, then the photo and a movement entry, and then
' closes the form.
Imports Lanrobex
Imports Torvalor
Imports Torvalor.UniversalForms

Partial Public Class F001CliForne
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each check hides its marker label when the value passes, or shows it and adds one to the
    ''' mandatory or optional counter. The counters are class fields, so the footer summary at the
    ''' end reflects only the checks made in this call.
    ''' </summary>
    Private Sub VALIDAT_TUDO()
        ' Both counters are reset first; without this, repeated validations would keep adding to
        ' the previous totals.
        Total_de_Campos_Obrigatorios_Vazios = 0 : Total_de_Campos_Opcionais_Vazios = 0

        Dim advertencia As String, larguraMsg As String, quadroDeMensagem As String
        Dim corDoCampoNome As Color

        ' The name needs more than a non-empty value: it goes through a length rule, and a failure
        ' counts as a mandatory field missing.
        If Validar.Nome_com_mais_de_1_caracteres(textoDesignacao.Text) = True Then
            validaNome.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaNome.Visible = True
        End If
        ' 0001
        If comboCategoria.Text <> "" Then
            ' Category is a plain comparison with the empty string rather than a Validar call, so
            ' any non-empty text, spaces included, passes.
            validaCategoria.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaCategoria.Visible = True
        End If
        
        '0002
        If Validar.Qualquer_campo_de_texto_nao_vazio(comboPais.Text) = True Then
            validaPais.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaPais.Visible = True
        End If

        'O endereco nao e um campo obrigatorio mas a rua
        If Validar.Qualquer_campo_de_texto_nao_vazio(textoNomeDaRua.Text) = True Then
            validaNomeRua.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaNomeRua.Visible = True
        End If

        ' The door number is counted as mandatory, like the street.
        If Validar.Qualquer_campo_de_texto_nao_vazio(textoNumeroDaPorta.Text) = True Then
            validaNumeroPorta.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaNumeroPorta.Visible = True
        End If

        If Validar.Qualquer_campo_de_texto_nao_vazio(comboCidade.Text) = True Then
            validaCidade.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaCidade.Visible = True
        End If

        '0003 PROUTO OPCIONAL
        If Validar.Num_ContribuinteEmpresarial(textoContribuinte.Text) = True Or Validar.Num_ContribuintePessoal(textoContribuinte.Text) = True Then
            ' Either a business or a personal taxpayer format is accepted; a failure is counted
            ' only as optional, so it never stops the footer from showing "Sim".
            validaContribuite.Visible = False
        Else
            Total_de_Campos_Opcionais_Vazios = Total_de_Campos_Opcionais_Vazios + 1
            validaContribuite.Visible = True
        End If

        ' Municipality and province use their own name validators, and a failure of either counts
        ' as mandatory.
        If Validar.NomeDoMunicipio(comboMunicipio.Text) = True Then
            validaMunicipio.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaMunicipio.Visible = True
        End If

        If Validar.NomeDaProvincia(comboProvincia.Text) = True Then
            validaProvincia.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaProvincia.Visible = True
        End If


        ' Both phone fields use the same validator, and each failure adds one to the optional
        ' counter.
        If Validar.Telefone(textoTelefone1.Text) = True Then
            validaTelefone1.Visible = False
        Else
            Total_de_Campos_Opcionais_Vazios = Total_de_Campos_Opcionais_Vazios + 1
            validaTelefone1.Visible = True
        End If

        If Validar.Telefone(textoTelefone2.Text) = True Then
            validaTelefone2.Visible = False
        Else
            Total_de_Campos_Opcionais_Vazios = Total_de_Campos_Opcionais_Vazios + 1
            validaTelefone2.Visible = True
        End If

        ' Email and site are optional; an invalid value counts the same as an empty one.
        If Validar.Email(textoEmail.Text) = True Then
            validaEmail.Visible = False
        Else
            Total_de_Campos_Opcionais_Vazios = Total_de_Campos_Opcionais_Vazios + 1
            validaEmail.Visible = True
        End If

        If Validar.Site(textoSite.Text) = True Then
            validaSite.Visible = False
        Else
            Total_de_Campos_Opcionais_Vazios = Total_de_Campos_Opcionais_Vazios + 1
            validaSite.Visible = True
        End If

        ' From here on the optional text fields only need to be non-empty.
        If Validar.Qualquer_campo_de_texto_nao_vazio(textoComentario.Text) = True Then
            validaComentario.Visible = False
        Else
            Total_de_Campos_Opcionais_Vazios = Total_de_Campos_Opcionais_Vazios + 1
            validaComentario.Visible = True
        End If


        If Validar.Qualquer_campo_de_texto_nao_vazio(textoCodigoDeContas.Text) = True Then
            validaCodigoDeContas.Visible = False
        Else
            Total_de_Campos_Opcionais_Vazios = Total_de_Campos_Opcionais_Vazios + 1
            validaCodigoDeContas.Visible = True
        End If

        If Validar.Qualquer_campo_de_texto_nao_vazio(textoCodigoPostal.Text) = True Then
            validaCodigoPostal.Visible = False
        Else
            Total_de_Campos_Opcionais_Vazios = Total_de_Campos_Opcionais_Vazios + 1
            validaCodigoPostal.Visible = True
        End If


        If Validar.Qualquer_campo_de_texto_nao_vazio(textoFax.Text) = True Then
            validaFax.Visible = False
        Else
            Total_de_Campos_Opcionais_Vazios = Total_de_Campos_Opcionais_Vazios + 1
            validaFax.Visible = True
        End If

        If Validar.Qualquer_campo_de_texto_nao_vazio(textoIdAutoFacturacao.Text) = True Then
            validaIdAutoFacturacao.Visible = False
        Else
            Total_de_Campos_Opcionais_Vazios = Total_de_Campos_Opcionais_Vazios + 1
            validaIdAutoFacturacao.Visible = True
        End If

        If Validar.Qualquer_campo_de_texto_nao_vazio(textoNomeContactoNaEmpresa.Text) = True Then
            validaContactoNaEmpresa.Visible = False
        Else
            Total_de_Campos_Opcionais_Vazios = Total_de_Campos_Opcionais_Vazios + 1
            validaContactoNaEmpresa.Visible = True
        End If

        ' The reference point is validated as an address line, not as plain non-empty text.
        If Validar.Endereco_ou_morada(textoPontoDeReferencia.Text) = True Then
            validaPontoDeReferencia.Visible = False
        Else
            Total_de_Campos_Opcionais_Vazios = Total_de_Campos_Opcionais_Vazios + 1
            validaPontoDeReferencia.Visible = True
        End If


        ' Footer text for optional fields, e.g. 3 failing optional checks with
        ' Total_de_Campos_Opcionais_Existentes at 12 gives "3 DE 12"; the existing total is not
        ' changed here.
        larguraMsg = CType(Total_de_Campos_Opcionais_Vazios, String) + " DE " + CType(Total_de_Campos_Opcionais_Existentes, String)
        ' Red is set first; only the branch where nothing mandatory is missing switches to green
        ' and hides the display.
        mostrador.ForeColor = Color.Red


        ' More than one gives the plural message with the count, e.g. 3 gives "(3) Campos
        ' obrigatórios devem ser preenchidos!", and the footer becomes "Não".
        If Total_de_Campos_Obrigatorios_Vazios > 1 Then
            quadroDeMensagem = "(" & Total_de_Campos_Obrigatorios_Vazios & ")" & " Campos obrigatórios devem ser preenchidos!"
            mostrador.Visible = True
            rodapeTodosCamposoBorigatoriosEmDia.Text = "Não"

        ElseIf Total_de_Campos_Obrigatorios_Vazios = 1 Then

            quadroDeMensagem = " (1) Campo obrigatório deve ser preenchido!"
            mostrador.Visible = True
            rodapeTodosCamposoBorigatoriosEmDia.Text = "Não"

        Else
            ' Zero missing mandatory fields hides the display and sets the footer to "Sim".
            quadroDeMensagem = "Todos campos obrigatórios foram preenchidos!"
            mostrador.ForeColor = Color.Green
            mostrador.Visible = False
            rodapeTodosCamposoBorigatoriosEmDia.Text = "Sim"
        End If

        ' The detailed address is rebuilt from door number, street, city and reference point on
        ' every validation, so textoEndereco always follows the separate fields.
        advertencia = EnderecoAGT.CRIAR_ENDERECO_DETALHADO(textoNumeroDaPorta.Text, textoNomeDaRua.Text, comboCidade.Text, textoPontoDeReferencia.Text)
        textoEndereco.Text = advertencia
        mostrador.Text = quadroDeMensagem
        rodapeOpcionaisNaoPreenchidos.Text = larguraMsg
    End Sub


    Private Sub PINTAR_TABELA_INSERCAO333333()
        Dim innerFont As Drawing.Color
        Dim tbscClienteMovimento As DataGridViewCellStyle
        tbscClienteMovimento = New DataGridViewCellStyle
        Dim NumeroDeLinhas As Integer
        NumeroDeLinhas = tabelaMovimentos.Rows.Count
        For i As Integer = 0 To NumeroDeLinhas - 1
            innerFont = Color.Black
        Next
    End Sub
    ''' <summary>
    ''' Reloads tabelaMovimentos with the movements of the current record. The rows are cleared
    ''' first, so a repeated call replaces the list instead of appending duplicates.
    ''' </summary>
    Private Sub CARREGAR_TABELA_DE_ENDERECOS222222()
        Dim nome_da_entidade As String
        nome_da_entidade = rodapeEntidade.Text
        tabelaMovimentos.Rows.Clear()

        Dim Colunamovimento As MovimentoDoCliente
        Dim Movimentos_deste_cliente As New List(Of MovimentoDoCliente)
        ' The entity name is given both to the constructor and, with the record code, to
        ' LISTAR_MOVIMENTOS.
        Colunamovimento = New Lanrobex.MovimentoDoCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, nome_da_entidade)
        Movimentos_deste_cliente = Colunamovimento.LISTAR_MOVIMENTOS(rodapeEntidade.Text, rodapeCodigoCliente.Text)
        Dim Conta_o_numero_de_consultas As Integer = 0

        Dim CodigoMovimento, DataHoraRegisto, tipo_consulta, codigo_da_consulta, tipo_movimento, codigo_tipo_documento As String
        Dim ValorMovimento, SaldoInicial, SaldoFinal As String
        For Each Coluna As MovimentoDoCliente In Movimentos_deste_cliente
            Conta_o_numero_de_consultas = Conta_o_numero_de_consultas + 1
            ' The first column is the movement's position in the returned list, e.g. the third
            ' movement gives CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(3, 3).
            codigo_da_consulta = CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Conta_o_numero_de_consultas, 3)


            CodigoMovimento = Coluna.CodigoMovimento
            DataHoraRegisto = Coluna.DataHoraRegisto
            tipo_movimento = Coluna.TipoMovimento
            codigo_tipo_documento = Coluna.CodigoTipoDocumento
            tipo_consulta = Coluna.CodigoTipoDocumento
            ' All three amounts go through COLOCAR_NO_FORMATO_CLIENTE with the same arguments, so
            ' they share one display format.
            ValorMovimento = COLOCAR_NO_FORMATO_CLIENTE(Coluna.ValorMovimento, False, "AOA", 4)
            SaldoInicial = COLOCAR_NO_FORMATO_CLIENTE(Coluna.SaldoInicial, False, "AOA", 4)
            SaldoFinal = COLOCAR_NO_FORMATO_CLIENTE(Coluna.SaldoFinal, False, "AOA", 4)


            ' The nine values are positional, so their order must match the column order of
            ' tabelaMovimentos.
            tabelaMovimentos.Rows.Add(codigo_da_consulta, CodigoMovimento, DataHoraRegisto, tipo_consulta, codigo_tipo_documento, tipo_movimento, _
                                      ValorMovimento, SaldoInicial, SaldoFinal)
        Next
        ' No row is left selected after the reload.
        tabelaMovimentos.ClearSelection()
        PINTAR_TABELA_INSERCAO333333()
    End Sub


   
    ''' <summary>
    ''' Replaces the province list with the provinces of the named country; clearing first prevents
    ''' entries from an earlier country from remaining.
    ''' </summary>
    Private Sub LISTAR_PROVINCIAS(ByVal NomePais50 As String)
        Dim ListaDeProvincias As New List(Of String)
        Dim Objprovincia As New Torvalor.UniversalForms.Provincia(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ListaDeProvincias = Objprovincia.LISTAR_TODOS_NOMES_DE_PROVINCIAS_DESTE_PAIS_POR_NOME_PAIS(NomePais50)

        comboProvincia.Items.Clear()
        For Each provincia As String In ListaDeProvincias
            comboProvincia.Items.Add(provincia)
        Next

    End Sub
    ''' <summary>
    ''' NAO_EXISTE_UM_NOME_DESSE_ALEM_DESTE returns True when no record other than the current code
    ''' already uses this name. The footer stores the opposite as text: "False" when the name is
    ''' free, "True" when it is taken.
    ''' </summary>
    Private Sub CONTROLAR_O_CAMPO_NOME()
        Dim Consultor As New List(Of String)
        Dim ExisteNome As Boolean
        Dim Objbanco As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeEntidade.Text)
        ExisteNome = Objbanco.NAO_EXISTE_UM_NOME_DESSE_ALEM_DESTE(textoDesignacao.Text, rodapeCodigoCliente.Text)

        Dim corDoCampoNome As Color

        If ExisteNome = True Then
            textoDesignacao.ForeColor = Color.Black
            rodapeNomeexiste.Text = "False"
        Else
            ' A taken name is shown to the user and painted red; the footer keeps that result as
            ' "True".
            MessageBox.Show("Este nome já existe!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            textoDesignacao.ForeColor = Color.Red
            rodapeNomeexiste.Text = "True"
        End If
    End Sub

    ''' <summary>
    ''' Replaces the city list with the cities of the named province, cleared first like the
    ''' province list.
    ''' </summary>
    Private Sub LISTAR_CIDADES(ByVal NomeProvincia50 As String)
        Dim ListaDeCicades As New List(Of String)
        Dim ObjCidade As New Torvalor.UniversalForms.Cidade(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ListaDeCicades = ObjCidade.LISTAR_TODOS_NOMES_DESTA_PROVINCIA_POR_NOME_PROVINCIA(NomeProvincia50)

        comboCidade.Items.Clear()
        For Each Cidade As String In ListaDeCicades
            comboCidade.Items.Add(Cidade)
        Next

    End Sub
    ''' <summary>
    ''' Fills the country list from the shared Pais.LISTAR_TODOS_NOMES call.
    ''' </summary>
    Private Sub LISTAR_paises()

        Dim Lista_de_Paises_Do_Mundo As New List(Of String)
        Dim ObjPais As New Torvalor.UniversalForms.Pais()

        Lista_de_Paises_Do_Mundo = Pais.LISTAR_TODOS_NOMES(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, True)

        comboPais.Items.Clear()
        Dim NomeDoPais As String
        For Each NomeDoPais In Lista_de_Paises_Do_Mundo
            comboPais.Items.Add(NomeDoPais)
        Next
        ' With exactly one country it is selected and the list is locked; with none or several the
        ' user must choose.
        If Lista_de_Paises_Do_Mundo.Count = 1 Then
            comboPais.SelectedIndex = 0
            comboPais.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Fills the category list for the current entity, clearing it first.
    ''' </summary>
    Private Sub Listar_Categorias_de_Clientes()
        Dim ObjCategoria As New Lanrobex.ClienteCategoria(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeEntidade.Text)

        comboCategoria.Items.Clear()

        For Each NomeDaCategoria As String In ObjCategoria.LISTARNOMES_DE_CATEGORIAS
            comboCategoria.Items.Add(NomeDaCategoria)

        Next

    End Sub

    ''' <summary>
    ''' Writes the picture in FotoCliente to tb01Clientes keyed by CodigoCliente, or to
    ''' tb01Fornecedores keyed by CodigoFornecedor when the entity is "FORNECEDOR" in any letter
    ''' case. Nothing is written while the footer path reads "Vazio"; CARREGAR_FOTO_DOCLIENTE sets
    ''' that value after loading, so a photo just loaded is not written back unless the footer
    ''' changes afterwards.
    ''' </summary>
    Private Sub ACTUALIZAR_FOTO(Codigo_Entidade50 As String)
        Dim nomeDoNegocio, nomeDaEntidade, chaveEstrangeira50 As String
        If rodapeCaminhoDaFoto.Text <> "Vazio" And rodapeCaminhoDaFoto.Text <> "Vazio" Then
            nomeDoNegocio = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            nomeDaEntidade = "tb01Clientes"
            chaveEstrangeira50 = "CodigoCliente"
            If UCase(rodapeEntidade.Text) = "FORNECEDOR" Then
                nomeDaEntidade = "tb01Fornecedores"
                chaveEstrangeira50 = "CodigoFornecedor"
            End If

            FotografiaNova17.Actalizar_Foto_Num_Banco_com_quadro(nomeDoNegocio, nomeDaEntidade, FotoCliente, chaveEstrangeira50, Codigo_Entidade50)

        End If

    End Sub

    ''' <summary>
    ''' Copies every form field into locals, then branches on rodapeCodigoCliente: "NOVO" in any
    ''' letter case inserts a record, and any other value updates the record with that code. On
    ''' success both branches save the default address, try to standardize it, log a movement, store
    ''' the photo and close the form. On failure they show an error and leave the form open.
    ''' </summary>
    Private Sub ADICIONAR_NOVO_CLIENTE()
        '[1] DEFINIÇOES DAS VARIAVEIS
        Dim Codigo_Da_Categoria10, CodigoCliente, codigo_da_cidade, CodigoPostal, NumeroTelefone2, NumeroFax As String, Designacao As String,
            StateOrProvince As String, NomeContacto, SegmentoAdicional As String, Comentario, EnderecoDetalhado As String,
            idAutoFacturacao As String, Endereco_ativo, endereco_ativoXML As Object, Telefone90, Email50, site, Endereco_ou_Morada_ou_Pontoreferencia As String,
            NOME_MUNICIPIO, NOME_PROVINCIA, NOME_PAIS, Nome_da_RuaOUAvenida,
            Numero_da_porta As String, Limite_De_Credito_POSSIVEL_COBRAR_COM_FACTURADO_SEM_PAGAR_NESTE_CLIENTE As Double,
            NomeContribuinte50, tipo_contabilidade As String, canal_do_cliente As String


        '[3] COLHE VALORES ESCRITOS NO FORMULARIO, um por um de CADA CAMPO
        Codigo_Da_Categoria10 = rodapeCodigoCategoriaCliente.Text
        ' textoEndereco is the text VALIDAT_TUDO built from the address parts.
        Designacao = textoDesignacao.Text
        EnderecoDetalhado = textoEndereco.Text
        Telefone90 = textoTelefone1.Text
        NumeroTelefone2 = textoTelefone2.Text
        Email50 = textoEmail.Text
        NomeContribuinte50 = textoContribuinte.Text
        ' The taxpayer number is kept only when longer than 6 characters, e.g. "12345" is replaced
        ' by the fixed "999999999".
        If textoContribuinte.Text <> "" And textoContribuinte.Text.Length > 6 Then
            NomeContribuinte50 = textoContribuinte.Text
        Else
            NomeContribuinte50 = "999999999"
        End If
        site = textoSite.Text
        ' A comment of 0 or 1 characters is stored as "Sem comentário".
        Comentario = "Sem comentário"
        If textoComentario.Text.Length > 1 Then Comentario = textoComentario.Text
        ' This CodigoCliente is the accounts code typed in the form, not the record key; the
        ' record key comes from rodapeCodigoCliente.
        CodigoCliente = textoCodigoDeContas.Text
        codigo_da_cidade = comboCidade.Text
        CodigoPostal = textoCodigoPostal.Text
        NumeroFax = textoFax.Text
        idAutoFacturacao = textoIdAutoFacturacao.Text
        tipo_contabilidade = comboTipoDeContabilidade.Text
        canal_do_cliente = comboCanal.Text
        NOME_PROVINCIA = comboProvincia.Text
        NOME_MUNICIPIO = comboMunicipio.Text
        NOME_PAIS = comboPais.Text
        Nome_da_RuaOUAvenida = textoNomeDaRua.Text
        Numero_da_porta = textoNumeroDaPorta.Text
        NomeContacto = textoNomeContactoNaEmpresa.Text
        ' StateOrProvince starts as the designation and is replaced by the company name only when
        ' that name is longer than 1 character.
        StateOrProvince = textoDesignacao.Text
        If textoNomeDaEmpresa.Text.Length > 1 Then
            StateOrProvince = textoNomeDaEmpresa.Text
        End If

        SegmentoAdicional = "" 'Campo registodo com string vazio
        Endereco_ou_Morada_ou_Pontoreferencia = textoPontoDeReferencia.Text
        ' For an insert the active address is sent as "Vazio"; the update branch may replace it
        ' for code "0" or "CONSUMIDOR FINAL".
        Endereco_ativo = "Vazio"
        ' The XML address is built from the separate fields.
        endereco_ativoXML = EnderecoAGT.CRIAR_ENDERECO_XML_A_PARTIR_DOS_ATRIBUTOS(Numero_da_porta, Nome_da_RuaOUAvenida, codigo_da_cidade, CodigoPostal, NOME_MUNICIPIO,
                                                                      NOME_PROVINCIA, NOME_PAIS, SegmentoAdicional,
                                                                      Endereco_ou_Morada_ou_Pontoreferencia)

        ' The limit defaults to 0 when empty. Dots are removed before CDbl, e.g. "1.500.000"
        ' becomes 1500000. CDbl parses under the current culture and throws InvalidCastException
        ' on text that is not numeric.
        Limite_De_Credito_POSSIVEL_COBRAR_COM_FACTURADO_SEM_PAGAR_NESTE_CLIENTE = 0
        If TextoLimiteDeCredito.Text <> "" Then
            Limite_De_Credito_POSSIVEL_COBRAR_COM_FACTURADO_SEM_PAGAR_NESTE_CLIENTE = CDbl(TextoLimiteDeCredito.Text.Replace(".", ""))
        End If

        ' An empty accounts code, or one that is a single space, is stored as "Desconhecido".
        If CodigoCliente = " " Or CodigoCliente = "" Then
            CodigoCliente = "Desconhecido"
        End If

        If UCase(rodapeCodigoCliente.Text) = "NOVO" Then
            Dim Objcliente As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeEntidade.Text)
            Dim Codigo_Cliente_Criado40 As String
            ' ADICIONAR returns the new record's code; an empty string means the insert failed,
            ' which the Length test below relies on.
            Codigo_Cliente_Criado40 = Objcliente.ADICIONAR(Codigo_Da_Categoria10, Designacao, EnderecoDetalhado, Telefone90, NumeroTelefone2, Email50, site, _
            NomeContribuinte50, Comentario, CodigoCliente, codigo_da_cidade,
               CodigoPostal, NumeroFax, idAutoFacturacao, Endereco_ativo, endereco_ativoXML, NOME_PROVINCIA, NOME_MUNICIPIO, NOME_PAIS, Nome_da_RuaOUAvenida, _
               Numero_da_porta, NomeContacto, Limite_De_Credito_POSSIVEL_COBRAR_COM_FACTURADO_SEM_PAGAR_NESTE_CLIENTE, StateOrProvince, _
               canal_do_cliente, comboGenero.Text, tipo_contabilidade)
            ' These values are set before the success check, so they are also set after a failed
            ' insert, with an empty code.
            String_do_momento = Designacao
            Codigo_do_momento = Codigo_Cliente_Criado40
            If Codigo_Cliente_Criado40.Length > 0 Then
                Dim advertencia As String
                advertencia = "REGISTO GRAVADO COM SUCESSO!"
                MessageBox.Show(advertencia, "SIGENTA/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                'Adicionar os detalhes do endereco aqui
                Dim ObjEndereco As New Lanrobex.EnderecosDeCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeEntidade.Text)
                Dim codigoEnderecoCliente As String
                ' The default address is linked to the new code, and its returned address code is
                ' needed by PADRONIZAR.
                codigoEnderecoCliente = ObjEndereco.ADICIONAR(Codigo_Cliente_Criado40, NOME_PAIS, NOME_PROVINCIA, codigo_da_cidade, Nome_da_RuaOUAvenida, _
                Numero_da_porta, CodigoPostal, Endereco_ou_Morada_ou_Pontoreferencia)
                'Se foi possível registar o EndereçoPadrão, então sigamos com o procedimento de padronzação
                If codigoEnderecoCliente.Length > 0 Then
                    Dim NaoEFoiPadronizado As Boolean
                    ' The notice below appears when PADRONIZAR returns False.
                    NaoEFoiPadronizado = Not ObjEndereco.PADRONIZAR(NOME_PAIS, NOME_PROVINCIA, NOME_MUNICIPIO, codigo_da_cidade, Nome_da_RuaOUAvenida, _
                                                                    Numero_da_porta, CodigoPostal, Codigo_Cliente_Criado40, codigoEnderecoCliente)
                    If NaoEFoiPadronizado = True Then
                        MessageBox.Show("O endereço padrão não foi registado, mas não foi padronizado", "For Developer", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    MessageBox.Show("O endereço padrão não foi registado", "For Developer", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                End If
                'resolvendo o problema da imagem
                Try
                    ' Photo errors are swallowed so that a failed image write does not stop the
                    ' movement entry or the closing of the form.
                    ACTUALIZAR_FOTO(Codigo_Cliente_Criado40)
                Catch ex As Exception

                End Try

                'Criar movimento de cliente sobre a sua criação
                Dim CodigoMovimento, ObservacoesDoMovimento As String
                ' The movement entry is logged with a fixed table name, the observation text,
                ' "GERAL", "Vazio" and the current USER_NAME.
                Dim ObjGestorDeMovimentos As New Lanrobex.MovimentoDoCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "tb01Clientes")
                ObservacoesDoMovimento = "Cadastro do cliente (1ª vez)"
                CodigoMovimento = ObjGestorDeMovimentos.CRIAR_MOVIMENTO_GERAL_DO_CLIENTE88880(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Codigo_Cliente_Criado40, ObservacoesDoMovimento, "GERAL", "Vazio", USER_NAME)
                ' The form closes only after a successful insert; a failed one keeps the typed
                ' data for another try.
                Me.Close()
            Else
                Dim advertencia As String
                advertencia = "Falha: A operação não foi bem sucedida!" & vbCrLf & "Reveja os dado e tente novamente."
                MessageBox.Show(advertencia, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            'valor do momento
            Lanrobex.Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO(textoDesignacao.Text)
        Else
            ' Update branch: rodapeCodigoCliente holds the code of the existing record.
            Dim Objcliente As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeEntidade.Text)
            Dim ForiexisteNovoCliente As Boolean
            Dim Codigo_Cliente As String
            Codigo_Cliente = rodapeCodigoCliente.Text
            ' For code "0" or a designation of "CONSUMIDOR FINAL" in any letter case, both active
            ' address arguments are replaced by one built from the NAVEGANDO.NÓS_SOMOS province
            ' and city instead of the typed fields.
            If Codigo_Cliente = "0" Or UCase(Designacao) = "CONSUMIDOR FINAL" Then
                Endereco_ativo = EnderecoAGT.CRIAR_ENDERECO_XML_DE_TEXTE_OU_DO_CONSUMIDOR_FINAL(NAVEGANDO.NÓS_SOMOS.Provincia, NAVEGANDO.NÓS_SOMOS.City)
                endereco_ativoXML = Endereco_ativo
            End If
            ' ACTUALIZAR1 returns True when the record was updated.
            ForiexisteNovoCliente = Objcliente.ACTUALIZAR1(Codigo_Cliente, Codigo_Da_Categoria10, Designacao, EnderecoDetalhado, Telefone90, NumeroTelefone2, Email50, _
                    site, NomeContribuinte50, Comentario, CodigoCliente, codigo_da_cidade,
                   CodigoPostal, NumeroFax, idAutoFacturacao, Endereco_ativo, endereco_ativoXML, NOME_PROVINCIA, NOME_MUNICIPIO, NOME_PAIS,
                   Nome_da_RuaOUAvenida, Numero_da_porta, NomeContacto, Limite_De_Credito_POSSIVEL_COBRAR_COM_FACTURADO_SEM_PAGAR_NESTE_CLIENTE, _
                   StateOrProvince, "Nenhum", comboGenero.Text, tipo_contabilidade)

            If ForiexisteNovoCliente = True Then
                Dim advertencia As String
                advertencia = "DADOS ACTUALIZADOS COM SUCESSO!"
                MessageBox.Show(advertencia, "SIGENTA/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                'Registo de endereço
                Dim ObjEndereco As New Lanrobex.EnderecosDeCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeEntidade.Text)
                Dim codigo_do_endereco As String
                ' The update changes the existing default address whose code the footer holds,
                ' rather than adding a new one.
                codigo_do_endereco = rodapeCodigoEnderecoPadrao.Text
                Dim ForiexisteNovoEndereco As Boolean
                ForiexisteNovoEndereco = ObjEndereco.ACTUALIZAR1(codigo_do_endereco, NOME_PAIS, NOME_PROVINCIA, codigo_da_cidade, Nome_da_RuaOUAvenida, _
                Numero_da_porta, CodigoPostal, Endereco_ou_Morada_ou_Pontoreferencia)
                If ForiexisteNovoEndereco = True Then
                    Dim NaoEFoiPadronizado As Boolean
                    NaoEFoiPadronizado = ObjEndereco.PADRONIZAR(NOME_PAIS, NOME_PROVINCIA, NOME_MUNICIPIO, codigo_da_cidade, Nome_da_RuaOUAvenida, _
                                                                Numero_da_porta, CodigoPostal, Codigo_Cliente, codigo_do_endereco)

                    ' Inside this branch the address update has already succeeded, so the notice
                    ' depends only on PADRONIZAR returning False.
                    If ForiexisteNovoEndereco = True And NaoEFoiPadronizado = False Then
                        Dim advertenciaDeEndereco As String
                        advertenciaDeEndereco = "O endereço padrão foi actualizado, mas não foi padronizado!"
                        MessageBox.Show(advertenciaDeEndereco, "For Developer", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    MessageBox.Show("O endereço padrão não foi actualizado!", "For Developer", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If


                'Criar movimento de cliente sobre a sua actualizando
                Dim CodigoMovimento, ObservacoesDoMovimento As String
                Dim ObjGestorDeMovimentos As New Lanrobex.MovimentoDoCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "tb01Clientes")
                ObservacoesDoMovimento = "Actualização de dados"
                ' In this branch the movement is logged before the photo is written, so a photo
                ' failure cannot prevent the log entry.
                CodigoMovimento = ObjGestorDeMovimentos.CRIAR_MOVIMENTO_GERAL_DO_CLIENTE88880(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Codigo_Cliente, ObservacoesDoMovimento, "GERAL", "Vazio", USER_NAME)
                'resolvendo o problema da imagem
                Try
                    ACTUALIZAR_FOTO(Codigo_Cliente)
                Catch ex As Exception

                End Try


                ' The form closes only after a successful update; on failure it stays open with
                ' the data.
                Me.Close()
            Else
                Dim advertencia As String
                advertencia = "Falha: A operação não foi bem sucedida!" & vbCrLf & "Reveja os dado e tente novamente."
                MessageBox.Show(advertencia, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads the stored photo with the same table and key choice as ACTUALIZAR_FOTO and places it
    ''' straight into the picture box. It then sets the footer path to "Vazio", which keeps
    ''' ACTUALIZAR_FOTO from writing back a photo that was only loaded.
    ''' </summary>
    Private Sub CARREGAR_FOTO_DOCLIENTE(Codigo_do_Cliente50 As String)
        Dim nome_do_negocio, NomeDaEntidade, CampoChaveEstrangeira As String
        Dim FotoDoCliente As Image
        nome_do_negocio = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        NomeDaEntidade = "tb01Clientes" : CampoChaveEstrangeira = "CodigoCliente"
        If UCase(rodapeEntidade.Text) = "FORNECEDOR" Then
            NomeDaEntidade = "tb01Fornecedores" : CampoChaveEstrangeira = "CodigoFornecedor"
        End If

        FotoDoCliente = FotografiaNova17.BUSCAR_UMA_FOTO(nome_do_negocio, NomeDaEntidade, CampoChaveEstrangeira, Codigo_do_Cliente50)
        FotoCliente.Image = FotoDoCliente

        rodapeCaminhoDaFoto.Text = "Vazio"
    End Sub

End Class
