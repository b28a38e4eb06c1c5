''' <summary>
''' Builds a summary of one order from a single joined query over the order, product and
''' order-detail tables, filtered by the order code passed to the constructor. Each detail row
''' becomes an EncomendaDetalheResumo00 holding a unit price with tax, a line total, and the
''' quantities needed, effectuated and missing. Current stock for each product comes from
''' LoteEstoque. Running totals are kept in locals during the read and copied into the public
''' properties only after the last row. The connection is closed in the Finally block, including
''' when the query or a conversion throws.
''' </summary>
Public Class EncomendaDetalheResumo2
    Public Property Valor_Total_da_Venda As Double
    Public Property Valor_Total_ja_com_desconto_de_produtos As Double
    Public Property Total_CMV As Double
    Public Property Total_Imp_de_Consumo As Double
    Public Property Total_Imp_de_selo1 As Double
    Public Property Desconto_dos_produto As Double 'Esta varia de acordo com o cliente
    Public Property Lista_de_Itens As List(Of EncomendaDetalheResumo00)
    ''' <summary>
    ''' Kept so the LoteEstoque created during the read uses the same database as the order query.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String, Codigo_da_Venda50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
        Dim Valor_Total_da_Venda_00 As Double = 0
        Dim Comando_Seleccao As String
        Dim Ligacao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Ligacao.ConnectionString = String_de_conexao_local80
        Ligacao.Open()
        ' The Try starts after Open, so a failed Open leaves no connection for the Finally to
        ' close.
        Try
        ' The reader below reads columns by position, so this column order must stay in step with
        ' the indexes 0 to 8 used in the loop.
        Dim Linha_de_Comando_1 As String = "V.DescontoFinanceiro, P.Designacao, D.CodigoItemEncomenda, D.CodigoProduto, D.PrecoUnitario, D.Quantidade, D.CMV, D.ImpostoDeConsumo, QuantidadeEfectivada"

        Dim Linha_de_Comando_3 As String = " WHERE V.CodigoEncomenda = D.CodigoEncomenda and D.CodigoProduto = P.CodigoProduto"
        Dim Linha_de_Comando_3_00 As String = " AND V.CodigoEncomenda = ?"
        Dim Linha_de_Comando_2 As String = Linha_de_Comando_3 + Linha_de_Comando_3_00
        Dim Nome_das_Tabelas As String = "tb03Encomendas as V, tb03Produtos as P, tb03DetalheEncomendas as D"
        Comando_Seleccao = "SELECT " + Linha_de_Comando_1 + " FROM " + Nome_das_Tabelas + "" + Linha_de_Comando_2 + ""
        Comando.CommandText = Comando_Seleccao
        Comando.CommandType = CommandType.Text
        Comando.Connection = Ligacao
        Comando.Parameters.AddWithValue("?", If(Codigo_da_Venda50, String.Empty))
        Using Leitor As OleDb.OleDbDataReader = Comando.ExecuteReader
        Dim Lista_de_Itens As New List(Of EncomendaDetalheResumo00)
        Dim Total_da_Cmv As Double = 0
        Dim rowscount As Integer = Nothing
        Dim C As Double = 0
        Dim Aux As Double = 0
        Dim Objecto_de_LoteEstoque As New LoteEstoque(String_de_conexao_local80)
        While Leitor.Read
            rowscount = rowscount + 1
            ' The financial discount belongs to the order row, which repeats on every detail row,
            ' so keeping the last value read is enough. With no rows it stays 0.
            C = Leitor.GetDouble(0)
            Dim Nome_do_produto As String = Leitor.GetString(1)
            Dim Codigo_da_Encomenda As String = Leitor.GetString(2)
            Dim Cod_Prod As String = Leitor.GetString(3)
            Dim Preco_Unitario_sem_Imposto As Double = Leitor.GetDouble(4)
            Dim Qtd_nece As Integer = Leitor.GetInt32(5)
            Dim Total_CMV As Double = Leitor.GetDouble(6)
            Dim Impostoo As Double = Leitor.GetDouble(7)
            ' Item returns an Object that is converted to Double on assignment, so a null database
            ' value fails here.
            Dim Efectivada66 As Double = Leitor.Item(8)
            Dim Obj As New EncomendaDetalheResumo00
            Obj.Codigo_Item = Codigo_da_Encomenda
            Obj.Nome_Prod = Nome_do_produto
            Obj.Id_Prod = Cod_Prod
            ' The stored price is before tax, and the per-unit consumption tax is added to it. For
            ' example, a price of 100 plus tax of 14 gives 114, and 3 units give a Total of 342.
            Obj.Preco_Unitario_Com_imposto = Preco_Unitario_sem_Imposto + Impostoo
            Obj.Qtd_neces = Qtd_nece
            Obj.Total = Obj.Preco_Unitario_Com_imposto * Obj.Qtd_neces
            Obj.Qtd_EFect = Efectivada66
            ' If 5 units are needed and 2 are effectuated, 3 are missing.
            Obj.Qtd_Faltante = Obj.Qtd_neces - Obj.Qtd_EFect
            Obj.Estoque_Existente = Objecto_de_LoteEstoque.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(Obj.Id_Prod)
            If Obj.Qtd_neces = Obj.Qtd_EFect Then
                Obj.Estado_de_completo1 = True
            Else
                Obj.Estado_de_completo1 = False
            End If
            ' Availability is judged against the missing quantity, not the full one. With stock 3
            ' and 3 units missing, the item counts as available.
            If Obj.Estoque_Existente >= Obj.Qtd_Faltante Then
                Obj.Estado_de_Produto_Disponivel = True
            Else
                Obj.Estado_de_Produto_Disponivel = False
            End If

            Valor_Total_da_Venda_00 = Valor_Total_da_Venda_00 + Obj.Total
            ' The CMV column is added as stored per row, without multiplying by quantity. The tax
            ' on the next line is multiplied by quantity.
            Total_da_Cmv = Total_da_Cmv + Total_CMV
            Aux = Aux + (Impostoo * Obj.Qtd_neces)
            Lista_de_Itens.Add(Obj)
        End While
        Desconto_dos_produto = C
        ' Inside the While block the name Total_CMV meant the local column value. Here it refers
        ' to the property again.
        Total_CMV = Total_da_Cmv
        Valor_Total_da_Venda = Valor_Total_da_Venda_00
        ' The discount is subtracted as an amount, not as a percentage. A gross total of 342 with
        ' C = 20 gives 322.
        Valor_Total_ja_com_desconto_de_produtos = Valor_Total_da_Venda - C 'Esta sera a mais usada
        Total_Imp_de_Consumo = Aux
        Total_Imp_de_selo1 = Valor_Total_ja_com_desconto_de_produtos * (0 / 100)
        ' Me is needed because a local list with the same name hides the property.
        Me.Lista_de_Itens = Lista_de_Itens
        End Using
        Finally
            Ligacao.Close()
        End Try
    End Sub

End Class
