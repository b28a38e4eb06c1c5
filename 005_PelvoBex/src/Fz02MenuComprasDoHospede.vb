' Shows one guest's purchases for the occupation code held in the footer label. The data comes
' from CompraDoHospede.LISTAR_TODAS_COMPRAS and fills the tabelaProdutos grid. Loading the form
' and the reload menu item both run the same CARREGAR_TABELA_GERAL routine.
Imports Lanrobex
Imports Torvalor
Public Class Fz02MenuComprasDoHospede
    ''' <summary>
    ''' Built from the shared connection string; CARREGAR_TABELA_GERAL queries purchases through
    ''' this object.
    ''' </summary>
    Dim gg As New CompraDoHospede(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim zz As New Gastos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    '################################################################################################
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim style As New DataGridViewCellStyle
        'Para pintar uma linha de certas.
        For i As Integer = 0 To tabelaProdutos.Rows.Count - 1 Step +1
        Next
    End Sub

    ''' <summary>
    ''' Whatever text is in rodapeCodigoOcupacao when this runs is used as the filter, so the label
    ''' must be set before the form loads.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL()
        Dim estado_ocupacao As String = rodapeCodigoOcupacao.Text
        Dim listando As New List(Of CompraDoHospede)

        listando = gg.LISTAR_TODAS_COMPRAS(estado_ocupacao)
        ' The grid is cleared only after the query returns, so a failing query leaves the previous
        ' rows on screen.
        tabelaProdutos.Rows.Clear()

        Dim contador As Integer = 0
        '====================================['O VALOR TOTAL DOS PRODUTOS LISTADOS]
        Dim PrecoTotalSemIva As Double = 0.0
        Dim PrecoTotalComIva As Double = 0.0

        For Each gh As CompraDoHospede In listando
            Dim numero As String = ""
            Dim id As String = ""
            Dim data As String = ""
            Dim dataDeRegisto As String = ""
            Dim ValorLiquido As String = ""
            Dim EstadoCompra As String = ""
            Dim QuartoVeiculo As String
            Dim codigo_quarto As String = ""
            Dim nome_cliente As String = ""
            contador += 1

            ' The running counter and a length of 2 are passed to build the row number shown in
            ' the first column.
            numero = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)

            id = gh.CodigoCompraDoHospede
            data = gh.DataRegisto
            ' Both data and dataDeRegisto come from DataRegisto, so the grid shows the same date
            ' in two columns.
            dataDeRegisto = gh.DataRegisto
            ValorLiquido = gh.ValorLiquido
            EstadoCompra = gh.EstadoDaCompraJalnevan
            nome_cliente = gh.NomeCliente
            codigo_quarto = gh.CodigoQuarto
            QuartoVeiculo = codigo_quarto

            ' The argument order must match the grid's column order.
            Me.tabelaProdutos.Rows.Add(numero, id, data, QuartoVeiculo, nome_cliente, ValorLiquido, dataDeRegisto, EstadoCompra)
        Next

        PINTAR_TABELA_INSERCAO()

        ' This runs after filling, so no row appears selected after a load or reload.
        tabelaProdutos.ClearSelection()

    End Sub
    '################################################################################################


    Private Sub Fz02MenuComprasDoHospede_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The footer is shown only while the test-mode setting is on.
        rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        CARREGAR_TABELA_GERAL()

    End Sub

    ''' <summary>
    ''' Reloading reads the footer code again, so it also picks up purchases added since the last
    ''' load.
    ''' </summary>
    Private Sub RecarregarTabelaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click
        Me.CARREGAR_TABELA_GERAL()
    End Sub

    '>>> FAZER EXTORNO
    Private Sub FAZER_EXTORNO()

    End Sub
    Private Sub EfectuarExtornoDaOperaçãoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EfectuarExtornoDaOperaçãoToolStripMenuItem.Click
        Me.FAZER_EXTORNO()
    End Sub

End Class
