' Runs the client or supplier registration form. On load it labels the form from the entity text
' in rodapeEntidade and fills the category and country lists. It then reads the record whose code
' is in rodapeCodigoCliente into the fields, or, when the code is "NOVO", fills in defaults and
' disables Panel8. Footer text boxes hold shared state as text: rodapeTemNif and rodapeTemVendas
' lock the name and NIF, and rodapeNifDuplicado and the other flags decide whether saving goes
' ahead. The address grid keeps its ids in columns that the edit, delete and set-default actions
' read back.
Imports Lanrobex

Partial Public Class F001CliForne
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets rodapeTemVendas to "False" first, so a supplier or new record never keeps a sales
    ''' flag from an earlier load. The new-record test reads rodapeCodigoCliente, not the parameter,
    ''' and is case-insensitive, so "Novo" and "NOVO" both skip the lookup. The load path passes
    ''' that same text box as the parameter. Both branches end by reloading the address grid and
    ''' revalidating.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER_UM_FORNECEDOR_por_codigo(ByVal Codigo_Fornecedor50 As String)
        rodapeTemVendas.Text = "False"
    Dim KKENTIDADE = rodapeEntidade.Text
        If UCase(rodapeCodigoCliente.Text) <> "NOVO" Then
            Panel8.Enabled = True
            Dim CLIENTE1 As New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, KKENTIDADE)
            Dim CLIENTE2 As New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, KKENTIDADE)
            CLIENTE2 = CLIENTE1.BUSCAR_UM_CLIENTE_POR_CODIGO(KKENTIDADE, Codigo_Fornecedor50)
            ' Writing the text boxes fires their TextChanged handlers. Setting textoDesignacao
            ' runs CONTROLAR_O_CAMPO_NOME, and setting textoContribuinte below runs VALIDAR_NIF,
            ' all before the flags further down are set.
            Me.textoDesignacao.Text = CLIENTE2.Nome_Cliente
            Me.textoEndereco.Text = CLIENTE2.Endereco
            Me.textoTelefone1.Text = CLIENTE2.Telefone1
            Me.textoTelefone2.Text = CLIENTE2.Telefone2
            Me.textoEmail.Text = CLIENTE2.Email
            Me.textoSite.Text = CLIENTE2.Site
            ' The stored contributor number "999999999" is shown as an empty box; any other value,
            ' such as "500123456", is shown unchanged.
            If CLIENTE2.Contribuinte <> "999999999" Then Me.textoContribuinte.Text = CLIENTE2.Contribuinte Else Me.textoContribuinte.Text = ""
            Me.textoComentario.Text = CLIENTE2.Comentario
            Me.rodapeCodigoCliente.Text = CLIENTE2.Codigo_Cliente
            Me.rodapeCodigoCategoriaCliente.Text = CLIENTE2.Codigo_Categoria
            Me.comboCategoria.Text = CLIENTE2.Nome_Categoria
            TextoLimiteDeCredito.Text = CLIENTE2.Limite_de_credito
            textoPontoDeReferencia.Text = CLIENTE2.EnderecoDeFacturacaoAGT.Referecia
            comboGenero.Text = CLIENTE2.Genero
            textoCodigoDeContas.Text = CLIENTE2.CodigoDeContas
            comboCanal.Text = CLIENTE2.CanalDeNotificacao
            comboCidade.Text = CLIENTE2.Cidade
            textoCodigoPostal.Text = CLIENTE2.CodigoPostal
            textoFax.Text = CLIENTE2.NumeroDoFax
            textoIdAutoFacturacao.Text = CLIENTE2.IdAutoFacturacao
            comboPais.Text = CLIENTE2.Pais
            comboProvincia.Text = CLIENTE2.Provincia
            comboMunicipio.Text = CLIENTE2.Municipio
            textoNomeDaRua.Text = CLIENTE2.NomeDaRua
            textoNumeroDaPorta.Text = CLIENTE2.NumeroDaPorta
            textoNomeDaEmpresa.Text = CLIENTE2.NomeDaEmpresa
            textoNomeContactoNaEmpresa.Text = CLIENTE2.NomeDeContactoNaEmpresa
            comboTipoDeContabilidade.Text = CLIENTE2.TipoContabilidade
            ' The dates, purchase counts and balance go into labels that the user only reads; the
            ' balance is also copied into rodapeSaldoCorrente.
            legendaDataPrimeiraVenda.Text = CLIENTE2.DataPrimeiraCompra
            legendaDataUltimaVenda.Text = CLIENTE2.DataUltimaCompra
            legendaNumeroComprasProduto.Text = CLIENTE2.NumeroTotalDeComprasDeProdutos
            legendaNumeroComprasServico.Text = CLIENTE2.NumeroTotalDeComprasDeServicos
            legendaNumeroComprasTotal.Text = CLIENTE2.NumeroTotalDeComprasGERAL
            legendaSaldoCorrente.Text = CLIENTE2.SaldoCorrente
            rodapeSaldoCorrente.Text = CLIENTE2.SaldoCorrente
            ' The total invoiced is turned into display text by the Torvalor client-format
            ' converter, which is given the "AOA" currency code.
            legendaTotalCompras.Text = (Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(CLIENTE2.ValorTotalFacturado, True, "AOA", 4))

            ' Only the "CLIENTE" entity gets its sales and NIF flags computed. For any other
            ' entity rodapeTemVendas stays "False" from the first line, so neither KeyPress lock
            ' can apply.
            If UCase(rodapeEntidade.Text) = "CLIENTE" Then
                Dim TEMNIF, TEMVENDAS As String
                ' The SAF-T check answers "has no sale", so it is negated. Boolean.ToString stores
                ' "True" or "False", the text that the KeyPress handlers compare with True.
                TEMVENDAS = (Not dd.ESTE_CLIENTE_NAO_TEM_VENDA_NO_SAFT(rodapeCodigoCliente.Text)).ToString
                ' Both an empty number and "999999999" count as having no NIF. For example, ""
                ' gives "False" and "541234567" gives "True".
                TEMNIF = ((CLIENTE2.Contribuinte <> "") And (CLIENTE2.Contribuinte <> "999999999")).ToString
                rodapeTemNif.Text = TEMNIF
                rodapeTemVendas.Text = TEMVENDAS
            End If


            CARREGAR_FOTO_DOCLIENTE(CLIENTE2.Codigo_Cliente)

            ' When no default address is found, the user is told and rodapeCodigoEnderecoPadrao is
            ' set to "Novo" instead of being left with the previous record's code.
            Dim ENDERECODECLIENTES As New EnderecosDeCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeEntidade.Text)
            If ENDERECODECLIENTES.EXISTE_UM_ENDERECO_PADRAO_DESTE_CLIENTE(CLIENTE2.Codigo_Cliente) = True Then
                rodapeCodigoEnderecoPadrao.Text = ENDERECODECLIENTES.BUSCAR_CODIGO_DO_ENDERECO_PADRAO(CLIENTE2.Codigo_Cliente)
            Else
                MessageBox.Show("Não foi encontrado endereço padrão do cliente1")
                rodapeCodigoEnderecoPadrao.Text = "Novo"
            End If
        Else
            ' A new record has no saved code yet, so the country and province come from the global
            ' defaults, both flags are cleared and Panel8 is disabled.
            comboPais.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.NOME_PAIS_PADRAO
            comboProvincia.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.NOME_PROVINCIA_PADRAO
            rodapeTemNif.Text = "False"
            rodapeTemVendas.Text = "False"
            Panel8.Enabled = False
        End If
        ' This is called in both branches; CARREGAR_TABELA_DE_ENDERECOS makes its own "NOVO" check
        ' and leaves the grid untouched for new records.
        CARREGAR_TABELA_DE_ENDERECOS()
        VALIDAT_TUDO()
    End Sub


    ''' <summary>
    ''' The comparison with "Novo" is exact and case-sensitive, unlike the UCase checks elsewhere in
    ''' the form. A photo is only fetched once the record has a real code.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        If rodapeCodigoCliente.Text <> "" And rodapeCodigoCliente.Text <> "Novo" Then
            Fotografia.BUSCAR_E_CARRGAR_UMA_FOTOGRAFIA(Me.FotoCliente)
        Else
            MessageBox.Show("Para adicionar uma foto, primeiro deve cadastrar o cliente!")
        End If
    End Sub


    ''' <summary>
    ''' Writes the picture box image as a PNG into the client photo folder, passing the current
    ''' client code to the save call.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs)
        Dim PASTADEFOTOS As String = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_de_Clientes
        Dim FOTO As New Fotografia
        FOTO.SALVAR_UMA_IMAGEM_PNG_A_PARTIR_DE_UM_PICTURBOX(Me.FotoCliente, PASTADEFOTOS, rodapeCodigoCliente.Text)
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Dim F As New F001CliForneCatMenu
        F.ShowDialog()
    End Sub
    ''' <summary>
    ''' Builds the captions from the entity text. For example, "Cliente" gives the title
    ''' "JALNEVAN/Cadastro de Cliente:" and the label "NOME DO CLIENTE".
    ''' </summary>
    Private Sub PREPARAR_AMBIENTE()
        Dim entidade As String = rodapeEntidade.Text
        Me.Text = "JALNEVAN/Cadastro de " & entidade & ":"
        legendaNome.Text = UCase("Nome do " & entidade)
        legendaTipoEntidade.Text = UCase("Tipo de " & entidade)
    End Sub
    ''' <summary>
    ''' The order matters here. The captions and the category and country lists are filled before
    ''' the record is read, so the combo texts set by the lookup land on lists that are already
    ''' loaded. The footer panels are visible only while the test flag is set.
    ''' </summary>
    Private Sub F001CliForne_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PREPARAR_AMBIENTE()
        rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Listar_Categorias_de_Clientes()
        LISTAR_paises()
        BUSCAR_E_ESCREVER_UM_FORNECEDOR_por_codigo(rodapeCodigoCliente.Text)
        Me.textoDesignacao.Focus()
    End Sub
    Private Function Valida_Foto() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Swallows every keystroke, so a category can only be chosen from the list or through
    ''' botaoAddModelo. Both routes also set the category code.
    ''' </summary>
    Private Sub comboCategoria_KeyPress(sender As Object, e As KeyPressEventArgs) Handles comboCategoria.KeyPress
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Sets a text colour on each grid row. Cell 11 is filled with item.Padrao by
    ''' CARREGAR_TABELA_DE_ENDERECOS, so the default address is painted blue and every other row
    ''' black. All fourteen columns, 0 to 13, get the same colour.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()

        Dim stlActivDetalhes As New DataGridViewCellStyle

        Dim totalDeLinhas = Tabela2.Rows.Count

        For index = 0 To totalDeLinhas - 1

            Dim cor As Color = Color.Black
            Dim EXCLUIDO As Boolean = Tabela2.Rows(index).Cells(11).Value
            If EXCLUIDO = True Then cor = Color.Blue


            Tabela2.Rows(index).Cells(0).Style.ForeColor = cor
            Tabela2.Rows(index).Cells(1).Style.ForeColor = cor
            Tabela2.Rows(index).Cells(2).Style.ForeColor = cor
            Tabela2.Rows(index).Cells(3).Style.ForeColor = cor
            Tabela2.Rows(index).Cells(4).Style.ForeColor = cor
            Tabela2.Rows(index).Cells(5).Style.ForeColor = cor
            Tabela2.Rows(index).Cells(6).Style.ForeColor = cor
            Tabela2.Rows(index).Cells(7).Style.ForeColor = cor
            Tabela2.Rows(index).Cells(8).Style.ForeColor = cor
            Tabela2.Rows(index).Cells(9).Style.ForeColor = cor
            Tabela2.Rows(index).Cells(10).Style.ForeColor = cor
            Tabela2.Rows(index).Cells(11).Style.ForeColor = cor
            Tabela2.Rows(index).Cells(12).Style.ForeColor = cor
            Tabela2.Rows(index).Cells(13).Style.ForeColor = cor

        Next

    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the stored addresses. The column order written here is the order that
    ''' PINTAR_TABELA_INSERCAO, EXCLUIR_UM_ENDERECO, EDITAR_UM_ENDERECO, PADRONIZAR and Button2 read
    ''' back by index.
    ''' </summary>
    Private Sub CARREGAR_TABELA_DE_ENDERECOS()
        If UCase(rodapeCodigoCliente.Text) <> "NOVO" Then
            Dim NaEntidade As String = rodapeEntidade.Text
            tabela2.Rows.Clear()
            Dim ListaDeEndereco As New List(Of Lanrobex.EnderecosDeCliente)
            Dim ENDERECO As New EnderecosDeCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, NaEntidade)
            ListaDeEndereco = ENDERECO.LISTAR_ENDERECOS(rodapeCodigoCliente.Text)
            Dim totalDeLinhas As Integer = 0
            For Each item As EnderecosDeCliente In ListaDeEndereco
                ' Column 10 holds the text "Sim" or "Não" for display, and column 11 keeps the
                ' Boolean itself. EXCLUIR_UM_ENDERECO checks the text column to protect the
                ' default address.
                Dim PAD = "Não"
                If item.Padrao = True Then PAD = "Sim"
                ' The first column is a running row number starting at 1. The address's own id
                ' goes in column 1.
                totalDeLinhas += 1
                tabela2.Rows.Add(totalDeLinhas, item.CodigoEndereco, item.Codigo_Cliente, item.Cidade, item.Rua, item.Porta, item.Provincia, item.CodigoPais, item.CodigoPostal, item.PontoDeReferencia, PAD, item.Padrao, item.Foi_Excluido, item.EnderecoXML)
            Next
            ' Clearing the selection means the edit, delete and set-default actions ask the user
            ' to pick a row after every reload, because each of them needs exactly one selected
            ' row.
            tabela2.ClearSelection()
            PINTAR_TABELA_INSERCAO()
        End If

    End Sub
    ''' <summary>
    ''' Opens the address dialog in "Novo" mode for the current client and entity. The grid is
    ''' reloaded after the dialog closes, whether or not anything was saved.
    ''' </summary>
    Private Sub ADICIONAR_NOVO_ENDERECO()
        Dim F As New F001EnderecoDeClientes
        F.rodapeIdEndereco.Text = "Novo"
        F.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
        F.rodapeEntidade.Text = rodapeEntidade.Text
        F.ShowDialog()
        CARREGAR_TABELA_DE_ENDERECOS()
    End Sub
    ''' <summary>
    ''' Needs exactly one selected row. A row whose column 10 reads "Sim", checked
    ''' case-insensitively, is the default address and is refused until another address has been
    ''' made the default.
    ''' </summary>
    Private Sub EXCLUIR_UM_ENDERECO()
        If tabela2.SelectedRows.Count = 1 Then

            If UCase(tabela2.SelectedRows(0).Cells(10).Value) <> "SIM" Then

                Dim Msgc As String
                ' The confirmation text is prefixed with EU2.Adjectivo, as are the other prompts
                ' in this form.
                Msgc = EU2.Adjectivo & "Tem certeza de que deseja excluir este endereço?"
                If MessageBox.Show(Msgc, "Confirmação de Exclusão!", _
                                          MessageBoxButtons.YesNo) = DialogResult.Yes Then

                    Dim idEndereco As String = tabela2.SelectedRows(0).Cells(1).Value
                    Dim ENDERECO As New EnderecosDeCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeEntidade.Text)
                    Dim Excluido As Boolean = ENDERECO.EXCLUIR(idEndereco)

                    ' The grid is reloaded only after a successful delete; on failure the rows
                    ' stay as they were.
                    If Excluido = True Then
                        Dim msgExito As String
                        msgExito = "Registo excluído com sucesso!"
                        MessageBox.Show(msgExito, programador.TituloDoMessageBoxPadrao, _
                                          MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CARREGAR_TABELA_DE_ENDERECOS()
                    Else
                        Dim msgQueDeuMerda As String
                        msgQueDeuMerda = "Não foi possível excluir o registo!"
                        MessageBox.Show(msgQueDeuMerda, programador.TituloDoMessageBoxPadrao, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If
            Else
                Dim msg As String
                msg = "Este é o endereço padrão do cliente!" & vbNewLine &
                      "Não pode ser excluído, enquanto padrão." & vbNewLine &
                      "Defina primeiro outro endereço como padrão."
                MessageBox.Show(msg, programador.TituloDoMessageBoxPadrao, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            Dim msg As String
            msg = "Por favor, seleccione um registo!"
            MessageBox.Show(msg, programador.TituloDoMessageBoxPadrao, _
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Opens the address dialog on the id from column 1. Unlike ADICIONAR_NOVO_ENDERECO, it passes
    ''' only the id and the entity, not the client code, and it reloads the grid after the dialog
    ''' closes.
    ''' </summary>
    Private Sub EDITAR_UM_ENDERECO()
        If tabela2.SelectedRows.Count = 1 Then

            Dim idEndereco As String = tabela2.SelectedRows(0).Cells(1).Value

            Dim F As New F001EnderecoDeClientes
            F.rodapeIdEndereco.Text = idEndereco
            F.rodapeEntidade.Text = rodapeEntidade.Text
            F.ShowDialog()
            CARREGAR_TABELA_DE_ENDERECOS()
        Else
            Dim msg As String
            msg = "Por favor, seleccione um registo!"
            MessageBox.Show(msg, programador.TituloDoMessageBoxPadrao, _
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Makes the selected address the default. It reads the row's values back from the grid columns
    ''' and always passes "Desconhecido" as the country name.
    ''' </summary>
    Private Sub PADRONIZAR()
        If tabela2.SelectedRows.Count = 1 Then
            Dim Endereco As New Lanrobex.EnderecosDeCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeEntidade.Text)
            Dim id As String
            id = tabela2.SelectedRows(0).Cells(1).Value
            Dim idCiente As String
            idCiente = tabela2.SelectedRows(0).Cells(2).Value

            Dim rua As String
            rua = tabela2.SelectedRows(0).Cells(3).Value
            Dim porta As String
            porta = tabela2.SelectedRows(0).Cells(8).Value

            Dim provincia As String = tabela2.SelectedRows(0).Cells(6).Value
            Dim nomePais As String = "Desconhecido"
            Dim CodigoPais As String = tabela2.SelectedRows(0).Cells(7).Value
            Dim cidade As String = tabela2.SelectedRows(0).Cells(4).Value
            Dim codigoPostal As String = tabela2.SelectedRows(0).Cells(5).Value

            ' rua holds the city and cidade the street, porta the postal code and codigoPostal the door:
            ' PADRONIZAR takes the city before the street and the door before the postal code.
            Dim FoiPadronizado = Endereco.PADRONIZAR(CodigoPais, provincia, nomePais, rua, cidade,
                                                               codigoPostal, porta, idCiente, id)
            ' Whatever the outcome, the grid is reloaded below, so the "Sim" column and the blue
            ' colour follow whatever the store now holds.
            If FoiPadronizado = True Then
                Dim msg As String
                msg = "O ENDEREÇO FOI DEFINIDO COMO PADRÃO"
                MessageBox.Show(msg, "JALNEVAN/Confirmação", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Não foi possível definir o endereço como padrão!", programador.TituloDoMessageBoxPadrao, _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            CARREGAR_TABELA_DE_ENDERECOS()


        Else
            Dim msg As String
            msg = "Por favor, seleccione um registo!"
            MessageBox.Show(msg, programador.TituloDoMessageBoxPadrao, _
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub botaoCalcelar_Click(sender As Object, e As EventArgs) Handles botaoCalcelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saving needs all three footer flags: the required fields flagged as filled ("SIM"), and both
    ''' the duplicate-NIF and existing-name flags at "FALSE". Only then is ADICIONAR_NOVO_CLIENTE
    ''' called; otherwise the user gets one of the two messages below.
    ''' </summary>
    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click

        If UCase(rodapeTodosCamposoBorigatoriosEmDia.Text) = "SIM" Then
            ' VB's And evaluates both comparisons; the checks are case-insensitive because of
            ' UCase.
            If UCase(rodapeNifDuplicado.Text) = "FALSE" And UCase(rodapeNomeexiste.Text) = "FALSE" Then
                ADICIONAR_NOVO_CLIENTE()
            Else

                Dim Msg1 As String
                Dim Msg2 As String
                Dim Msg3 As String

                Msg1 = "O Nome ou o NIF que informou já existe em outro cliente!" & vbNewLine
                Msg2 = "Por favor altere a informação à vermelho e tente novamente"
                Msg3 = EU2.Adjectivo & Msg1 & Msg2
                MessageBox.Show(Msg3, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else

            Dim Msg1 As String
            Dim Msg2 As String
            Dim Msg3 As String

            Msg1 = "Não preencheu todos campos obrigatóriso!" & vbNewLine &
                    "Por favor preencha-os."

            Msg2 = vbNewLine & vbNewLine &
                    "Os campos obrigatórios são aqueles" & vbNewLine &
                    "assinalados com vermelho"
            Msg3 = EU2.Adjectivo & Msg1 & Msg2
            MessageBox.Show(Msg3, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Any non-empty code passes here, including "Novo". The chosen file is loaded into the picture
    ''' box and its path is kept in rodapeCaminhoDaFoto. VALIDAT_TUDO runs on every path out of this
    ''' handler.
    ''' </summary>
    Private Sub botaoBuscaFoto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoBuscaFoto.LinkClicked
        If Me.rodapeCodigoCliente.Text <> "" Then
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                Me.FotoCliente.Load(OpenFileDialog1.FileName)
                Me.rodapeCaminhoDaFoto.Text = OpenFileDialog1.FileName
                Valida_Foto()
            Else
                Dim MSG As String
                MSG = "Nenhum ficheiro válido foi seleccionado!" & vbNewLine & "Tente novamente"
                MessageBox.Show(MSG)
            End If

        Else : Dim msg1 As String
            msg1 = "Seleccione um funcionário!"
            MessageBox.Show(msg1)
        End If
        VALIDAT_TUDO()
    End Sub
    ''' <summary>
    ''' The lookup always uses the entity "Cliente", whatever rodapeEntidade holds. It runs on every
    ''' change of textoContribuinte, so a duplicate number shows the message on each edit, and it
    ''' also runs when the record loader fills the box.
    ''' </summary>
    Private Sub VALIDAR_NIF()

        Dim Cliente As New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
        Dim NIF As Boolean
        NIF = Cliente.NAO_EXISTE_ALGUEM_COM_ESTE_NIF_ALEM_DESTE_CARA1(rodapeCodigoCliente.Text, textoContribuinte.Text)
        ' A unique number sets rodapeNifDuplicado to "False"; a duplicate turns the text red and
        ' sets it to "True". botaoGravar_Click reads this flag.
        If NIF = True Then
            Me.textoContribuinte.ForeColor = Color.Black
            Me.rodapeNifDuplicado.Text = "False"
        Else
            MessageBox.Show("Este NIF já existe!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.textoContribuinte.ForeColor = Color.Red
            Me.rodapeNifDuplicado.Text = "True"
        End If
    End Sub
    
    Private Sub textoPais_OnValueChanged(sender As Object, e As EventArgs)
        VALIDAT_TUDO()
    End Sub

    Private Sub textoComentario_TextChanged(sender As Object, e As EventArgs) Handles textoComentario.TextChanged
        VALIDAT_TUDO()
    End Sub

    ''' <summary>
    ''' The uppercased flag text is compared with the Boolean True, which works because the flags
    ''' only ever hold "True" or "False". Setting Handled drops the typed character, so the name
    ''' cannot be typed over once the client has both a NIF and sales.
    ''' </summary>
    Private Sub textoDesignacao_KeyPress(sender As Object, e As KeyPressEventArgs)

        If UCase(rodapeTemVendas.Text) = True And UCase(rodapeTemNif.Text) = True Then
            e.Handled = True
            Dim Msg1 = "Este cliente Tem o NIF registado e já efectuou compras."
            Dim Msg2 = "Portanto, o seu nome não pode ser alterado. Segundo o "
            Dim Msg3 = "Decreto Presidencial nº 312/18 (Regime jurídico de submissã electrónica)."

            Dim Msg = Msg1 & vbNewLine & Msg2 & vbNewLine & Msg3
            MessageBox.Show(Msg, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Applies the same lock to the contributor number, using the same two flags as the name field.
    ''' </summary>
    Private Sub textoContribuinte_KeyPress(sender As Object, e As KeyPressEventArgs)
        If UCase(rodapeTemVendas.Text) = True And UCase(rodapeTemNif.Text) = True Then
            e.Handled = True
            Dim Msg1 = "Este cliente Tem o NIF registado e já efectuou compras."
            Dim Msg2 = "Portanto, o seu NIF não pode ser alterado.Segundo o"
            Dim Msg3 = "Decreto Presidencial nº 312/18 (Regime jurídico de submissã electrónica)."

            Dim Msg = Msg1 & vbNewLine & Msg2 & vbNewLine & Msg3
            MessageBox.Show(Msg, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' The shared Moduloteste values are reset to "Vazio" before the dialog opens. The check after
    ''' it can then tell a category chosen now from one left over by an earlier dialog. Only a
    ''' changed code updates the combo, the code box and the list.
    ''' </summary>
    Private Sub botaoAddModelo_Click(sender As Object, e As EventArgs) Handles botaoAddModelo.Click
        Moduloteste.String_do_momento = "Vazio"
        Moduloteste.Codigo_do_momento = "Vazio"
        Dim F As New F001CliForneCatMenu
        F.rodapeEntidade.Text = rodapeEntidade.Text
        F.ShowDialog()
        If UCase(Moduloteste.Codigo_do_momento) <> "VAZIO" Then
            Me.comboCategoria.Text = Moduloteste.String_do_momento
            Me.rodapeCodigoCategoriaCliente.Text = Moduloteste.Codigo_do_momento

            Listar_Categorias_de_Clientes()
            VALIDAT_TUDO()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the category code by its displayed name, so rodapeCodigoCategoriaCliente follows
    ''' every change of selection.
    ''' </summary>
    Private Sub comboCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCategoria.SelectedIndexChanged
        Dim categoria As New ClienteCategoria(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeEntidade.Text)
        Me.rodapeCodigoCategoriaCliente.Text = categoria.BUSCAR_CODIGO_DE_UMA_CATEGORIA_DE_CLIENTES(Me.comboCategoria.Text)
        VALIDAT_TUDO()
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        EDITAR_UM_ENDERECO()
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        ADICIONAR_NOVO_ENDERECO()
    End Sub

    Private Sub botaoCategoria_Click(sender As Object, e As EventArgs) Handles botaoCategoria.Click
        PADRONIZAR()
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        EXCLUIR_UM_ENDERECO()
    End Sub

    Private Sub opcaoRecarregar_Click(sender As Object, e As EventArgs) Handles opcaoRecarregar.Click
        CARREGAR_TABELA_DE_ENDERECOS()
    End Sub

    ''' <summary>
    ''' Shows the stored default-address XML for the current client code in a message box.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Dim ENDERECO As New EnderecosDeCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeEntidade.Text)
        Dim codigoCliente = rodapeCodigoCliente.Text
        Dim kkk As String = ENDERECO.BUSCAR_XML_PADRAO(codigoCliente)
        MessageBox.Show(kkk, "JALNEVAN/Confirmação", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
        
    End Sub

    Private Sub tabela2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela2.CellContentClick

    End Sub

    ''' <summary>
    ''' Unlike the other address actions, this accepts any selection and takes the client code from
    ''' column 2 of the first selected row. After the dialog closes it shows whatever the chooser
    ''' left in Moduloteste.String_do_momento.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim F As New FrmEscolherEndereco
        F.rodapeCodigoEntidade.Text = rodapeEntidade.Text

        If tabela2.SelectedRows.Count > 0 Then
            F.rodapeCodigoCliente.Text = tabela2.SelectedRows(0).Cells(2).Value
            F.ShowDialog()
            MessageBox.Show(Moduloteste.String_do_momento)
        Else
            MessageBox.Show("Por favor, seleccione um registo!", programador.TituloDoMessageBoxPadrao, _
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Runs the same edit as botaoEditar, on the row that is currently selected.
    ''' </summary>
    Private Sub tabela2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela2.CellDoubleClick
        EDITAR_UM_ENDERECO()
    End Sub

    Private Sub opcaoPadrao_Click(sender As Object, e As EventArgs) Handles opcaoPadrao.Click
        PADRONIZAR()
    End Sub

    Private Sub opcaoExcluir_Click(sender As Object, e As EventArgs) Handles opcaoExcluir.Click
        EXCLUIR_UM_ENDERECO()
    End Sub

    Private Sub opcaoEditar_Click(sender As Object, e As EventArgs) Handles opcaoEditar.Click
        EDITAR_UM_ENDERECO()
    End Sub

    Private Sub opcaoAdicionar_Click(sender As Object, e As EventArgs) Handles opcaoAdicionar.Click
        ADICIONAR_NOVO_ENDERECO()
    End Sub

    ''' <summary>
    ''' The name check runs before the general validation, so whatever it updates is in place when
    ''' VALIDAT_TUDO runs.
    ''' </summary>
    Private Sub textoDesignacao_TextChanged(sender As Object, e As EventArgs) Handles textoDesignacao.TextChanged
        CONTROLAR_O_CAMPO_NOME()
        VALIDAT_TUDO()
    End Sub

    ''' <summary>
    ''' VALIDAR_NIF updates rodapeNifDuplicado before VALIDAT_TUDO runs, so both see the new number.
    ''' </summary>
    Private Sub textoContribuinte_TextChanged(sender As Object, e As EventArgs) Handles textoContribuinte.TextChanged
        VALIDAR_NIF()
        VALIDAT_TUDO()
    End Sub


    ''' <summary>
    ''' The street, door and reference boxes only trigger the general validation and do no checks of
    ''' their own.
    ''' </summary>
    Private Sub textoNomeDaRua_TextChanged(sender As Object, e As EventArgs) Handles textoNomeDaRua.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoNumeroDaPorta_TextChanged(sender As Object, e As EventArgs) Handles textoNumeroDaPorta.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoPontoDeReferencia_TextChanged(sender As Object, e As EventArgs) Handles textoPontoDeReferencia.TextChanged
        VALIDAT_TUDO()
    End Sub
End Class
