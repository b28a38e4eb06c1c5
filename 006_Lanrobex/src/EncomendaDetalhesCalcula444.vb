''' <summary>
''' Totals for one sale, all worked out in the constructor from the sale's product lines. After
''' construction the properties only hold those results.
''' </summary>
Public Class EncomendaDetalhesCalcula444
    Public Property CodigoVenda As String
    Public Property Valor_Total_da_Venda_Sem_Imposto As Double
    Public Property Valor_Total_do_IVA As Double
    Public Property Valor_Total_da_Venda_Com_Imposto As Double
    Private Property String_de_conexao_local80 As String
    Public Sub New(String_de_conexao_local50 As String, CodigoVenda50 As String)
        String_de_conexao_local80 = String_de_conexao_local50

        Dim OleDbConnection1p As New OleDb.OleDbConnection
        Dim OleDbCommand1p As New OleDb.OleDbCommand

        OleDbConnection1p.ConnectionString = String_de_conexao_local80
        OleDbConnection1p.Open()
        Try

        '-- Fazer seleção das encomendas.
        ' Isto pode dar tambem o mesmo numero varias vezes.

        ' OBS:: a Mesma Encomenda pode tirar varios produtos ao mesmo tempo. Ou seja na mesma tira-se varios produtos
        ' Numa so encomenda, sendo que : O valor total é dada de gerado da soma dos produtos aentre eles no que resultou para uma so encomenda

        '--- Carregar campos existentes em DetalheEncomendas
        Dim Instrucao_Sql_p2 As String = "DV.CodigoProduto, DV.CodigoVenda, DV.PrecoUnitario, DV.Quantidade, DV.CMV,"

        ' Carregar campos existentes em Produtos.
        Dim Instrucao_Sql_p3 As String = "DV.ImpostoDeConsumo, P.Designacao"

        Dim Instrucao_Sql_3 As String = Instrucao_Sql_p2 + Instrucao_Sql_p3

        Dim Instrucao_Sql_P1_1 As String
        Instrucao_Sql_P1_1 = " WHERE DV.CodigoProduto = P.CodigoProduto"

        Dim Instrucao_Sql_P1 As String = Instrucao_Sql_P1_1 + " and DV.CodigoVenda = ?"


        '-----
        Dim instrucao_sql As String = "SELECT " + Instrucao_Sql_3 + " FROM tb03DetalheEncomendas as DV, tb03Produtos as P" + Instrucao_Sql_P1 + ""

        OleDbCommand1p.CommandText = instrucao_sql
        OleDbCommand1p.CommandType = CommandType.Text
        OleDbCommand1p.Connection = OleDbConnection1p
        ' OleDb matches "?" placeholders by position, so this value fills the only placeholder,
        ' the sale code. A Nothing code is sent as an empty string rather than a null parameter.
        OleDbCommand1p.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))

        Dim myReader As OleDb.OleDbDataReader
        myReader = OleDbCommand1p.ExecuteReader

        Dim DetalhesVenda20 As Collections.Generic.List(Of EncomendaDetalhes444)
        DetalhesVenda20 = New Collections.Generic.List(Of EncomendaDetalhes444)


        ' These accumulators are kept apart from the properties so that the properties are
        ' assigned once, after the loop.
        Dim VALOR_TOTAL_DA_VENDA_COM_IMOPOSTO, VALOR_TOTAL_DO_IVA1, Valor_Total_da_Venda_Sem_Imposto1 As Double

        VALOR_TOTAL_DA_VENDA_COM_IMOPOSTO = 0 : VALOR_TOTAL_DO_IVA1 = 0 : Valor_Total_da_Venda_Sem_Imposto1 = 0
        ' If the sale has no lines, all three totals stay 0.
        While myReader.Read()

            Dim CodigoProduto, CodigoVenda1, Designacao As String
            Dim PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo, Preco_Com_Imposto As Double

            ' Ordinals follow the SELECT list: 0 product, 1 sale, 2 unit price, 3 quantity, 4 CMV,
            ' 5 consumption tax, 6 designation. Quantity is read by name through CDbl, while the
            ' other columns must already be Double or String.
            CodigoProduto = myReader.GetString(0) 'referencia
            CodigoVenda1 = myReader.GetString(1)
            PrecoUnitario = myReader.GetDouble(2) ' PrecoUnitario
            Quantidade = CDbl(myReader("Quantidade"))

            CMV = myReader.GetDouble(4)
            ImpostoDeConsumo = myReader.GetDouble(5)
            Designacao = myReader.GetString(6)


            ' aqui esta a calcular os valores da venda com imposto.

            Dim Valor_Total_da_Venda_Com_Imposto As Double
            ' These locals shadow the properties of the same name, so the loop never writes the
            ' properties directly.
            Dim Valor_Total_do_IVA As Double
            Dim Valor_Total_da_Venda_Sem_Imposto As Double

            ' ImpostoDeConsumo is an amount per unit, not a rate. For example, price 10, tax 2.3
            ' and quantity 3 give 30 without tax, 6.9 tax and 36.9 with tax.
            Preco_Com_Imposto = PrecoUnitario + ImpostoDeConsumo

            Valor_Total_do_IVA = ImpostoDeConsumo * Quantidade

            Valor_Total_da_Venda_Sem_Imposto = PrecoUnitario * Quantidade

            Valor_Total_da_Venda_Com_Imposto = Preco_Com_Imposto * Quantidade

            Valor_Total_da_Venda_Sem_Imposto1 = Valor_Total_da_Venda_Sem_Imposto1 + Valor_Total_da_Venda_Sem_Imposto

            VALOR_TOTAL_DA_VENDA_COM_IMOPOSTO = VALOR_TOTAL_DA_VENDA_COM_IMOPOSTO + Valor_Total_da_Venda_Com_Imposto
            VALOR_TOTAL_DO_IVA1 = VALOR_TOTAL_DO_IVA1 + Valor_Total_do_IVA

        End While

        OleDbConnection1p.Close()

        CodigoVenda = CodigoVenda50

        Valor_Total_da_Venda_Sem_Imposto = Valor_Total_da_Venda_Sem_Imposto1
        Valor_Total_do_IVA = VALOR_TOTAL_DO_IVA1
        Valor_Total_da_Venda_Com_Imposto = VALOR_TOTAL_DA_VENDA_COM_IMOPOSTO
        Finally
            OleDbConnection1p.Close()
        End Try

    End Sub
End Class
