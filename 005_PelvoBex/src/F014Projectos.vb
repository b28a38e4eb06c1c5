' Windows form for creating or editing one project record. It fills the lookup combo boxes from
' the database: states, provinces, municipalities, categories, employees and clients. When the
' footer project code is not "NOVO", it then loads the existing project into the fields. The
' combos show names, while hidden footer labels (rodape...) hold the matching codes; each
' SelectedIndexChanged handler turns the chosen name into its code, and saving reads the codes
' from those labels. The picture-box buttons open a dialog to add a lookup entry, reload the list,
' then select the entry held in the shared String_do_momento and Codigo_do_momento values.
Imports Lanrobex
Imports Torvalor.UniversalForms

Public Class F014Projectos
    ''' <summary>
    ''' Fills comboEstado from the generic name list of table "tb14Estados". PictureBox5_Click opens
    ''' its editor on the same table name, so the two strings must stay in step.
    ''' </summary>
    Private Sub CARREGAR_ESTADOS()
        Me.comboEstado.Items.Clear()
        Dim lista As New List(Of String)
        lista = TabelaUniversalmente.LISTAR_TODOS_NOMES(dalbenia.String_de_Conexao, "tb14Estados")
        Dim a = ""
        For Each nome In lista
            comboEstado.Items.Add(nome)
        Next

    End Sub

    Private Sub CARREGAR_PROVINCIAS()
        Dim prov As New Torvalor.UniversalForms.Provincia(dalbenia.String_de_Conexao)
        Me.comboProvincia.Items.Clear()
        Dim lista As New List(Of String)
        lista = prov.LISTAR_TODOS_NOMES
        Dim a = ""
        For Each nome In lista
            comboProvincia.Items.Add(nome)
        Next
    End Sub

    ''' <summary>
    ''' Municipalities are filtered by the province code in rodapeCodigoProvincia, so that label
    ''' must be set first; comboProvincia_SelectedIndexChanged reloads this list for that reason.
    ''' During Load it runs before the provinces are loaded, using whatever code the label already
    ''' holds.
    ''' </summary>
    Private Sub CARREGAR_MUNICIPIOS()
        Dim Codigo = Me.rodapeCodigoProvincia.Text
        Dim prov As New Municipio(dalbenia.String_de_Conexao)
        Me.comboMunicipio.Items.Clear()
        Dim lista As New List(Of String)
        lista = prov.LISTAR_NOMES_DE_MUNICIPIOS_DESTA_PROVINCIA_POR_CODIGO_PROVINCIA(Codigo)
        Dim a = ""
        For Each nome In lista
            comboMunicipio.Items.Add(nome)
        Next
    End Sub

    ''' <summary>
    ''' Only the names returned by LISTAR_NOME_DE_CATEGORIA_Activas are offered as choices.
    ''' </summary>
    Private Sub CARREGAR_CATGORIAS()
        Dim prov As New CategoriaProjecto(dalbenia.String_de_Conexao)
        Me.comboCategoria.Items.Clear()
        Dim lista As New List(Of String)
        lista = prov.LISTAR_NOME_DE_CATEGORIA_Activas
        Dim a = ""
        For Each nome In lista
            comboCategoria.Items.Add(nome)
        Next
    End Sub

    Private Sub CARREGAR_fuNCIONARIOS()
        Dim prov As New Funcionario(dalbenia.String_de_Conexao)
        Me.comboFuncionario.Items.Clear()
        Dim lista As New List(Of String)
        lista = prov.LISTA_DE_NOMES_DE_TODOS_FUNCIONARIOS(False)
        Dim a = ""
        For Each nome In lista
            comboFuncionario.Items.Add(nome)
        Next
    End Sub
    ''' <summary>
    ''' The Cliente object is built with the entity "Cliente", the same value PictureBox4_Click
    ''' gives to the client form.
    ''' </summary>
    Private Sub CARREGAR_CLIENTES()
        Dim prov As New Cliente(dalbenia.String_de_Conexao, "Cliente")
        Me.comboCliente.Items.Clear()
        Dim lista As New List(Of String)
        lista = prov.LISTAR_NOMES_DE_CLINTES
        Dim a = ""
        For Each nome In lista
            comboCliente.Items.Add(nome)
        Next
    End Sub


    ''' <summary>
    ''' Does nothing when the code is "NOVO" in any letter case, so a new project starts with empty
    ''' fields and an editable price. Otherwise it fetches the project by code, copies its values
    ''' into the controls, and disables the price box, so a save keeps the price shown.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER_UM_servico()
        Dim serv As New Projecto(dalbenia.String_de_Conexao)
        If UCase(rodapeCodigoProjecto.Text) <> "NOVO" Then
            Dim Categoria As Projecto
            Categoria = New Projecto(dalbenia.String_de_Conexao)
            Categoria = serv.BUSCAR_UM_SERVICO_POR_CODIGO(rodapeCodigoProjecto.Text)
            Me.textoDesignacao.Text = Categoria.Designacao
            Me.textoPreco.Text = Categoria.Preco
            Me.textoEndereco.Text = Categoria.EnderecoDetalhado
            Me.textoDataEntrada.Text = Categoria.DataEntrada
            Me.textoDataPrevista.Text = Categoria.DataPrevista
            Me.comboCategoria.Text = Categoria.Nome_Categoria
            Me.comboCliente.Text = Categoria.NomeCliente
            Me.comboFuncionario.Text = Categoria.NomeFuncionario
            Me.comboProvincia.Text = Categoria.NomeProvincia
            Me.comboMunicipio.Text = Categoria.NomeMunicipio
            Me.comboEstado.Text = Categoria.Estado
            Me.textoPreco.Enabled = False
        End If
    End Sub


    Private Sub GRAVAR_SERVICO()

        Dim say = Me.rodapeCodigoCategoria.Text
        Dim monney = Me.rodapeCodigoProjecto.Text
        Dim preco As Double = 0
        ' The price is parsed only if IsNumeric accepts the raw text. Dots are removed before
        ' CDbl, so "1.500" becomes 1500, and text that is not numeric leaves the price at 0.
        If IsNumeric(Me.textoPreco.Text) Then preco = CDbl(Me.textoPreco.Text.Replace(".", ""))
        Dim designacao = Me.textoDesignacao.Text
        Dim endereco = Me.textoEndereco.Text
        Dim servico = Me.rodapeCodigoModulo.Text
        Dim cliente = Me.rodapeCodigoCliente.Text
        Dim funcionario = Me.rodapeCodigoFuncionario.Text
        Dim municipio = Me.rodapeCodigoMunicipio.Text
        Dim provincia = Me.rodapeCodigoProvincia.Text
        Dim estate = Me.comboEstado.Text

        ' Dates are read back through Value here, while BUSCAR_E_ESCREVER_UM_servico writes them
        ' through Text.
        Dim entrada = Me.textoDataEntrada.Value
        Dim previsto = Me.textoDataPrevista.Value

        Dim c As New Projecto(dalbenia.String_de_Conexao)
        ' These values come from shared objects and, with the fixed values below, pass unchanged
        ' to ADICIONAR_SERVICO1.
        Dim Xela = SucessoKkkkkk.PalavraPasse
        Dim HackerMileusd = SucessoKkkkkk.PalavraPasse
        Dim TheGameCalledLife = SucessoKkkkkk.PalavraPasse
        Dim Xml = CStr(NÓS_SOMOS.EnderecoXML)
        Dim minhaCaixaKKKK = NÓS_A_MINHA_CAIXA.Codigo_Caixa
        Dim TipoDocumento = Me.comboTipoDocumento.Text
        Dim factura_proformaPrefixo = NÓS_GOSTAMOS.DE_FACTURAS_de_PS.Prefixo_Factura_proforma
        Dim Cae = NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE

        Dim codigoTipoCategoriaServicoActivo = "CC"
        Dim catego = Me.rodapeCodigoCategoriaServico.Text
        Dim bb = "0"
        Dim meumarcianos = "0"

        ' The same case-insensitive "NOVO" test used when loading chooses between insert and
        ' update.
        Dim quemsomos = monney
        If UCase(quemsomos) = "NOVO" Then

            ' The insert returns the new project code as a string; an empty string counts as
            ' failure, and the window then stays open.
            Dim meucodigo = c.ADICIONAR_SERVICO1(minhaCaixaKKKK, designacao, say, funcionario, cliente, entrada, previsto, provincia, municipio, endereco, CStr(preco), estate, catego, Cae, codigoTipoCategoriaServicoActivo, TipoDocumento, Xml, factura_proformaPrefixo, Xela, _
                                              HackerMileusd, TheGameCalledLife, servico, meumarcianos, bb, quemsomos)
            If meucodigo.Length > 0 Then
                Dim afirmativa = "SERVÍÇO REGISTADO COM SUCESSO!"
                MessageBox.Show(afirmativa, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The new code and designation are published through the shared values, so the
                ' form that opened this one can pick them up after ShowDialog returns. This form
                ' does the same with its own child dialogs.
                Codigo_do_momento = meucodigo
                String_do_momento = designacao
                Me.Close()
            Else

                Dim negativa = "A acção falhou!" & vbNewLine & "Verifique os dados e tente novamnte"
                MessageBox.Show(negativa, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Else
            ' The update sends fewer fields than the insert. The service-category code, document
            ' type, module code and shared values are used only when inserting. It returns a
            ' Boolean.
            Dim Actualizar = c.Actualiar(monney, designacao, say, funcionario, cliente, entrada, previsto, provincia, municipio, endereco, CStr(preco), estate)
            If Actualizar = True Then
                Dim afirmativa = "DADOS ACTUALIZADOS COM SUCESSO!"
                MessageBox.Show(afirmativa, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else

                Dim negativa = "A acção falhou!" & vbNewLine & "Verifique os dados e tente novamnte"
                MessageBox.Show(negativa, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The update path closes the window only when the update succeeded.
            Me.Close()
        End If


    End Sub

    ''' <summary>
    ''' The designation must have at least two characters, and the category text must not be empty.
    ''' Each failure shows its own message, and botaoAdicionar_Click then shows a generic one as
    ''' well.
    ''' </summary>
    Private Function VALIDAR_TODOS_CAMPOS() As Boolean

        Dim resultado = False

        If Me.textoDesignacao.Text <> "" And Me.textoDesignacao.Text.Length > 1 Then
            If Me.comboCategoria.Text <> "" Then
                resultado = True
            Else
                MessageBox.Show("Por favor escolha uma categoria!")
            End If
        Else
            MessageBox.Show("Por favor informe o nome do projecto!")
        End If

        Return resultado

    End Function

    ''' <summary>
    ''' The module code is copied to the footer first because the insert passes it on. The lists
    ''' load before the project is read, so the combos already hold items when their texts are set.
    ''' </summary>
    Private Sub F014Projectos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.rodapeCodigoModulo.Text = CodigoModulo

        CARREGAR_ESTADOS()
        CARREGAR_fuNCIONARIOS()
        CARREGAR_CLIENTES()
        CARREGAR_CATGORIAS()
        CARREGAR_MUNICIPIOS()
        CARREGAR_PROVINCIAS()
        BUSCAR_E_ESCREVER_UM_servico()

    End Sub

    Private Sub botaoAdicionar_Click(sender As System.Object, e As System.EventArgs) Handles botaoAdicionar.Click

        Dim resultado = VALIDAR_TODOS_CAMPOS()
        If resultado = True Then
            GRAVAR_SERVICO()
        Else
            MessageBox.Show("Faltam campos por preencher!")
        End If



    End Sub

    ''' <summary>
    ''' Lets digits, '.', ',' and Backspace through; setting Handled to True discards any other key.
    ''' The letra flag repeats the Backspace and dot tests.
    ''' </summary>
    Private Sub textoPrecoArbitrarioVenda_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Dim a As Char = e.KeyChar
        Dim letra As Boolean = e.KeyChar = ChrW(Keys.Back) Or e.KeyChar = "."c

        If Char.IsNumber(e.KeyChar) Or a = "." Or a = "," Or letra = True Then
            e.Handled = False
        Else
            e.Handled = True
        End If


    End Sub


    ''' <summary>
    ''' Closes the form without saving.
    ''' </summary>
    Private Sub botaoEditar_Click(sender As System.Object, e As System.EventArgs) Handles botaoEditar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' After the categories dialog closes, reloads the list and selects the shared name. It sets
    ''' the footer code directly from the shared code instead of looking it up by name.
    ''' </summary>
    Private Sub botaoAddServico_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddServico.Click
        Dim categoria As New F0014Categorias
        categoria.ShowDialog()
        CARREGAR_CATGORIAS()
        comboCategoria.Text = String_do_momento
        rodapeCodigoCategoria.Text = Codigo_do_momento
    End Sub

    ''' <summary>
    ''' Turns the chosen category name into the code that GRAVAR_SERVICO reads from
    ''' rodapeCodigoCategoria.
    ''' </summary>
    Private Sub comboCategoria_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboCategoria.SelectedIndexChanged
        Dim cat As New CategoriaProjecto(dalbenia.String_de_Conexao)
        Me.rodapeCodigoCategoria.Text = cat.BUSCAR_CODIGO_DE_CATEGORIA(Me.comboCategoria.Text)

    End Sub

    ''' <summary>
    ''' The provinces dialog gets the connection string through its footer label. The shared name
    ''' and code are then applied, as in the other add buttons.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox3.Click
        Dim PRov As New FrmProvincias
        PRov.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        PRov.ShowDialog()
        CARREGAR_PROVINCIAS()
        Me.comboProvincia.Text = String_do_momento
        Me.rodapeCodigoProvincia.Text = Codigo_do_momento
    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        Dim PROV As New FrmMunicipios
        PROV.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        PROV.ShowDialog()
        CARREGAR_MUNICIPIOS()
        Me.comboMunicipio.Text = String_do_momento
        Me.rodapeCodigoMunicipio.Text = Codigo_do_momento
    End Sub

    ''' <summary>
    ''' Opens the client form in "Novo" mode for the "Cliente" entity, then reloads clients and
    ''' selects the shared name and code.
    ''' </summary>
    Private Sub PictureBox4_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox4.Click


        Dim Rodape = New F001CliForne
        Rodape.rodapeCodigoCliente.Text = "Novo"
        Rodape.rodapeEntidade.Text = "Cliente"
        Rodape.ShowDialog()

        CARREGAR_CLIENTES()
        Me.comboCliente.Text = String_do_momento
        Me.rodapeCodigoCliente.Text = Codigo_do_momento

    End Sub


    ''' <summary>
    ''' After the employee dialog, reloads the province list as well as the employees.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click

        Dim frm As New Frm02Funcionario
        frm.rodapeCodigoFuncionario.Text = "Novo"
        frm.ShowDialog()
        CARREGAR_fuNCIONARIOS()
        CARREGAR_PROVINCIAS()
        Me.comboFuncionario.Text = String_do_momento
        Me.rodapeCodigoFuncionario.Text = Codigo_do_momento

    End Sub


    Private Sub comboFuncionario_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboFuncionario.SelectedIndexChanged
        Dim cat As New Funcionario(dalbenia.String_de_Conexao)
        Me.rodapeCodigoFuncionario.Text = cat.BUSCAR_CODIGO_DE_UM_FUNCIONARIO(Me.comboFuncionario.Text)
    End Sub

    Private Sub comboCliente_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboCliente.SelectedIndexChanged
        Dim cat As New Cliente(dalbenia.String_de_Conexao, "Cliente")
        Me.rodapeCodigoCliente.Text = cat.BUSCAR_CODIGO_DE_UM_CLIENTE_POR_NOME(Me.comboCliente.Text)

    End Sub

    Private Sub comboMunicipio_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboMunicipio.SelectedIndexChanged

        Dim cat As New Municipio(dalbenia.String_de_Conexao)
        Me.rodapeCodigoMunicipio.Text = cat.BUSCAR_CODIGO_POR_DESIGNACAO(Me.comboMunicipio.Text)

    End Sub

    ''' <summary>
    ''' A province change updates its code and then reloads the municipalities for it.
    ''' rodapeCodigoMunicipio keeps its previous value until a municipality is chosen.
    ''' </summary>
    Private Sub comboProvincia_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboProvincia.SelectedIndexChanged
        Dim cat As New Provincia(dalbenia.String_de_Conexao)
        Me.rodapeCodigoProvincia.Text = cat.BUSCAR_CODIGO_POR_DESIGNACAO(Me.comboProvincia.Text)
        CARREGAR_MUNICIPIOS()
    End Sub



    ''' <summary>
    ''' Opens the generic table editor on "tb14Estados", then reloads the states. No selection is
    ''' restored afterwards.
    ''' </summary>
    Private Sub PictureBox5_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox5.Click

        Dim ESTADOS = New FrmUniversalmente
        ESTADOS.rodapeNomeTabela.Text = "tb14Estados"
        ESTADOS.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        ESTADOS.ShowDialog()
        CARREGAR_ESTADOS()

    End Sub


End Class
