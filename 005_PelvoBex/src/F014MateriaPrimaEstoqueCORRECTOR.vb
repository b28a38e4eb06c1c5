''' <summary>
''' A form for returning raw material from a lot. On load it fills the material's name, sub-account,
''' stock, unit price and supplier from the lot. Each change to the quantity recalculates the price
''' and tax totals into the footer fields. On save it posts a return entry to the material's
''' sub-account and then deducts the quantity from the lot. The footer fields carry state between
''' these steps, so the quantity must be typed, and the totals computed, before saving.
''' </summary>
Public Class F014MateriaPrimaEstoqueCORRECTOR

    'DECLRAR O CONTROLOR, PARA PODERMOS USAR AS SUBROTINAS DENTRO DO CONTROLADOR
    Dim dd As New Lanrobex.LoteMateriaPrimaDetalhado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim aaa As New Lanrobex.LancamentoDeMateriaPrima(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim vv As New Lanrobex.MateriaPrima(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim df As New Lanrobex.LoteMateriaPrimaCORRECCAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub BUSCAR_E_ESCREVER_UMA_MATERIA_PRIMA()

        ' rodapeCodigoMatPrima and rodapeIdLote must already hold values when the form loads,
        ' because Load calls this method and reads them.
        Dim Cd As String = Me.rodapeCodigoMatPrima.Text

        Dim H As New Lanrobex.MateriaPrima(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        H = vv.BUSCAR_UM_TIPO_DE_MATERIA_PRIMA(Cd)

        ' The sub-account is kept in the footer so the save posts the entry to it.
        Me.rodapeSubContadeRegisto.Text = H.Sub_Conta_filha_para_registar
        Me.textoNomeDaMatPri.Text = H.Designacao

        Dim ID As String = Me.rodapeIdLote.Text
        Dim y As New Lanrobex.LoteMateriaPrimaDetalhado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        y = dd.BUSCAR_LOTE_POR_CODIGO(ID)


        '' PREENCHER DADOS DE UMA MATERIA PRIMA
        Me.textoExistencia.Text = y.Existencia
        ' Stock and price go both to the visible boxes and to the footer. CALCULAR_PRECO_TOTAL
        ' reads the price from rodapePU, so editing textoPrecoUnitario does not change the totals.
        Me.rodapeExistencia.Text = y.Existencia
        Me.textoPrecoUnitario.Text = y.Preco_Compra
        Me.rodapePU.Text = y.Preco_Compra
        Me.textoFornecedor.Text = y.Nome_Fornecedor
        ' The save later uses this supplier id to look up the supplier's name for the entry
        ' description.
        Me.rodapeIdFornecedor.Text = y.Id_Fornecedor
    End Sub
    ''' <summary>
    ''' Posts the return entry for the totals last shown in the footer, then deducts the quantity
    ''' from the lot.
    ''' </summary>
    Private Sub ADICIONAR_MATERIA_PRIMA_NUM_LOTE()

        Dim Montante_com_imposto_incluido As Double

        Dim Descricao_do_lancamento As String
        Dim Montante_de_Imposto_de_Consumo As Double

        Dim bbbb As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Fornecedor")

        ' CInt rounds to a whole number, so "2.5" gives 2 and "3.5" gives 4. Empty or non-numeric
        ' text throws here, before anything is posted.
        Dim Quantidade As Double = CInt(Me.textoQuantidade.Text)
        Dim Id_fornecedor = Me.rodapeIdFornecedor.Text
        Dim Id_LOTE = Me.rodapeIdLote.Text
        Dim Nome_de_materiaPRimA = Me.textoNomeDaMatPri.Text

        Dim reforde As String = bbbb.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(Id_fornecedor)

        ' For material "sal" and supplier "X", the description becomes "Devolução (Estorno) de
        ' Matéria-prima (SAL).  Fornecedor (X)".
        Dim A_reforde As String = ("Devolução (Estorno) de Matéria-prima (" & UCase(Nome_de_materiaPRimA) & ").")
        Dim B_reforde As String = ("  Fornecedor (" & reforde & ")")
        Descricao_do_lancamento = A_reforde & B_reforde

        ' This runs before the lot is reduced, so a conversion failure here or in the posting
        ' leaves the lot as it was.
        Dim rodapeValoCaixa_double As Double = 0
        ' This is the tax-included invoice price written by CALCULAR_PRECO_TOTAL; an empty field
        ' counts as 0.
        If rodapeValoCaixa.Text <> "" Then rodapeValoCaixa_double = rodapeValoCaixa.Text

        ' Receives the footer's pre-tax total, as computed by CALCULAR_PRECO_TOTAL.
        Montante_com_imposto_incluido = Me.rodapePrecoTotalSemImposto.Text
        Montante_de_Imposto_de_Consumo = Me.rodapeImpostoDeConsumo.Text
        Dim Mostrar_detalhes As Boolean = Me.selectorMostraDetalhes.Checked
        Dim NOme_do_user = "Devolução de Mat-primas (Estorno)"

        Dim A_SUBCONTA_PARA_REGISTO = Me.rodapeSubContadeRegisto.Text

        ' The fixed label "Devolução de Mat-primas (Estorno)" is passed in the user-name position,
        ' and the logged-in user follows it.
        aaa.LANCAR_DEVOLUCAO_DE_MATERIA_PRIMA_NUMA_CONTA_ESPECIFICA(A_SUBCONTA_PARA_REGISTO,
            Montante_com_imposto_incluido, Montante_de_Imposto_de_Consumo, Descricao_do_lancamento,
            rodapeValoCaixa_double, NOme_do_user, Mostrar_detalhes, EU2.USER_NAME)

        '(dar saida)
        df.DESCONTAR_QUANTIDADE_NUM_LOTE(Id_LOTE, Quantidade)

    End Sub
    Private Sub CALCULAR_PRECO_TOTAL()


        ' An empty quantity gives 0. Text such as "2.5" converts to 2, because resp is an Integer.
        Dim resp As Integer = 0
        If Me.textoQuantidade.Text <> "" Then resp = Me.textoQuantidade.Text

        Dim Pu As Double = Me.rodapePU.Text
        ' For example, a unit price of 100 and a quantity of 3 give 300, which goes to the tax
        ' calculator.
        Dim RESULtado As Double = Pu * resp

        ' The calculator splits the amount into the price without tax, the consumption tax and the
        ' invoice price. Its other two arguments are passed as 2 and 0.
        Dim calCU As New Lanrobex.CalculadorDeImpostos(RESULtado, 2, 0)

        Me.legendaCustoReal.Text = calCU.Preco_Da_Factura_com_IC_incluido

        'PREENCHE O PAINEL DO RODAPE
        Me.rodapeValoCaixa.Text = calCU.Preco_Da_Factura_com_IC_incluido
        Me.legendaPrecoSemImposto.Text = calCU.Preco_Sem_Imposto
        Me.legendaIpostoDeConsumo.Text = calCU.Imposto_de_consumo
        Me.legendaPrecoComImposto.Text = calCU.Preco_Da_Factura_com_IC_incluido

        ' The save posts these footer values, not the labels above.
        Me.rodapePrecoTotalSemImposto.Text = calCU.Preco_Sem_Imposto
        Me.rodapeImpostoDeConsumo.Text = calCU.Imposto_de_consumo
        Me.rodapeValoCaixa.Text = calCU.Preco_Da_Factura_com_IC_incluido

    End Sub
    Private Sub F014MateriaPrimaEstoqueCORRECTOR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call BUSCAR_E_ESCREVER_UMA_MATERIA_PRIMA()
    End Sub

    Private Sub Validar_Valore_do_Pagamento()

        Dim rodapePU As Double

        Dim legendaCustoReal2 As Double = 0
        If Me.legendaCustoReal.Text <> "" Then legendaCustoReal2 = Me.legendaCustoReal.Text

        Dim rodapeValoCaixa2 As Double = 0
        If Me.rodapeValoCaixa.Text <> "" Then rodapeValoCaixa2 = Me.rodapeValoCaixa.Text

        rodapePU = 0

    End Sub

    Private Sub textoPrecoCompra_TextChanged(sender As Object, e As EventArgs)
        Validar_Valore_do_Pagamento()
    End Sub
    Private Sub textoValoCaixa_TextChanged(sender As Object, e As EventArgs)
        Validar_Valore_do_Pagamento()
    End Sub

    Private Sub textoQuantidade_TextChanged(sender As Object, e As EventArgs) Handles textoQuantidade.TextChanged

        ' Any conversion error is swallowed, and it is raised before any field is written, so
        ' partial input leaves the previous totals in place.
        Try
            CALCULAR_PRECO_TOTAL()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub botaoGuardar_Click(sender As Object, e As EventArgs) Handles botaoGuardar.Click
        ' The form stays open with its fields unchanged, so another click posts again.
        ADICIONAR_MATERIA_PRIMA_NUM_LOTE()
    End Sub
End Class
