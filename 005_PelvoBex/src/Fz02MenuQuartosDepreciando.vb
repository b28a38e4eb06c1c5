' A Windows Forms screen lists rooms in a grid and opens a sale form for a room that is free. On
' load it fills both base combos and then builds the grid. Changing the date, either combo, the
' ordering, the checkbox, or clicking reload rebuilds the grid through CARREGAR_TABELA_GERAL. The
' add button, Button2 and a double-click all go through ADICIONAR_NOVA_FACTURA. That method reads
' grid cells by column index, so it depends on the column order set when rows are added.
Imports Lanrobex
Public Class Fz02MenuQuartosDepreciando

    ''' <summary>
    ''' All three data objects are built from the same connection string when the form is created.
    ''' </summary>
    Private cc As New Agencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ss As New Quarto14(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private CABINE As New AssentoDaViagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Both combos are emptied before filling, so repeated calls do not duplicate entries. "Todas"
    ''' is always item 0, and it is the text the grid builder treats as "no base filter".
    ''' </summary>
    Private Sub LISTAR_BASES()
        comboBasepartida.Items.Clear()
        comboBaseChegada.Items.Clear()

        comboBasepartida.Items.Add("Todas")
        comboBaseChegada.Items.Add("Todas")

        For Each i As String In cc.LISTAR_NOMES_DE_BASES()
            comboBasepartida.Items.Add(i)
            comboBaseChegada.Items.Add(i)
        Next
    End Sub

    Private Sub PINTAR_TABELA_INSERCAO()
        Dim EstiloFacturaNormal As New DataGridViewCellStyle

        Dim nat As Integer = tabelaProdutos.Rows.Count
        For é As Integer = 0 To nat - 1
        Next

    End Sub

    Private Sub CARREGAR_TABELA_GERAL()

        Dim DATA_ACTUAL As String


        Dim thuck As Date = textoData.Value

        ' The Date is turned into text in the current culture, and only its first ten characters
        ' are kept.
        DATA_ACTUAL = Strings.Left(thuck, 10)


        Dim CodigoBasePartida As String = "Todas"
        Dim CodigoBaseChegada As String = "Todas"


        If Not UCase(comboBasepartida.Text) = "TODAS" And Not UCase(comboBasepartida.Text) = "TODOS" Then CodigoBasePartida = cc.BUSCAR_CODIGO_DE_UMA_AGENCIA_POR_NOME1(comboBasepartida.Text)
        If Not UCase(comboBaseChegada.Text) = "TODAS" And Not UCase(comboBaseChegada.Text) = "TODOS" Then CodigoBaseChegada = cc.BUSCAR_CODIGO_DE_UMA_AGENCIA_POR_NOME1(comboBaseChegada.Text)


        Dim GQuartos As List(Of Quarto14)

        GQuartos = New List(Of Quarto14)

        ' Rooms are fetched with two empty string arguments, and the result replaces the list
        ' created just above.
        GQuartos = ss.LISTAR_TODOS_QUARTOS("", "")


        ' The grid is emptied first, so each rebuild shows only the rooms from this fetch.
        tabelaProdutos.Rows.Clear()

        Dim cont As Integer = 0

        Dim ESCONDER_AUTOCARROS_LOTADOS As Boolean = selectorViagensLotadas.Checked

        Dim filtroResultadoDataGrid As String = DEFINIR_FILTRO()

        Dim total As Double = 0.0


        For Each i As Quarto14 In GQuartos

            cont = cont + 1

            ' The counter starts at 1 for the first room and is passed with a length argument of
            ' 2.
            Dim ContPTG As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(cont, 2)
            Dim ViagemID As String = i.CodigoQuarto
            Dim ViagemsKEY As String = i.CodigoCategoria
            Dim Designacao As String = i.Designacao
            Dim Categoria As String = i.NomeCategoria
            Dim suvs As String = i.NumeroCamas

            Dim LotadoOuNao As String = i.EstaOcupado
            Dim BasePartida As String = i.EstadoPT
            Dim nomeCliente As String = i.NomeCliente
            Dim CalpejoDoCliente As String = i.CodigoCliente
            Dim DataDisponibilidade As Date = i.DataHoraLivre
            Dim DataVenda As String = i.EstadoPT
            Dim EstadoViagem As String = i.EstadoPT


            ' The column order here matters. Index 1 holds the room code and index 7 holds the
            ' occupied flag, and ADICIONAR_NOVA_FACTURA reads both by position.
            tabelaProdutos.Rows.Add(ContPTG, ViagemID, Designacao, Categoria, DataVenda, EstadoViagem, nomeCliente, LotadoOuNao)


        Next

        PINTAR_TABELA_INSERCAO()
        ' Clearing the selection after a rebuild means the next call always finds zero selected
        ' rows and disables Button2.
        tabelaProdutos.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES2()


    End Sub


    Private Sub Fz02MenuQuartosDepreciando_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Bases are listed before the grid is built, so the combos already hold "Todas" entries
        ' when their text is read.
        LISTAR_BASES()
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES2()
        ' Button2 is enabled only when exactly one row is selected. This check runs on cell clicks
        ' and after every rebuild.
        If tabelaProdutos.SelectedRows.Count = 1 Then

            Button2.Enabled = True

        Else
            Button2.Enabled = False
        End If

    End Sub

    Private Sub tabelaProdutos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        PREPARAR_VISIBILIDADE_DOS_BOTOES2()
    End Sub

    Private Sub opcaoRecarregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoRecarregar.Click
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub botaoAddNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAddNovo.Click
        ADICIONAR_NOVA_FACTURA()
    End Sub

    Private Sub tabelaProdutos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        ADICIONAR_NOVA_FACTURA()
    End Sub

    Private Sub botaoInventarioServicos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoInventarioServicos.Click
        ' The cash report opens as a modal dialog, with "Bilhetes" as the activity and "False" as
        ' the proforma flag in its footer labels.
        Dim prr As New frm013RelatorioDoCaixa
        prr.rodapeActividade.Text = "Bilhetes"
        prr.rodapeEhProforma.Text = "False"
        prr.ShowDialog()
    End Sub

    ''' <summary>
    ''' The ordering combo text is mapped to an ORDER BY clause, and any unmatched text falls back
    ''' to name ascending. For example, "Preço - Decrescente" gives " ORDER BY S.PrecoDeVenda Desc";
    ''' the leading space lets the clause be appended to other SQL.
    ''' </summary>
    Private Function DEFINIR_FILTRO() As String


        Dim Filtro As String = ""


        If comboOrdenacao.Text = "Nome - Crescente" Then : Filtro = " ORDER BY S.Designacao Asc"
        ElseIf comboOrdenacao.Text = "Nome - Decrescente" Then : Filtro = " ORDER BY S.Designacao Desc"
        ElseIf comboOrdenacao.Text = "Preço - Crescente" Then : Filtro = " ORDER BY S.PrecoDeVenda Asc"
        ElseIf comboOrdenacao.Text = "Preço - Decrescente" Then : Filtro = " ORDER BY S.PrecoDeVenda Desc"
        ElseIf comboOrdenacao.Text = "Data - Crescente" Then : Filtro = " ORDER BY S.DataRegisto Asc"
        ElseIf comboOrdenacao.Text = "Data - Decrescente" Then : Filtro = " ORDER BY S.DataRegisto Desc"
        Else : Filtro = " ORDER BY S.Designacao Asc"
        End If

        Return Filtro

    End Function

    Private Sub comboOrdenacao_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboOrdenacao.SelectedIndexChanged
        CARREGAR_TABELA_GERAL()
    End Sub


    Private Sub ADICIONAR_NOVA_FACTURA()

        If tabelaProdutos.SelectedRows.Count = 1 Then

            ' The cell value is converted to Boolean, so column 7 must hold a value that converts;
            ' True means the room is occupied.
            Dim estadodoQuarto As Boolean = tabelaProdutos.SelectedRows(0).Cells(7).Value

            If estadodoQuarto = False Then

                ' The room code from column 1 is handed to the sale form. The form also gets
                ' "Novo" as the invoice, client "0", non-proforma, and document type "FR".
                Dim nForm As String = tabelaProdutos.SelectedRows(0).Cells(1).Value

                Dim Fr As New FrmTelaDeVendaQuarto
                Fr.rodapeCodigoQuarto.Text = nForm
                Fr.rodapeCodigoFactura.Text = "Novo"
                Fr.rodapeEhProforma.Text = "False"
                Fr.rodapeCodigoCliente.Text = "0"
                Fr.rodapeCodigoTipoDocumento.Text = "FR"
                Fr.comboTipoDocumento.Text = "FR"
                Fr.ShowDialog()

                ' ShowDialog blocks until the sale form closes, and the grid is then rebuilt so
                ' the room's new state is shown.
                CARREGAR_TABELA_GERAL()
            Else
                Dim mm As String = "ESTE QUARTO ESTÁ OCUPADO!"
                Dim mm2 As String = "Por favor, seleccione um outro Quarto!"

                ' The two message parts are joined with no separator between them.
                Dim txtic As String = mm + mm2

                MessageBox.Show(txtic, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        Else

            Dim nForm As String = "Por favor, seleccione um quarto!"
            MessageBox.Show(nForm, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Each filter change, like the date, checkbox and ordering handlers, rebuilds the whole grid
    ''' from a fresh fetch.
    ''' </summary>
    Private Sub comboBasepartida_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboBasepartida.SelectedIndexChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub comboBaseChegada_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboBaseChegada.SelectedIndexChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ADICIONAR_NOVA_FACTURA()
    End Sub

    Private Sub selectorViagensLotadas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles selectorViagensLotadas.CheckedChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub textoData_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles textoData.ValueChanged
        CARREGAR_TABELA_GERAL()
    End Sub
End Class
