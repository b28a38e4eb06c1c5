Imports Torvalor
Imports Lanrobex
Imports Torvalor.UniversalForms

Public Class Fz02Turnos
    Private vv As Funcionario = New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private dd As Utilizador = New Utilizador()

    Public Sub LISTAGEM_DE_UTILIZADORES()

        Dim NomedaTabela As String = "Geral"
        Dim CampoFiltro As String = "VD" 'VALOR a selecionar "VD = Vendedor"

        Dim LISTA_NOMES As List(Of String) = New List(Of String)

        LISTA_NOMES = Utilizador.LISTAR_TODOS_NOMES(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Me.comboNomes.Items.Clear()
        Me.comboNomes.Items.Add("Todos")
        For Each item As String In LISTA_NOMES
            Me.comboNomes.Items.Add(item)
        Next
        ' Clear leaves no selection, so setting index 0 raises SelectedIndexChanged, which reloads
        ' the grid.
        Me.comboNomes.SelectedIndex = 0
    End Sub

    Private Sub CARREGAR_TABELA()
        Dim DataSelecionadaNaInterface As Date = Me.textoData.Value

        Dim popula As CaixaIndividual
        Dim Nome_selecionado = comboNomes.Text
        Dim Lista As List(Of CaixaIndividual)

        Dim username_selecionado As String = "Todos"

        If UCase(Nome_selecionado) <> "TODOS" Then
            username_selecionado = Utilizador.BUSCAR_USERNAME_NOME_POR_COMPLETO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Nome_selecionado)
        End If


        Me.Tabela_Funcionario.Rows.Clear()

        Lista = New List(Of CaixaIndividual)
        popula = New CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Lista = popula.LISTAR_TODAS_CAIXAS_INDIVIDUAIS_DESTA_DATA_E_UTILIZADOR(username_selecionado, DataSelecionadaNaInterface)
        Dim linha = 0

        For Each iten As CaixaIndividual In Lista
            ' linha is incremented before use, so rows are numbered from 1, and each number is
            ' converted to a string of length 2 by Converter.
            linha += 1
            Dim linhaLetra = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(linha, 2)

            Dim Codigo_de_Caixa_Individual As String = iten.CodigoCaixaIndividual
            Dim Nome_del_usuário As String = iten.NomeDeUsuario
            Dim Data_Hora_Registo As String = iten.DataHoraRegisto
            Dim Data_Hora_Fechamento As String = iten.DataHoraFechamento
            Dim Documento_numero As String = 777
            Dim Documento_Origem As String = "Acção"
            Dim Valor_facturado As String = "0,00 AOA"
            Dim Img_Linha = 1

            ' Column positions matter: VISUALIZAR reads the user name from cell 2 and acts on
            ' column 6, and PINTAR_TABELA colors column 5. Every row gets the first image of
            ' ImageList1.
            Me.Tabela_Funcionario.Rows.Add(linhaLetra, Codigo_de_Caixa_Individual, Nome_del_usuário, Data_Hora_Registo, Data_Hora_Fechamento, Documento_numero, Valor_facturado, Me.ImageList1.Images(0))

        Next
        PINTAR_TABELA()

        ' After a reload no cell is selected, so VISUALIZAR's single-cell check is not met until
        ' the user clicks.
        Me.Tabela_Funcionario.ClearSelection()

    End Sub

    Private Sub PINTAR_TABELA()

        Dim Corlinha As New DataGridViewCellStyle

        Dim contagem As Integer = Me.Tabela_Funcionario.Rows.Count
        Dim Coluna As Integer = 5

        For linha As Integer = 0 To contagem - 1
            Dim estado As String = Me.Tabela_Funcionario.Rows(linha).Cells(Coluna).Value
            ' Only these exact, case-sensitive texts change the fore color, and both "Indefinido"
            ' and "Indefinida" give black. Any other value, including Nothing, keeps its existing
            ' style.
            If estado = "Presente" Then
                Me.Tabela_Funcionario.Rows(linha).Cells(Coluna).Style.ForeColor = Color.Blue
            ElseIf estado = "Faltoso" Then
                Me.Tabela_Funcionario.Rows(linha).Cells(Coluna).Style.ForeColor = Color.Red
            ElseIf estado = "De férias" Then
                Me.Tabela_Funcionario.Rows(linha).Cells(Coluna).Style.ForeColor = Color.Green
            ElseIf estado = "Indefinido" Or estado = "Indefinida" Then
                Me.Tabela_Funcionario.Rows(linha).Cells(Coluna).Style.ForeColor = Color.Black
            End If
        Next
    End Sub

    Private Sub VISUALIZAR()
        'Desta maneira, visualiza e permite ver o LIVRO DO FUNCIONÁRIO SELECCIONADO
        Dim coluna_nomeUsuario As Integer
        Dim coluna_visulizar As Integer = 6
        coluna_nomeUsuario = 5
        Dim indexLinha As Integer

        ' Exactly one selected cell is required. A single cell outside column 6 does nothing,
        ' while zero or several selected cells show the error.
        If Me.Tabela_Funcionario.SelectedCells.Count = 1 Then
            indexLinha = Me.Tabela_Funcionario.SelectedCells.Item(0).RowIndex
            If Me.Tabela_Funcionario.SelectedCells.Item(0).ColumnIndex = coluna_visulizar Then

                Dim utilizador_seleccionado As String = Me.Tabela_Funcionario.Rows(indexLinha).Cells(2).Value
                Dim DATA_POLLING As String = (Me.textoData.Value).Date
                Dim USERNAME_DO_VENDEDOR As String = "xxxxxx"

                '1. CRIAR UM FORMULÁRIO, QUE LISTARÁ AS ASSINATURAS DIGITAIS PARA ELE ASSINAR
                '2. APÓS A LISTAGEM, O USUÁRIO SELECIONA A 'SUA ASSINATURA DIGITAL', QUE ENTÃO, DEFINIRÁ A LINHA ONDE ESTA TL É INCLUIDA!

                Dim frmAssinaturaDigital As FrmAssinaturaDigitalLiteral = New FrmAssinaturaDigitalLiteral()

                ' ShowDialog blocks this form until the signature form is closed.
                frmAssinaturaDigital.ShowDialog() 'Apresentar-se em modo de escolha

            End If

        Else
            MessageBox.Show("Por favor seleccione um turno!", "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub textoData_ValueChanged(sender As Object, e As EventArgs) Handles textoData.ValueChanged
        Try

            CARREGAR_TABELA()
        Catch ex As Exception
            ' During Load the date is set before the combo is filled, so errors from that first
            ' reload are ignored silently. Later errors are shown.
            If Me.comboNomes.Items.Count > 0 Then
                MessageBox.Show(ex.Message, "JALNEVAN/Erro", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub


    Private Sub REcarregarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles REcarregarToolStripMenuItem.Click

    End Sub

    Private Sub Fz02Turnos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Assigning the date raises ValueChanged, which tries a reload before the combo has any
        ' names.
        Me.textoData.Value = Now.Date
        Me.rodapeCima.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        LISTAGEM_DE_UTILIZADORES()
        CARREGAR_TABELA()

    End Sub

    Private Sub Tabela_Funcionario_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela_Funcionario.CellClick
    End Sub

    Private Sub comboNomes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboNomes.SelectedIndexChanged
        ' Changing the user reloads the grid for the date already selected.
        CARREGAR_TABELA()
    End Sub
End Class
