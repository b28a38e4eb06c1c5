' Collects the data of a service order, usually for a vehicle. On load the form fills the client
' and service-category combo boxes from the database, and when a selection changes it shows the
' matching code in a footer label. Two buttons open modal dialogs for registering a new client or
' category; after each one closes, the list is reloaded and the selection is taken from
' Moduloteste.String_do_momento and Codigo_do_momento. A checkbox hides and clears the vehicle
' fields when the order is not for a vehicle.
Imports Lanrobex
Public Class frmDadosDoCarrdo
    ''' <summary>
    ''' Category gateway used to fill the service-type list.
    ''' </summary>
    Dim Cat_de_serviço As New Lanrobex.CategoriaServico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Separate instance used only for the code lookup when the service-type selection changes.
    ''' </summary>
    Dim Cat_de_serviço2 As New Lanrobex.CategoriaServico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub LISTAR_CLIENTES()

        ' Items are cleared so that reloading after a client is added does not duplicate entries
        ' in the drop-down.
        comboCliente.Items.Clear()
        Dim itens As New List(Of String)
        Dim Gestor_de_cliente As New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")

        itens = Gestor_de_cliente.LISTAR_NOMES_DE_CLINTES()

        For Each item In itens
            comboCliente.Items.Add(item)
            ' Names also go into the autocomplete source, so typing part of a name suggests
            ' matches.
            comboCliente.AutoCompleteCustomSource.Add(item)
        Next
    End Sub
    Private Sub LISTAR_CATEGORIA_DE_SERVOCOS()

        comboTipoServico.Items.Clear()
        Dim itens As New List(Of String)

        ' Only active categories are offered.
        itens = Cat_de_serviço.LISTAR_NOME_DE_CATEGORIA_Activas()

        For Each item In itens
            comboTipoServico.Items.Add(item)
            comboTipoServico.AutoCompleteCustomSource.Add(item)
        Next
    End Sub
    ''' <summary>
    ''' Returns five lines in a fixed order: marca, matrícula, modelo, cor, motor. A blank field
    ''' yields "Vazio" without its label, so with only Cor blank the fourth item is "Vazio" and the
    ''' other positions keep their meaning.
    ''' </summary>
    Private Function CRIAR_A_LISTA() As List(Of String)
        Dim Marca As String = "Marca:" & textoMarca.Text
        Dim Matricula As String = "Nº de Matrícula:" & textoMatricula.Text
        Dim Modelo As String = "Modelo:" & textoModelo.Text
        Dim Cor As String = "Cor:" & textoCor.Text
        Dim Motor As String = "Nº do motor:" & textoMotor.Text

        ' The test is against the raw text, so a field holding only spaces counts as filled.
        If textoMarca.Text = "" Then Marca = "Vazio"
        If textoMatricula.Text = "" Then Matricula = "Vazio"
        If textoModelo.Text = "" Then Modelo = "Vazio"
        If textoCor.Text = "" Then Cor = "Vazio"
        If textoMotor.Text = "" Then Motor = "Vazio"
        Dim lista As New List(Of String)

        lista.Add(Marca)
        lista.Add(Matricula)
        lista.Add(Modelo)
        lista.Add(Cor)
        lista.Add(Motor)
        Return lista
    End Function
    Private Sub BUSCAR_E_ORGANIZAR_DADOS_DA_VIATURA()
    End Sub
    Private Sub BUSCAR_E_CARREGAR()

    End Sub
    Private Function ACTUALIZAR_DADOSDO_CARRO(ByVal Codigo_Venda50 As String) As Boolean

    End Function
    Private Sub cadastrar_novo()
    End Sub

    Private Sub frmDadosDoCarrdo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer holding the internal codes is shown only in test mode.
        Dim mostrar_o_rodapé As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape.Visible = mostrar_o_rodapé

        ' Both lists are loaded before BUSCAR_E_CARREGAR runs, so any selection it makes can find
        ' its entry.
        LISTAR_CLIENTES()
        LISTAR_CATEGORIA_DE_SERVOCOS()
        BUSCAR_E_CARREGAR()

    End Sub
    Private Sub comboCliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCliente.SelectedIndexChanged
        Dim gerir As New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
        ' The client code is looked up by the displayed name, so it depends on names being unique.
        rodapeCodigoCliente.Text = gerir.BUSCAR_CODIGO_DE_UM_CLIENTE_POR_NOME(comboCliente.Text)

        ' Upper-casing makes the generic-client test ignore case. "Padrão" or "Consumidor Final"
        ' clears the apelido box and makes it editable, while any other client fills it with the
        ' upper-cased name and locks it.
        Dim Nome_de_cliente As String = UCase(comboCliente.Text)
        If Nome_de_cliente = "PADRÃO" Or Nome_de_cliente = "CONSUMIDOR FINAL" Then
            textoApelido.Text = ""
            textoApelido.Enabled = True
        Else
            textoApelido.Text = Nome_de_cliente
            textoApelido.Enabled = False
        End If
    End Sub
    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        Dim Codigo_Introduzido As String = rodapeIdVenda.Text

        ' A footer id of "Novo" means a new record; any other text is treated as an existing sale
        ' code to update.
        If Codigo_Introduzido <> "Novo" Then
            ACTUALIZAR_DADOSDO_CARRO(Codigo_Introduzido)
        Else
            cadastrar_novo()
        End If
    End Sub
    Private Sub comboTipoServico_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTipoServico.SelectedIndexChanged
        rodapeCategoriaServico.Text = Cat_de_serviço2.BUSCAR_CODIGO_DE_CATEGORIA1(comboTipoServico.Text)
    End Sub
    Private Sub botaoAddCliente_Click(sender As Object, e As EventArgs) Handles botaoAddCliente.Click


        Dim Cadastrar_Cliente As New F001CliForne

        Cadastrar_Cliente.rodapeCodigoCliente.Text = "Novo"

        Cadastrar_Cliente.rodapeEntidade.Text = "Cliente"

        ' ShowDialog blocks until the dialog closes, and a modal form is not disposed on close, so
        ' it is disposed explicitly.
        Cadastrar_Cliente.ShowDialog()
        Cadastrar_Cliente.Dispose()

        LISTAR_CLIENTES()

        ' Selects the entry named in Moduloteste after the reload, so a client just registered
        ' appears selected with its code.
        comboCliente.Text = Moduloteste.String_do_momento
        rodapeCodigoCliente.Text = Moduloteste.Codigo_do_momento

    End Sub
    Private Sub botaoAddCatServ_Click(sender As Object, e As EventArgs) Handles botaoAddCatServ.Click


        Dim Cadastrar_categoria_de_servico As New frmGeralCategoriaServico13

        Cadastrar_categoria_de_servico.rodapeCodigoCategoria.Text = "Novo"
        Cadastrar_categoria_de_servico.ShowDialog()
        Cadastrar_categoria_de_servico.Dispose()


        LISTAR_CATEGORIA_DE_SERVOCOS()

        ' Same pattern as for clients: the reloaded list is positioned on the values left in
        ' Moduloteste.
        comboTipoServico.Text = Moduloteste.String_do_momento
        rodapeCategoriaServico.Text = Moduloteste.Codigo_do_momento

    End Sub
    Private Sub MOSTRAR_OU_ESCONDER_CAMPOS()


        ' A checked box means the order is not for a vehicle, so the vehicle fields are hidden.
        Dim Mostrar_Campos_de_viatura As Boolean = Not selectorNaoEhViatura.Checked
        textoMarca.Visible = Mostrar_Campos_de_viatura
        textoModelo.Visible = Mostrar_Campos_de_viatura
        textoCor.Visible = Mostrar_Campos_de_viatura
        textoMatricula.Visible = Mostrar_Campos_de_viatura
        textoAvaria.Visible = Mostrar_Campos_de_viatura
        textoMotor.Visible = Mostrar_Campos_de_viatura

        ' The texts are cleared on every toggle, in either direction, so hidden fields keep no
        ' stale data and reappear empty.
        textoMarca.Text = ""
        textoModelo.Text = ""
        textoMotor.Text = ""
        textoCor.Text = ""
        textoMatricula.Text = ""
        textoAvaria.Text = ""


        legendaMarca.Visible = Mostrar_Campos_de_viatura
        legendaModelo.Visible = Mostrar_Campos_de_viatura
        legendaMotor.Visible = Mostrar_Campos_de_viatura
        legendaCor.Visible = Mostrar_Campos_de_viatura
        legendaMatricula.Visible = Mostrar_Campos_de_viatura

        ' The observation group is shown or hidden together with the vehicle fields.
        grupoObservacao.Visible = Mostrar_Campos_de_viatura
    End Sub
    Private Sub selectorNaoEhViatura_CheckedChanged(sender As Object, e As EventArgs) Handles selectorNaoEhViatura.CheckedChanged
        MOSTRAR_OU_ESCONDER_CAMPOS()
    End Sub

    Private Sub btaoCancelar_Click(sender As Object, e As EventArgs) Handles btaoCancelar.Click
        ' Closes the form without saving anything.
        Close()
    End Sub
End Class
