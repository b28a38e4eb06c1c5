' Lets the user pick an existing client or register a new one, then opens the screen for the
' document being issued: invoice, proforma, order, service, laundry or hotel. Hidden footer labels
' carry the state between methods. rodapeCodigoCliente holds the chosen client code or the text
' Vazio, rodapeReurente picks the destination, and the credit footers feed the credit check.
' Continuing, either from the button or right after a new client is saved, goes through CONTINUAR,
' which maps the destination to one of the ENTRAR_NA_TELA methods. Each of those checks what it
' needs, opens its screen modally and, in most paths, closes this form when that screen returns.
' New-client input is rechecked on nearly every edit by VALIDAT_TUDO, which also decides whether
' the save button is enabled.
Imports Lanrobex
Imports System.Math
Imports TouchlessLib
Imports Torvalor
Imports Torvalor.UniversalForms

Public Class FrmPreFactura

    ''' <summary>
    ''' Used only for the debt query in BUSCAR_E_TETALHAR_DADOS_DO_CLIENTE_por_nome; built once with
    ''' the form from the shared connection string.
    ''' </summary>
    Private dd As New KilapiDado(dalbenia.String_de_Conexao)

    ''' <summary>
    ''' The room's category and code (Codigo_do_momento, String_do_momento) as the opener left them,
    ''' kept before the category and client pickers reuse those globals.
    ''' </summary>
    Private QuartoDoMomento As String() = {Codigo_do_momento, String_do_momento}

    ''' <summary>
    ''' Clears comboProvincia and refills it with the provinces listed for the given country name;
    ''' both comboPais change handlers call it, and so does the province dialog button after it
    ''' closes.
    ''' </summary>
    Private Sub LISTAR_PROVINCIAS(ByVal NomePais50 As String)
        Dim objecto1 As New List(Of String) 'Lista com valores a adicionar ao ComboBox 
        Dim pr As New Provincia(dalbenia.String_de_Conexao)

        objecto1 = pr.LISTAR_TODOS_NOMES_DE_PROVINCIAS_DESTE_PAIS_POR_NOME_PAIS(NomePais50)

        comboProvincia.Items.Clear()

        For Each Nome As String In objecto1
            comboProvincia.Items.Add(Nome)
        Next
    End Sub
    ''' <summary>
    ''' Same pattern one level down: clears comboCidade and fills it with the cities of the named
    ''' province.
    ''' </summary>
    Private Sub LISTAR_CIDADES(ByVal NomeProvincia50 As String)
        Dim objecto1 As New List(Of String) 'Lista com valores a adicionar ao ComboBox 
        Dim cd As New Cidade(dalbenia.String_de_Conexao)
        objecto1 = cd.LISTAR_TODOS_NOMES_DESTA_PROVINCIA_POR_NOME_PROVINCIA(NomeProvincia50)
        comboCidade.Items.Clear()

        For Each Nome As String In objecto1
            comboCidade.Items.Add(Nome)
        Next
    End Sub
    Private Sub LISTAR_paises()
        Dim objecto1 As New List(Of String) 'Lista com valores a adicionar ao ComboBox 
        Dim pr As New Pais

        objecto1 = Pais.LISTAR_TODOS_NOMES(dalbenia.String_de_Conexao, True)
        comboPais.Items.Clear()

        For Each Nome As String In objecto1
            comboPais.Items.Add(Nome)
        Next

        'Se o sistema estiver configurado para uma Pais apenas, Seleccione-lhe automaticamente

        If objecto1.Count = 1 Then
            comboPais.SelectedIndex = 0
            comboPais.Enabled = False
        End If


    End Sub
    ''' <summary>
    ''' Names go into both the drop-down items and the autocomplete source, so typed text completes
    ''' to the same names the list offers.
    ''' </summary>
    Private Sub LISTAR_CLIENTES()
        Dim Lista1 As New List(Of String)

        Dim FF As New Cliente(dalbenia.String_de_Conexao, "Cliente")

        Lista1 = FF.LISTAR_NOMES_DE_CLINTES()

        comboClientes.Items.Clear()

        For Each Objecto As String In Lista1
            'Evitar exibição do cliente vulgo "CONSUMIDOR FINAL"
            If UCase(Objecto) <> "CONSUMIDOR FINAL" Then
                comboClientes.Items.Add(Objecto)
                comboClientes.AutoCompleteCustomSource.Add(Objecto)
            End If
        Next

    End Sub
    Private Sub BUSCAR_E_TETALHAR_DADOS_DO_CLIENTE_por_nome(ByVal Criterio50 As String, ByVal Valor50 As String)
        '------------------------------------------------------------------------------------------------
        ' OBJECTIVO: Pesquisar e mostrar detalhes do cliente no painel inferior esquerdo
        ' PATAMETROS:
        '       o Criterio50 que pode ser tão somente "Nome" ou "Codigo", pois nós 
        '       o Valor50 que só pode ser Nome ou Código. 
        '------------------------------------------------------------------------------------------------

        If comboClientes.Text = "" Or comboClientes.Text = String.Empty Then
            Exit Sub
        End If

        Dim Empt_de_caixa As New Cliente(dalbenia.String_de_Conexao, "Cliente")
        Dim Objecto As Cliente
        Dim CREDITO_GASTO As Double
        Dim CLINTE_CODIGO_VALOR_BUSCADO As String
        Dim COLECAO As String

        ' Actualize os dados de atraso caso fosse necessário. 
        COLECAO = "Cliente"

        ' Criterio50 is upper-cased, so Nome, NOME or nome all look the code up by name; any other
        ' criterion takes Valor50 itself as the code.
        Select Case UCase(Criterio50)
            Case "NOME"
                CLINTE_CODIGO_VALOR_BUSCADO = Empt_de_caixa.BUSCAR_CODIGO_DE_UM_CLIENTE_POR_NOME(Valor50)
            Case Else
                CLINTE_CODIGO_VALOR_BUSCADO = Valor50
        End Select

        Objecto = New Cliente(dalbenia.String_de_Conexao, "Cliente")

        Objecto = Empt_de_caixa.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", CLINTE_CODIGO_VALOR_BUSCADO)
        ' The client code written here is what CONTINUAR and every ENTRAR_NA_TELA method read as
        ' the chosen client.
        rodapeCodigoCliente.Text = CLINTE_CODIGO_VALOR_BUSCADO

        ' The amount returned for this code is subtracted from the limit: a limit of 50000 with
        ' 12500 returned gives 37500 available.
        CREDITO_GASTO = dd.QUANTO_DEVE_ESTE_CLIENTE(CLINTE_CODIGO_VALOR_BUSCADO)

        Dim CREDITO_DISPONIVEL = Objecto.Limite_de_credito - CREDITO_GASTO


        'APRESENTAR CREDITO DISPONIVEL NO RODAPE. Actualiza automaticamente


        'SE o LIMITE DE CREDITO FOR ZERO ENTAO Á QUANTIA MÁXIMA DO CREDITO DO CLIENTE vir com Vazio

        Dim LIMITE_DE_CREDITO = Objecto.Limite_de_credito.ToString("#,###.00" + " " + "AOA")
        Dim CREDITO_ACTUAL = CREDITO_GASTO.ToString("#,###.00" + " " + "AOA")
        Dim CREDITO_DISPONIBLE = CREDITO_DISPONIVEL.ToString("#,###.00" + " " + "AOA")

        If Objecto.Limite_de_credito <= 0 Then LIMITE_DE_CREDITO = "0,00 AOA"
        If CREDITO_GASTO <= 0 Then CREDITO_ACTUAL = "0,00 AOA"
        ' A negative available credit is also shown as zero. A limit of 10000 with 12000 owed
        ' shows 0,00 AOA on the label, but the footer below keeps -2000, and the sale check reads
        ' the footer.
        If CREDITO_DISPONIVEL <= 0 Then CREDITO_DISPONIBLE = "0,00 AOA"


        legnadaNome.Text = Objecto.Nome_Cliente
        legendaVolumeDeCreditoConcedido.Text = LIMITE_DE_CREDITO
        legendaCreditoActual.Text = CREDITO_ACTUAL
        legendaVolumeDeCreditoDisponivel.Text = CREDITO_DISPONIBLE

        ' The footers hold the unformatted numbers as text, so ENTRAR_NA_TELA_DE_VENDA can convert
        ' the available-credit footer back to a number.
        rodapeVolumeCredito.Text = Objecto.Limite_de_credito
        rodapeCreditoActual.Text = CREDITO_GASTO
        rodapeCreditoClienteDisponivel.Text = CREDITO_DISPONIVEL

        panelBaixo.Visible = True

    End Sub

    ''' <summary>
    ''' Invoice path. The cash drawer state must read ABERTO in any case, and there must be a
    ''' client. When the credit limit is imposed, the available-credit footer must also be above
    ''' zero.
    ''' </summary>
    Private Sub ENTRAR_NA_TELA_DE_VENDA(ByVal Tipo_de_documento80 As String)
        If UCase(NÓS_A_NOSA_CAIXA.EstadoEmPortugues) <> "ABERTO" Then
            '------------------------------------------------------------------
            MessageBox.Show("A caixa nao foi aberta. Por favor, abra acaixa primeiro", "Controlo do caixa!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            '------------------------------------------------------------------

            Exit Sub
        End If

        ' Both halves share the footer test. The condition holds when rodapeCodigoCliente is not
        ' exactly Vazio and at least one of comboClientes or textoDesignacao has text.
        If (comboClientes.Text <> "" And rodapeCodigoCliente.Text <> "Vazio") Or (textoDesignacao.Text <> "" And rodapeCodigoCliente.Text <> "Vazio") Then
            '------------------------------------------------------------------
            'Se o parametro 'Impor limite de crédito está must, então não dexa continuar'.
            '------------------------------------------------------------------

            Dim IMPOR_DE_CREDITO = NÓS_GOSTAMOS.DE_EXPOSICAO.Impor_limite_de_credito

            ' The footer text is converted to a number for this test. With imposition off the
            ' credit is ignored; with it on, the -2000 from the lookup example fails and the
            ' warning branch runs.
            If rodapeCreditoClienteDisponivel.Text > 0 Or IMPOR_DE_CREDITO = False Then

                ' Which screen opens depends on this form's footer type, not on
                ' Tipo_de_documento80; the argument only becomes the new screen's document type.
                If UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then
                    Dim Objecto_tela_de_venda As New FrmTelaDeVenda2021_FR

                    Objecto_tela_de_venda.ShowInTaskbar = False

                    Objecto_tela_de_venda.rodapeCodigoTipoDocumento.Text = Tipo_de_documento80
                    Objecto_tela_de_venda.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
                    Objecto_tela_de_venda.rodapeCodigoModulo.Text = rodapeCodigoModulo.Text
                    ' The open-sale footer of the new screen gets Vazio, the marker this form also
                    ' uses for an unset value.
                    Objecto_tela_de_venda.rodapeCodigoDaVendaAberta.Text = "Vazio"


                    ' ShowDialog blocks until the sale screen closes; only then does this picker
                    ' close itself.
                    Objecto_tela_de_venda.ShowDialog()
                    Me.Close()
                Else
                    MessageBox.Show("Não foi definido o tipo de documento!")
                End If
            Else
                '------------------------------------------------------------------------------------------------
                ' OBJECTIVO: Emitir e documento "FACTURA".

                ' Verificar se existe cliente activo
                ' Verificar se o credito dele create disponivel > 0  
                '------------------------------------------------------------------

                Dim Mensagem_inicio As String = "---   AVISO DE SEGURANÇA    ---" + vbCrLf + vbCrLf
                Dim Mensagem_meio As String = "Este cliente já excedeu o seu volume máximo de crédito!"
                Dim Mensagem_meio2 As String = "por isso não pode receber mais crédito." + vbCrLf
                Dim Mensagem_final As String = "Para continuar, contecte o Gerente da loja."
                Dim Pergunta As String = Mensagem_inicio + Mensagem_meio + vbCrLf + Mensagem_meio2 + Mensagem_final
                MessageBox.Show(Pergunta, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            '------------------------------------------------------------------

        Else

            '------------------------------------------------------------------
            ' OBJECTIVO: Emitir e documento "FACTURA".
            'Pedir  para que seleccione um cliente
            '------------------------------------------------------------------
            Dim Pergunta As String = "Por favor seleccione um cliente!"
            MessageBox.Show(Pergunta, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
            '------------------------------------------------------------------
        End If

    End Sub

    ''' <summary>
    ''' Uses the same cash and client gates as ENTRAR_NA_TELA_DE_VENDA but has no credit check. The
    ''' footer type chooses between the PP and NE screens; any other type only shows a message and
    ''' leaves this form open.
    ''' </summary>
    Private Sub ENTRAR_NA_TELA_DE_PROFORMA_ou_enco(ByVal Tipo_de_documento80 As String)

        '----------------------------------------------------------------------------------------------
        'OBJECTIVO: DAR ACESSO A ALGUNS DOCUMENTOS CAIXA EXTRA...
        '-----------------------------------------------------------------------------------------------

        If UCase(NÓS_A_NOSA_CAIXA.EstadoEmPortugues) <> "ABERTO" Then
            '------------------------------------------------------------------
            MessageBox.Show("A caixa nao foi aberta. Por favor, abra acaixa primeiro", "Controlo do caixa!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            '------------------------------------------------------------------
            Exit Sub
        End If

        If (comboClientes.Text <> "" And rodapeCodigoCliente.Text <> "Vazio") Or (textoDesignacao.Text <> "" And rodapeCodigoCliente.Text <> "Vazio") Then

            If UCase(rodapeCodigoTipoDocumento.Text) = "PP" Then
                Dim Objecto_tela_de_venda As New FrmTelaDeVenda2021_PP555

                Objecto_tela_de_venda.ShowInTaskbar = False

                Objecto_tela_de_venda.rodapeCodigoTipoDocumento.Text = Tipo_de_documento80
                Objecto_tela_de_venda.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
                Objecto_tela_de_venda.rodapeCodigoDaVendaAberta.Text = "Vazio"


                Objecto_tela_de_venda.ShowDialog()
                Me.Close()
            ElseIf UCase(rodapeCodigoTipoDocumento.Text) = "NE" Then
                Dim Objecto_tela_de_venda As New FrmTelaDeVenda2021_NE

                Objecto_tela_de_venda.ShowInTaskbar = False

                Objecto_tela_de_venda.rodapeCodigoTipoDocumento.Text = Tipo_de_documento80
                Objecto_tela_de_venda.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
                Objecto_tela_de_venda.rodapeCodigoDaVendaAberta.Text = "Vazio"


                Objecto_tela_de_venda.ShowDialog()
                Me.Close()
            Else
                MessageBox.Show("Não foi definido o tipo de documento!")
            End If
        Else
            Dim Pergunta As String = "Por favor seleccione um cliente!"
            MessageBox.Show(Pergunta, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Builds a client from the new-client fields plus fixed defaults and saves it only when
    ''' VALIDAT_TUDO counts no errors. It then saves an address for the client, mirrors the credit
    ''' limit into the footers and hands over to CONTINUAR, which opens the next screen.
    ''' </summary>
    Private Sub ADICIONAR_NOVO_CLIENTE()
        Dim ID_DA_NOVA_EMPRESA As String

        ' The category code comes from the footer filled by comboCategoria_SelectedIndexChanged or
        ' botaoAddModelo_Click, not from the combo text.
        Dim Categoria As String = rodapeCodigoCategoria.Text 'Codigo_da_Empresa_Funcionaria

        Dim nome As String = textoDesignacao.Text
        Dim Fixo As String = textoTelefone.Text
        Dim Movel As String = textoTelefone.Text
        Dim Email As String = "clientenovo@gmail.com"
        Dim nif As String = "999999999"
        ' The fixed default NIF is kept when the box is empty. Typed text is used as it stands,
        ' since a rejected NIF does not count as an error in VALIDAT_TUDO.
        If textoNif.Text <> "" Then nif = textoNif.Text
        Dim localweb As String = "www.clientenovo.com"
        Dim Comentario As String = "Sem comentário"
        Dim Sexo As String = "0" 'Homem'
        Dim Cidade As String = comboCidade.Text

        Dim CodPostal As String = "---"
        Dim bairro As String = "---"
        Dim LimiCred As String = "0"
        ' Observacoes takes textoEndereco, which DEFINIR_O_ENDERECO keeps in the form city,
        ' street, door.
        Dim Observacoes As String = textoEndereco.Text

        'DAQUI PARA BAIXO, CAMPOS AUXILIARES OBRIGATORIOS

        Dim Provincia As String = comboProvincia.Text
        Dim NomeCidade As String = comboCidade.Text
        ' Like Provincia above, the country comes from its combo. The city, street and door also
        ' come from the form.
        Dim Pais As String = comboPais.Text
        Dim Rua As String = textoRua.Text
        Dim NumPorta As String = textoPorta.Text

        Dim Codigo_Endereco As String = "---"

        Dim Nome_Endereco As String = "---"

        Dim Circulares As String = comboCidade.Text

        Dim Rua_Porta_Cidade_EndFisica As String = ""
        Dim Endereco_XML As Object = "Vazio"
        Dim Endereco_XML_Padrao As Object = NÓS_SOMOS.EnderecoXML
        Const Periode_de_exposicao As String = "Nenhum"
        Dim LIMITE_DE_CREDITO As Double = 0
        ' Non-numeric text leaves the limit at 0, but VALIDAT_TUDO rejects such text, so nothing
        ' is saved in that case.
        If IsNumeric(textoLimiteDeCredito.Text) Then
            LIMITE_DE_CREDITO = textoLimiteDeCredito.Text
        End If
        If LimiCred = " " Or LimiCred = "" Then
            LimiCred = "Desconhecido"
        End If

        'dar saida para a mensagem de erro caso algum campo tenha sido mal preenchido.

        Dim codigo_de_erros As Integer = VALIDAT_TUDO()
        If codigo_de_erros <= 0 Then

            Dim NIVO As New Cliente(dalbenia.String_de_Conexao, "Cliente")

            ID_DA_NOVA_EMPRESA = NIVO.ADICIONAR(Categoria, nome, Observacoes, Movel, Fixo, Email, localweb, nif, Comentario, Sexo, Cidade, bairro, CodPostal, LimiCred, Endereco_XML, Endereco_XML_Padrao, Provincia, NomeCidade, Pais, Rua, NumPorta, Nome_Endereco, LIMITE_DE_CREDITO, Codigo_Endereco, Periode_de_exposicao, "M", comboTipoDeContabilidade.Text)

            Dim mensagem As String

            ' Success is judged only by ADICIONAR returning a non-empty code; Nothing or an empty
            ' string leads to the failure message.
            If Not String.IsNullOrEmpty(ID_DA_NOVA_EMPRESA) Then
                rodapeCodigoCliente.Text = ID_DA_NOVA_EMPRESA
                mensagem = "REGISTO GRAVADO COM SUCESSO!"
                MessageBox.Show(mensagem, "SIGENTA/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Dim Addr30 As New EnderecosDeCliente(dalbenia.String_de_Conexao, "Cliente")
                ' The address is added after the client exists because it needs the new client
                ' code. The code it returns is then passed to PADRONIZAR with the same address
                ' parts.
                Dim CODIGO_DO_ENDERECO = Addr30.ADICIONAR(ID_DA_NOVA_EMPRESA, Pais, Provincia, Cidade, Rua, NumPorta, bairro, Rua_Porta_Cidade_EndFisica)
                Addr30.PADRONIZAR(Pais, Provincia, NomeCidade, Cidade, Rua, NumPorta, bairro, ID_DA_NOVA_EMPRESA, CODIGO_DO_ENDERECO)
                rodapeCodigoCliente.Text = ID_DA_NOVA_EMPRESA
                ' Mirroring the typed limit lets the credit check pass for the new client: a limit
                ' of 25000 puts 25000 in the available-credit footer, which is above zero, while a
                ' limit of 0 fails when the limit is imposed.
                rodapeVolumeCredito.Text = LIMITE_DE_CREDITO
                rodapeCreditoClienteDisponivel.Text = LIMITE_DE_CREDITO

                ' The footer now holds the new code, so CONTINUAR's client check passes and it
                ' goes straight to the destination screen.
                CONTINUAR()


            Else
                mensagem = "Falha: A operação não foi bem sucedida!" + vbCrLf + "Reveja os dado e tente novamente."
                MessageBox.Show(mensagem, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            Dim Pergunta_inicio As String = "Alguns campos foram mal preenchidos!" + vbCrLf
            Dim Pergunta_fim As String = "Preencha-os correctamente e tente novamente"
            Dim Pergunta As String = Pergunta_inicio + Pergunta_fim
            MessageBox.Show(Pergunta, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        '-----------------------------------------------------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Refills comboCategoria from the stored category names; called on load and again after a new
    ''' category is created.
    ''' </summary>
    Private Sub Listar_Categorias_de_Clientes()
        Dim catcliente As New ClienteCategoria(dalbenia.String_de_Conexao, "Cliente")

        comboCategoria.Items.Clear()

        For Each Nome As String In catcliente.LISTARNOMES_DE_CATEGORIAS()
            comboCategoria.Items.Add(Nome)
        Next

    End Sub
    ''' <summary>
    ''' When the setting M1_A_tabela_Cexto_Nas_telas_de_Venda is True, no screen opens, but this
    ''' form still closes at the end.
    ''' </summary>
    Private Sub ENTRAR_NA_TELA_DE_PS_LAVANDARIA(ByVal Tipo_de_documento80 As String)
        Dim VENDAS_DE_MODO_CONVENCIONAL As Boolean = NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda
        If VENDAS_DE_MODO_CONVENCIONAL = False Then


            Dim Objecto_tela_de_venda As New FrmTelaDeVenda2021_SelriZo

            Objecto_tela_de_venda.rodapeCodigoFactura.Text = "Novo"
            Objecto_tela_de_venda.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
            Objecto_tela_de_venda.rodapeCodigoTipoDocumento.Text = Tipo_de_documento80
            Objecto_tela_de_venda.ShowDialog()


        Else
            'SECTOR DESACTIVADO CONFORME PARAMETRO

        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' Opens the general service screen. Tipo_de_documento80 goes to both its document combo and
    ''' its type footer, and EhProforma50 is written as text to its proforma footer. No cash check
    ''' is made here, and the only client check is the one in CONTINUAR.
    ''' </summary>
    Private Sub ENTRAR_NA_TELA_DE_PS_GERAL(ByVal Tipo_de_documento80 As String, ByVal EhProforma50 As Boolean)
        Dim Objecto_tela_de_venda As New FrmTelaDeVendaPS23

        Objecto_tela_de_venda.rodapeCodigoFactura.Text = "Novo"
        Objecto_tela_de_venda.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
        Objecto_tela_de_venda.comboTipoDocumento.Text = Tipo_de_documento80
        Objecto_tela_de_venda.rodapeEhProforma.Text = EhProforma50
        Objecto_tela_de_venda.rodapeCodigoTipoDocumento.Text = Tipo_de_documento80
        Objecto_tela_de_venda.ShowDialog()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hotel screen. The room code and description come from the shared Codigo_do_momento and
    ''' String_do_momento, as they were when this picker opened.
    ''' </summary>
    Private Sub ENTRAR_NA_TELA_DE_HOTEL(ByVal Tipo_de_documento80 As String, ByVal EhProforma50 As Boolean)

        ' Index 0 goes to the new screen's room-category footer and index 1 to its room footer;
        ' that screen's proforma footer is set to False whatever EhProforma50 holds.
        Dim codigo As String = QuartoDoMomento(0)
        Dim descricao As String = QuartoDoMomento(1)
        Dim Objecto_tela_de_venda As New FrmTelaDeVendaQuartoResumo

        Objecto_tela_de_venda.rodapeCodigoQuarto.Text = descricao
        Objecto_tela_de_venda.rodapeCodigoCategoriaQuarto.Text = codigo


        Objecto_tela_de_venda.rodapeCodigoFactura.Text = "Novo"

        Objecto_tela_de_venda.rodapeEhProforma.Text = "False"
        Objecto_tela_de_venda.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
        Objecto_tela_de_venda.rodapeCodigoTipoDocumento.Text = Tipo_de_documento80
        Objecto_tela_de_venda.comboTipoDocumento.Text = Tipo_de_documento80
        Objecto_tela_de_venda.ShowDialog()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The reservation screen gets only the room description and the client code; the document type
    ''' and proforma arguments are not passed on.
    ''' </summary>
    Private Sub ENTRAR_NA_TELA_DE_HOTEL_RESERVA(ByVal Tipo_de_documento80 As String, ByVal EhProforma50 As Boolean)

        Dim codigo As String = QuartoDoMomento(0)
        Dim descricao As String = QuartoDoMomento(1)

        Dim Objecto_tela_de_venda As New Frm17Reserva

        Objecto_tela_de_venda.rodapeCodigoQuarto.Text = descricao
        Objecto_tela_de_venda.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text

        Objecto_tela_de_venda.ShowDialog()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the same PP555 screen as the proforma path, but without cash, client or type checks,
    ''' and leaves this picker open when that screen returns.
    ''' </summary>
    Private Sub ENTRAR_NA_TELA_DE_encomendas(ByVal Tipo_de_documento80 As String)

        Dim Objecto_tela_de_venda As New FrmTelaDeVenda2021_PP555

        Objecto_tela_de_venda.rodapeCodigoFactura.Text = "Novo"
        Objecto_tela_de_venda.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
        Objecto_tela_de_venda.rodapeCodigoTipoDocumento.Text = Tipo_de_documento80

        Objecto_tela_de_venda.ShowDialog()
    End Sub


    ''' <summary>
    ''' Passes the footer document type to ENTRAR_NA_TELA_DE_VENDA, which still uses that same
    ''' footer to decide whether the invoice screen opens.
    ''' </summary>
    Private Sub INICIAR_VENDA()

        'AQUI LE VOU DIZER PARA PEDIR ENTRADA DE DINHEIRÓ.

        Dim Momento_Em_Dinheiro_e_Tempo As Date = Now


        '-------------------------------------------------------------
        Dim TIPO_DOCUMENTO_A_EMITIR As String = rodapeCodigoTipoDocumento.Text
        Dim EHPROFORMA = False

        Dim DC As New Caixa(dalbenia.String_de_Conexao)


        '----------------------------------------------------------------------------------------------------------------------------------

        'Iniciando processo de venda
        'Aqui nos estamos a ir entrar na tela de venda virado para "PREFACTURA"

        Call ENTRAR_NA_TELA_DE_VENDA(TIPO_DOCUMENTO_A_EMITIR)
    End Sub

    ''' <summary>
    ''' Load order matters. The default country and province texts are set first, and their
    ''' TextChanged handlers fill the province and city lists and run validation before
    ''' LISTAR_paises rebuilds the country list.
    ''' </summary>
    Private Sub FrmPreFactura_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'CARREGAR A PAIS PADRAO 
        comboPais.Text = NÓS_GOSTAMOS.DE_GLOBAIS.NOME_PAIS_PADRAO
        comboProvincia.Text = NÓS_GOSTAMOS.DE_GLOBAIS.NOME_PROVINCIA_PADRAO

        LISTAR_paises()


        ' The credit-limit and client-edit links follow the GERIR_CLIENTES permission.
        botaoLimiteDeCredito.Enabled = EUPOSSO.GERIR_CLIENTES
        LinkLabel1.Enabled = EUPOSSO.GERIR_CLIENTES
        ' Set after the change handlers above have already run VALIDAT_TUDO, so the save button
        ' starts disabled and only a later edit can enable it.
        Button2.Enabled = False

        ' In the title test below, the footer type is upper-cased before it is compared with "FT"
        ' or "ENCO".
        Listar_Categorias_de_Clientes()


        'Design dinamico
        If UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then
            Me.Text = "JALNEVAN/Escolhendo cliente (Para emissão de factura)"
        ElseIf UCase(rodapeCodigoTipoDocumento.Text) = "ENCO" Then
            Me.Text = "JALNEVAN/Escolhendo cliente (Para Iniciar Encomenda)"
        Else
            Me.Text = "JALNEVAN/Escolhendo cliente (Documento genérico)"
        End If

        ' The footer strip is shown only when the programmer test flag is set.
        Rodape5.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        LISTAR_CLIENTES()

    End Sub
    ''' <summary>
    ''' Checks each new-client field, shows or hides the marker beside it and counts the failures;
    ''' the count drives legendaValidaNovoRegisto and Button2. With only street and door empty, the
    ''' label reads (2) campos obrigatórios devem ser preenchidos! and saving stays disabled. Almost
    ''' every field edit calls this.
    ''' </summary>
    Private Function VALIDAT_TUDO() As Integer

        Dim Total_de_Campos_a_Validar = 9

        Dim Controlo As Integer = 0
        '-----------------------------------------------------------------------
        If Validar.NomeDePessoa(textoDesignacao.Text) = True Or Validar.NomeDeEmpresa(textoDesignacao.Text) = True Then
            validaNome2.Visible = False
        Else
            validaNome2.Visible = True
            Controlo = Controlo + 1
        End If
        ' A rejected NIF only shows its marker; Controlo is not increased, so a bad NIF does not
        ' block saving.
        If Validar.Num_ContribuinteEmpresarial(textoNif.Text) = True Or Validar.Num_ContribuintePessoal(textoNif.Text) = True Then
            validaNif.Visible = False
        Else
            validaNif.Visible = True
        End If

        If Validar.Telefone(textoTelefone.Text) = True Then
            validaTelefone.Visible = False
        Else
            validaTelefone.Visible = True
            Controlo = Controlo + 1
        End If

        If Validar.NomeDeCidade(comboCidade.Text) = True Then
            validaCidade.Visible = False
        Else
            validaCidade.Visible = True
            Controlo = Controlo + 1
        End If

        If Validar.NomeDePais(comboPais.Text) = True Then
            validaPais.Visible = False
        Else
            validaPais.Visible = True
            Controlo = Controlo + 1
        End If

        If Validar.NomeDaProvincia(comboProvincia.Text) = True Then
            validaProvincia.Visible = False
        Else
            validaProvincia.Visible = True
            Controlo = Controlo + 1
        End If


        If Validar.NomeRua(textoRua.Text) = True Then
            validaRua.Visible = False
        Else
            validaRua.Visible = True
            Controlo = Controlo + 1
        End If

        '--------------

        If Validar.NumeroPorta(textoPorta.Text) = True Then
            validaPorta.Visible = False
        Else
            validaPorta.Visible = True
            Controlo = Controlo + 1
        End If

        '=============================================================================================

        If Validar.Qualquer_campo_de_texto_nao_vazio(comboCategoria.Text) = True Then
            validaCategoria.Visible = False
        Else
            validaCategoria.Visible = True
            Controlo = Controlo + 1
        End If

        ' Uses the same IsNumeric test that ADICIONAR_NOVO_CLIENTE applies before converting the
        ' limit.
        If IsNumeric(textoLimiteDeCredito.Text) Then
            validaLimiteCredito.Visible = False
        Else
            validaLimiteCredito.Visible = True
            Controlo = Controlo + 1
        End If

        'ESTA É A VALIDACAO GERAL
        If Controlo > 0 Then
            Dim Informacao = "(" & Controlo.ToString & ") campos obrigatórios devem ser preenchidos!"
            legendaValidaNovoRegisto.Text = Informacao

            legendaValidaNovoRegisto.Visible = True
            Button2.Enabled = False

        Else
            legendaValidaNovoRegisto.Visible = False
            Button2.Enabled = True
        End If

        Return Controlo

    End Function


    ''' <summary>
    ''' Central router. It needs a client code in the footer: not empty, and not Vazio in any case.
    ''' It then upper-cases rodapeReurente and opens the matching screen. VENDA maps to FT, PS1 to
    ''' the laundry screen with NE, PROFORMA to PP and ENCO to NE, while PS or SERVIÇO, PS17 or HT,
    ''' and RHT pass the footer document type on.
    ''' </summary>
    Private Sub CONTINUAR()

        If rodapeCodigoCliente.Text = "" Or UCase(rodapeCodigoCliente.Text) = "VAZIO" Then
            Dim PEDIR As String() = {"Por favor, seleccione um Cliente!"}

            Dim Aviso_ao_utilizador = PEDIR(0)

            MessageBox.Show(Aviso_ao_utilizador, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

        Dim TIPO_DE_DOCUMENTO = UCase(rodapeReurente.Text)

        ' Converted from footer text before any branch, so rodapeEhProforma must hold text that
        ' converts to Boolean, such as True or False, even on routes that never use it.
        Dim Proforma As Boolean = rodapeEhProforma.Text
        '--------------------------------------------------------------------------------

        If TIPO_DE_DOCUMENTO = "VENDA" Then
            Call ENTRAR_NA_TELA_DE_VENDA("FT")

            Exit Sub

        ElseIf TIPO_DE_DOCUMENTO = "PS1" Then
            Call ENTRAR_NA_TELA_DE_PS_LAVANDARIA("NE")

        ElseIf TIPO_DE_DOCUMENTO = "PS" Or TIPO_DE_DOCUMENTO = "SERVIÇO" Then
            Call ENTRAR_NA_TELA_DE_PS_GERAL(rodapeCodigoTipoDocumento.Text, Proforma)

        ElseIf TIPO_DE_DOCUMENTO = "PS17" Or TIPO_DE_DOCUMENTO = "HT" Then
            Call ENTRAR_NA_TELA_DE_HOTEL(rodapeCodigoTipoDocumento.Text, Proforma)

        ElseIf TIPO_DE_DOCUMENTO = "RHT" Then
            Call ENTRAR_NA_TELA_DE_HOTEL_RESERVA(rodapeCodigoTipoDocumento.Text, Proforma)

        ElseIf TIPO_DE_DOCUMENTO = "PROFORMA" Then
            Call ENTRAR_NA_TELA_DE_PROFORMA_ou_enco("PP")

        ElseIf TIPO_DE_DOCUMENTO = "ENCO" Then
            Call ENTRAR_NA_TELA_DE_PROFORMA_ou_enco("NE")

        Else
            Dim texto As String = "A entidade não foi definida correctamente!"
            MessageBox.Show(texto)
        End If

    End Sub



    ''' <summary>
    ''' Picking an item looks the client up by name; typing does the same through
    ''' comboClientes_TextChanged.
    ''' </summary>
    Private Sub comboClientes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboClientes.SelectedIndexChanged
        BUSCAR_E_TETALHAR_DADOS_DO_CLIENTE_por_nome("Nome", comboClientes.Text)

    End Sub

    ''' <summary>
    ''' Both globals are set to Vazio first, so that unchanged values after the category dialog
    ''' closes mean nothing was created.
    ''' </summary>
    Private Sub botaoAddModelo_Click(sender As Object, e As EventArgs) Handles botaoAddModelo.Click

        String_do_momento = "Vazio"
        Codigo_do_momento = "Vazio"
        Dim CATCLI As New F001CliForneCatMenu
        CATCLI.rodapeEntidade.Text = "Cliente"
        CATCLI.ShowDialog()
        If Codigo_do_momento <> "Vazio" And String_do_momento <> "Vazio" Then
            comboCategoria.Text = String_do_momento

            Listar_Categorias_de_Clientes()


            ' Written last, from the dialog's code, so the footer holds that code whatever the
            ' combo changes above triggered.
            rodapeCodigoCategoria.Text = Codigo_do_momento

        Else
            MessageBox.Show("Não criou nova categoria!")
        End If


    End Sub

    ''' <summary>
    ''' Stores the code of the chosen category name in rodapeCodigoCategoria, which
    ''' ADICIONAR_NOVO_CLIENTE saves as the client's category, then moves focus to the credit limit
    ''' box.
    ''' </summary>
    Private Sub comboCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCategoria.SelectedIndexChanged

        'Vou buscar ao Código da categoria do cliente
        Dim cat_cl As New ClienteCategoria(dalbenia.String_de_Conexao, "Cliente")
        Dim codigo_da_categoria As String

        codigo_da_categoria = cat_cl.BUSCAR_CODIGO_DE_UMA_CATEGORIA_DE_CLIENTES(comboCategoria.Text)
        rodapeCodigoCategoria.Text = codigo_da_categoria

        VALIDAT_TUDO()

        '------------------------------------------------------------------------------

        textoLimiteDeCredito.Focus()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ADICIONAR_NOVO_CLIENTE()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub textoDesignacao_TextChanged(sender As Object, e As EventArgs) Handles textoDesignacao.TextChanged
        VALIDAT_TUDO()

    End Sub

    Private Sub textoNif_TextChanged(sender As Object, e As EventArgs) Handles textoNif.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoTelefone_TextChanged(sender As Object, e As EventArgs) Handles textoTelefone.TextChanged
        VALIDAT_TUDO()
    End Sub

    ''' <summary>
    ''' The globals are cleared to empty before the search dialog opens. Afterwards, a code that is
    ''' neither empty nor Vazio in any case counts as a pick, and its name is put in the combo and
    ''' looked up.
    ''' </summary>
    Private Sub botaoBuscarCliente_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoBuscarCliente.LinkClicked
        String_do_momento = ""
        Codigo_do_momento = ""
        Dim CATCLI As New FrmClienteTelaDeVenda
        CATCLI.ShowInTaskbar = False
        CATCLI.rodapeEntidade.Text = "Cliente"

        CATCLI.ShowDialog()
        If UCase(Codigo_do_momento) <> "VAZIO" And Codigo_do_momento <> "" Then
            comboClientes.Text = String_do_momento
            BUSCAR_E_TETALHAR_DADOS_DO_CLIENTE_por_nome("Nome", comboClientes.Text)
        End If
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub botaoContinuar_Click(sender As Object, e As EventArgs) Handles botaoContinuar.Click

        '--------------------------------------------
        Call CONTINUAR()

    End Sub

    ''' <summary>
    ''' Enter in the limit box saves the new client directly; VALIDAT_TUDO still decides whether the
    ''' save goes ahead.
    ''' </summary>
    Private Sub textoLimiteDeCredito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoLimiteDeCredito.KeyPress

        If e.KeyChar = vbCr Then

            ADICIONAR_NOVO_CLIENTE()

        End If
    End Sub

    ''' <summary>
    ''' Runs on every text change, including each typed character; any exception from looking up a
    ''' partial name is caught and ignored.
    ''' </summary>
    Private Sub comboClientes_TextChanged(sender As Object, e As EventArgs) Handles comboClientes.TextChanged
        Try
            BUSCAR_E_TETALHAR_DADOS_DO_CLIENTE_por_nome("Nome", comboClientes.Text)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' While no client is chosen, the typed limit is copied into the credit footers, so they
    ''' already hold the new client's limit before it is saved.
    ''' </summary>
    Private Sub textoLimiteDeCredito_TextChanged(sender As Object, e As EventArgs) Handles textoLimiteDeCredito.TextChanged
        If UCase(rodapeCodigoCliente.Text) = "VAZIO" Then
            rodapeVolumeCredito.Text = textoLimiteDeCredito.Text
            rodapeCreditoClienteDisponivel.Text = textoLimiteDeCredito.Text
        End If
        VALIDAT_TUDO()
    End Sub


    ''' <summary>
    ''' Teclas rápidas mais uma vez.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub textoDesignacao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoDesignacao.KeyPress
        ' Enter moves along the entry fields: designation to category, street to door, door and
        ' NIF to phone, phone to credit limit, and Enter in the limit box saves.
        If e.KeyChar = vbCr Then
            comboCategoria.Focus()
        End If
    End Sub

    Private Sub textoNif_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoNif.KeyPress
        If e.KeyChar = vbCr Then
            textoTelefone.Focus()
        End If
    End Sub

    Private Sub textoTelefone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoTelefone.KeyPress
        If e.KeyChar = vbCr Then
            textoLimiteDeCredito.Focus()
        End If
    End Sub

    Private Sub textoMorada_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar = vbCr Then
            comboCategoria.Focus()
        End If
    End Sub

    ''' <summary>
    ''' After the country dialog closes, the list is reloaded and the form revalidated, so the combo
    ''' reflects what the dialog left in the database.
    ''' </summary>
    Private Sub botaoBuscaPais_Click(sender As Object, e As EventArgs) Handles botaoBuscaPais.Click

        Dim TelaDePais As New FrmPaises

        TelaDePais.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        TelaDePais.rodapeStringDeConexaoBDPais.Text = Lanrobex.Aplicacao.CRIAR_STRING_DE_CONEXAO_LOCAL

        TelaDePais.ShowDialog()

        LISTAR_paises()

        VALIDAT_TUDO()

    End Sub

    Private Sub botaoBuscaProvincia_Click(sender As Object, e As EventArgs) Handles botaoBuscaProvincia.Click
        Dim TelaDeProvincia As New FrmProvincias
        TelaDeProvincia.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        TelaDeProvincia.ShowDialog()
        ' Provinces are relisted for the current country after the dialog, then the form is
        ' revalidated; the city button below does the same for the current province.
        LISTAR_PROVINCIAS(comboPais.Text)
        VALIDAT_TUDO()
    End Sub

    Private Sub botaoBuscaCidade_Click(sender As Object, e As EventArgs) Handles botaoBuscaCidade.Click
        Dim TelaDeCidade As New FrmCidades
        TelaDeCidade.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        TelaDeCidade.ShowDialog()
        LISTAR_CIDADES(comboProvincia.Text)
        VALIDAT_TUDO()
    End Sub

    ''' <summary>
    ''' Relists provinces for the new country and revalidates; comboPais_TextChanged does the same
    ''' work, so picking an item runs it through both events.
    ''' </summary>
    Private Sub comboPais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboPais.SelectedIndexChanged
        '-----------------------------------

        Dim idIso As String = Converter.BUSCAR_CODIGO_ISO_DO_PAIS_PELO_NOME(comboPais.Text)
        '-----------------------------------
        LISTAR_PROVINCIAS(comboPais.Text)

        VALIDAT_TUDO()
    End Sub

    ''' <summary>
    ''' Relists cities for the chosen province by name, then revalidates; comboProvincia_TextChanged
    ''' repeats this work.
    ''' </summary>
    Private Sub comboProvincia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboProvincia.SelectedIndexChanged

        'PRIMEIRO DEVERIAMOS BUSCAR O CODIGO DA PROVINCIA E DEPOIS PEDIR QUE BUSQUE AS CIDADES PELO CÓDIGO,
        'DE CERTEZO QUE A INFORMAÇÃO VIRÁ MAIS COMPLETA. 
        '----------------------------------------------------------------------------------------

        Dim pr As New Provincia(dalbenia.String_de_Conexao)

        Dim provincia_ID As String = pr.BUSCAR_CODIGO_POR_DESIGNACAO(comboProvincia.Text)
        '----------------------------------------------------------------------------------------

        LISTAR_CIDADES(comboProvincia.Text)

        VALIDAT_TUDO()
    End Sub

    Private Sub textoMorada_TextChanged(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Street and door edits also rebuild textoEndereco, which is saved as the client's
    ''' observations.
    ''' </summary>
    Private Sub textoRua_TextChanged(sender As Object, e As EventArgs) Handles textoRua.TextChanged

        VALIDAT_TUDO()
        DEFINIR_O_ENDERECO()
    End Sub

    Private Sub textoPorta_TextChanged(sender As Object, e As EventArgs) Handles textoPorta.TextChanged
        VALIDAT_TUDO()
        DEFINIR_O_ENDERECO()
    End Sub
    ''' <summary>
    ''' Joins city, street and door with commas, putting S/N in place of a blank street or door:
    ''' city X, an empty street and door 12 give X, S/N, 12. The text goes straight into
    ''' textoEndereco, and callers ignore the return value.
    ''' </summary>
    Private Function DEFINIR_O_ENDERECO() As String
        '-------------------------------------------------------------


        Dim PORTA As String = "S/N"
        If textoPorta.Text <> "" Then
            PORTA = textoPorta.Text
        End If
        Dim Circulares As String = "S/N"
        If textoRua.Text <> "" Then
            Circulares = textoRua.Text
        End If

        Dim ENDERECO_CONJUNTO = comboCidade.Text + ", " + Circulares + ", " + PORTA

        textoEndereco.Text = ENDERECO_CONJUNTO

    End Function

    ''' <summary>
    ''' A city choice also feeds the composed address.
    ''' </summary>
    Private Sub comboCidade_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCidade.SelectedIndexChanged
        VALIDAT_TUDO()
        DEFINIR_O_ENDERECO()

    End Sub

    Private Sub textoRua_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoRua.KeyPress
        If e.KeyChar = vbCr Then
            textoPorta.Focus()
        End If
    End Sub


    Private Sub textoPorta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoPorta.KeyPress
        If e.KeyChar = vbCr Then
            textoTelefone.Focus()
        End If
    End Sub

#Region "Botao modifica limita de credito"
    ''' <summary>
    ''' Needs a client code in the footer and a name in the combo. It asks for a new limit and
    ''' accepts only numbers strictly between 0 and 1000000000, so 0 is rejected and 999999999
    ''' accepted. After a successful save it reloads the client so the labels and footers use the
    ''' new limit.
    ''' </summary>
    Private Sub EDITAR_LIMITE_DE_CREDITO()
        If (UCase(rodapeCodigoCliente.Text) <> "VAZIO" And comboClientes.Text <> String.Empty) Then
            Dim codigo_do_cliente_do_rodape As String = rodapeCodigoCliente.Text

            Dim Cliente_cal As New Cliente(dalbenia.String_de_Conexao, "Cliente")
            Dim valor As String = InputBox("Digite o novo limite de crédito:", "Editando o Limite de crédito")

            If IsNumeric(valor) Then

                Dim LimiteDeCredito As Double = valor

                If LimiteDeCredito > 0 And LimiteDeCredito < 1000000000 Then

                    'Já tem a informação correcta,
                    'Ora vai gravar a informação.


                    Dim respostaDaDB = Cliente_cal.ACTUALIZAR_LIMITE_DE_CREDITO(codigo_do_cliente_do_rodape, LimiteDeCredito)

                    If respostaDaDB = True Then

                        Dim Mensagem = "O limite de crédito foi actualizado!" + vbCrLf + "Agora poderá continuar com a emissão do documento."


                        MessageBox.Show(Mensagem, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' Reloading by name recomputes the available credit against the new limit,
                        ' so the next ENTRAR_NA_TELA_DE_VENDA check sees it.
                        BUSCAR_E_TETALHAR_DADOS_DO_CLIENTE_por_nome("Nome", comboClientes.Text)
                    Else
                        Dim A As String() = {"Falha ao actualizar o valor!"}

                        Dim Mensagem = A(0)

                        MessageBox.Show(Mensagem, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If

                Else
                    Dim A As String() = {"O valor deve estar entre 0 e 1000 Milhões"}

                    Dim Mensagem = A(0)

                    MessageBox.Show(Mensagem, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            Else
                'CODIGO: E o valor digitado não é um número

                Dim A As String() = {"Este que digitou não é um número!"}
                Dim Mensagem = A(0)

                MessageBox.Show(Mensagem, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            Dim A As String() = {"Por favor, seleccione primeiro um cliente!"}
            Dim Mensagem = A(0)
            MessageBox.Show(Mensagem, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub
#End Region
    ''' <summary>
    ''' Opens the client editor for the footer code, then reloads by code because the name may have
    ''' changed. If the reloaded name differs from the combo text in more than letter case, the
    ''' combo is set to it, which fires another lookup by name.
    ''' </summary>
    Private Sub editar_este_item()
        Dim codigo_do_cliente_do_rodape As String = rodapeCodigoCliente.Text


        If (UCase(codigo_do_cliente_do_rodape) <> "VAZIO" And comboClientes.Text <> String.Empty) Then

            Dim TELA_CLIENTE_EDITAR As New F001CliForne
            TELA_CLIENTE_EDITAR.rodapeCodigoCliente.Text = codigo_do_cliente_do_rodape
            TELA_CLIENTE_EDITAR.rodapeEntidade.Text = "Cliente"
            TELA_CLIENTE_EDITAR.ShowDialog()


            BUSCAR_E_TETALHAR_DADOS_DO_CLIENTE_por_nome("Codigo", rodapeCodigoCliente.Text)
            If UCase(comboClientes.Text) <> UCase(legnadaNome.Text) Then comboClientes.Text = legnadaNome.Text

        Else
            Dim A As String() = {"Por favor, seleccione primeiro um cliente!"}

            Dim Mensagem = A(0)


            MessageBox.Show(Mensagem, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)


        End If

    End Sub

    Private Sub botaoLimiteDeCredito_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoLimiteDeCredito.LinkClicked
        EDITAR_LIMITE_DE_CREDITO()


    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        editar_este_item()

    End Sub

    ''' <summary>
    ''' The category, country, province and city combos discard every key, so their values come only
    ''' from list selection or from code.
    ''' </summary>
    Private Sub comboCategoria_KeyPress(sender As Object, e As KeyPressEventArgs) Handles comboCategoria.KeyPress
        e.Handled = True
    End Sub

    Private Sub comboPais_KeyPress(sender As Object, e As KeyPressEventArgs) Handles comboPais.KeyPress
        e.Handled = True
    End Sub

    Private Sub comboProvincia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles comboProvincia.KeyPress
        e.Handled = True
    End Sub

    Private Sub comboCidade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles comboCidade.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same work as comboPais_SelectedIndexChanged; it also fires when the text is set from code,
    ''' as in FrmPreFactura_Load.
    ''' </summary>
    Private Sub comboPais_TextChanged(sender As Object, e As EventArgs) Handles comboPais.TextChanged
        '-----------------------------------

        Dim idIso As String = Converter.BUSCAR_CODIGO_ISO_DO_PAIS_PELO_NOME(comboPais.Text)
        '-----------------------------------
        LISTAR_PROVINCIAS(comboPais.Text)

        VALIDAT_TUDO()
    End Sub

    ''' <summary>
    ''' Same work as comboProvincia_SelectedIndexChanged; the default province set on load reaches
    ''' the city list through this handler.
    ''' </summary>
    Private Sub comboProvincia_TextChanged(sender As Object, e As EventArgs) Handles comboProvincia.TextChanged
        Dim pr As New Provincia(dalbenia.String_de_Conexao)

        Dim provincia_ID As String = pr.BUSCAR_CODIGO_POR_DESIGNACAO(comboProvincia.Text)
        '----------------------------------------------------------------------------------------

        LISTAR_CIDADES(comboProvincia.Text)

        VALIDAT_TUDO()
    End Sub
End Class
