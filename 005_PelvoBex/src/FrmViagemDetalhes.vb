Imports Lanrobex

''' <summary>
''' A new trip: its route (a service, tb011Servicos, whose price is the ticket's and whose comment
''' holds the stops), the bases it leaves from and reaches, its bus and driver, and when it leaves
''' and arrives. Gravar writes it, once all are chosen, with the bus's seats (Viagem.ADICIONAR1);
''' "Nova rota" opens the service form for a route between the chosen bases. The fields are laid
''' out here in the designer's panel.
''' </summary>
Public Class FrmViagemDetalhes

    Private Rotas As New Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Bases As New Agencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Autocarros As New Autocaro(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Motoristas As New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Viagens As New Viagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Friend comboRota As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 300}
    Friend comboBasePartida As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 300}
    Friend comboBaseChegada As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 300}
    Friend comboAutocarro As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 300}
    Friend comboMotorista As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 300}
    Friend textoPartida As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "dd-MM-yyyy HH:mm", .Width = 300}
    Friend textoChegada As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "dd-MM-yyyy HH:mm", .Width = 300}
    Friend WithEvents botaoNovaRota As New LinkLabel With {.Text = "Nova rota", .AutoSize = True}
    Friend WithEvents botaoGravar As New Button With {.Text = "Gravar", .Width = 120, .Height = 36}

    Private Sub FrmViagemDetalhes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "JALNEVAN/Nova viagem"
        Dim Grelha As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .Padding = New Padding(24)}
        Dim Legendas As String() = {"Rota:", "Base de partida:", "Base de chegada:", "Autocarro:", "Motorista:", "Partida:", "Chegada:", ""}
        Dim Campos As Control() = {comboRota, comboBasePartida, comboBaseChegada, comboAutocarro, comboMotorista, textoPartida, textoChegada, botaoNovaRota}
        For i As Integer = 0 To Campos.Length - 1
            Grelha.Controls.Add(New Label With {.Text = Legendas(i), .AutoSize = True, .Anchor = AnchorStyles.Left})
            Grelha.Controls.Add(Campos(i))
        Next
        Grelha.Controls.Add(New Label)
        Grelha.Controls.Add(botaoGravar)
        Panel1.Controls.Add(Grelha)
        Grelha.BringToFront()
        textoChegada.Value = textoPartida.Value.AddHours(8)
        LISTAR_ROTAS()
        PREENCHER(comboBasePartida, Bases.LISTAR_NOMES_DE_BASES())
        PREENCHER(comboBaseChegada, Bases.LISTAR_NOMES_DE_BASES())
        PREENCHER(comboAutocarro, Autocarros.LISTAR_TODOS_NOMES_DO_autocarro())
        PREENCHER(comboMotorista, Motoristas.LISTA_DE_NOMES_DE_TODOS_FUNCIONARIOS(False))
    End Sub

    Private Sub PREENCHER(Combo As ComboBox, Nomes As List(Of String))
        Combo.Items.Clear()
        Combo.Items.AddRange(Nomes.ToArray())
    End Sub

    Private Sub LISTAR_ROTAS()
        PREENCHER(comboRota, Rotas.LISTAR_TODOS_NOMES_DO_SERVICOS())
    End Sub

    ''' <summary>
    ''' The route is a service between the chosen bases; the service form leaves its name in
    ''' String_do_momento, which becomes the trip's route.
    ''' </summary>
    Private Sub NOVA_ROTA()
        String_do_momento = ""
        Dim Rota As New F02Servicos13
        Rota.rodapeCodigoServico.Text = "Novo"
        Rota.rodapeCodigoBasePartida.Text = Bases.BUSCAR_CODIGO_DE_UMA_AGENCIA_POR_NOME1(comboBasePartida.Text)
        Rota.rodapeCodigoBaseChegada.Text = Bases.BUSCAR_CODIGO_DE_UMA_AGENCIA_POR_NOME1(comboBaseChegada.Text)
        Rota.ShowDialog()
        LISTAR_ROTAS()
        comboRota.SelectedItem = String_do_momento
    End Sub

    ''' <summary>
    ''' Writes the trip (its seats are the bus's) at the route's price and closes; without a route,
    ''' both bases and a bus it says what is missing.
    ''' </summary>
    Private Sub GRAVAR_VIAGEM()
        If comboRota.Text = "" Or comboBasePartida.Text = "" Or comboBaseChegada.Text = "" Or comboAutocarro.Text = "" Or comboMotorista.Text = "" Then
            MessageBox.Show("Por favor, escolha a rota, as bases, o autocarro e o motorista!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim Rota As Servico = Rotas.BUSCAR_UM_SERVICO_POR_CODIGO(Rotas.BUSCAR_CODIGO_DE_UM_SERVICO_POR_NOME(comboRota.Text))
        ' The trips' list names the driver and his assistant, so the driver is his own assistant here.
        Dim Motorista As String = Motoristas.BUSCAR_CODIGO_DE_UM_FUNCIONARIO(comboMotorista.Text)
        Viagens.ADICIONAR1(Rota.Codigo_Servico, Bases.BUSCAR_CODIGO_DE_UMA_AGENCIA_POR_NOME1(comboBasePartida.Text),
                           Bases.BUSCAR_CODIGO_DE_UMA_AGENCIA_POR_NOME1(comboBaseChegada.Text), Motorista, Motorista,
                           Autocarros.BUSCAR_CODIGO_DE_UM_autocarro_POR_NOME(comboAutocarro.Text), comboBasePartida.Text & " - " & comboBaseChegada.Text,
                           textoPartida.Value, textoChegada.Value, Rota.Preco_Com_Desconto_Com_IVA, "Sem comentário",
                           textoPartida.Value.ToString("HH:mm"), textoChegada.Value.ToString("HH:mm"))
        Me.Close()
    End Sub

    Private Sub botaoNovaRota_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoNovaRota.LinkClicked
        NOVA_ROTA()
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        GRAVAR_VIAGEM()
    End Sub
End Class
