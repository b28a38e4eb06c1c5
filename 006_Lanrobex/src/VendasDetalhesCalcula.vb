' Calculates the totals of one merchandise sale entirely inside the constructor. It joins the
' sale's detail rows to the product table and, for each row, multiplies the unit price and the
' per-unit consumption tax by the quantity. It then stores the tax-free total, the tax total and
' the tax-inclusive total in the public properties, together with the sale code. Callers construct
' the object and then read those properties; no method recalculates them.
Imports System.Data.OleDb

Public Class VendasDetalhesCalcula
    Public Property CodigoVenda As String
    Public Property Valor_Total_da_Venda_Sem_Imposto As Double
    Public Property Valor_Total_do_IVA As Double
    Public Property Valor_Total_da_Venda_Com_Imposto As Double
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal CodigoVenda50 As String)
        Dim QUERY As String
        Dim MATRIZ As String
        Dim FILTRO As String
        Dim QUERY2 As String
        Dim MATRIZ1 As String
        Dim clausula As String
        Dim CONEXAO As OleDbConnection
        Dim COMANDO As OleDbCommand
        Dim READ As OleDbDataReader
        Dim LISTA As List(Of VendasDetalhes)
        Dim TOTAL_sem_imposto As Double
        Dim IMPOSTO As Double
        Dim VALOR_SEM_IMPOSTO As Double
        Dim VALOR_COM_IMPOSTO As Double
        Dim Preco_de_venda As Double
        Dim Total_de_imposto_a_pagar As Double
        Dim Total_de_imposto As Double
        Dim Total_de_imposto_a_pagar_CORRECTO As Double
        Dim Valor_Unitario_Do_item_com_imposto As Double
        Dim total_usado_item As Double
        Dim NOME1 As String
        Dim IME_IMPUSTO As String
        Dim QUANTIDADE As Object
        Dim COD_V As String

        Me.String_de_conexao_local80 = String_de_conexao_local50

        CONEXAO = New OleDbConnection
        COMANDO = New OleDbCommand
        CONEXAO.ConnectionString = Me.String_de_conexao_local80
        CONEXAO.Open()
        Try
        MATRIZ = "DV.CodigoProduto, DV.CodigoVenda, DV.PrecoUnitario, DV.Quantidade, DV.CMV,"
        MATRIZ1 = "DV.ImpostoDeConsumo, P.Designacao"
        QUERY = MATRIZ + MATRIZ1
        ' The join is written as a WHERE condition, so a detail row whose CodigoProduto has no
        ' match in tb03Produtos is left out of every total.
        FILTRO = " WHERE DV.CodigoProduto = P.CodigoProduto"
        clausula = " and DV.CodigoVenda = ?"
        QUERY2 = FILTRO + clausula

        COMANDO.CommandText = "SELECT " & QUERY & " FROM tb03DetalheVendaMercadorias as DV, tb03Produtos as P" & QUERY2 & ""
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        COMANDO.Parameters.AddWithValue("?", CodigoVenda50)

        READ = COMANDO.ExecuteReader
        LISTA = New List(Of VendasDetalhes)
        VALOR_COM_IMPOSTO = 0.0
        VALOR_SEM_IMPOSTO = 0.0
        TOTAL_sem_imposto = 0.0
        Do While READ.Read
            COD_V = READ.GetString(0)
            NOME1 = READ.GetString(1)
            Preco_de_venda = READ.GetDouble(2)
            ' The quantity is fetched by name as an Object, so each multiplication below converts
            ' it at run time.
            QUANTIDADE = READ("Quantidade")
            total_usado_item = READ.GetDouble(4)
            IMPOSTO = READ.GetDouble(5)
            IME_IMPUSTO = READ.GetString(6)

            Total_de_imposto_a_pagar = (Preco_de_venda) + (IMPOSTO)
            Total_de_imposto = (IMPOSTO * QUANTIDADE)
            Valor_Unitario_Do_item_com_imposto = Preco_de_venda * QUANTIDADE
            ' ImpostoDeConsumo is treated as an amount per unit, not a rate. Price 200, tax 28 and
            ' quantity 2 add 400 tax-free, 56 tax and 456 tax-inclusive.
            Total_de_imposto_a_pagar_CORRECTO = (Total_de_imposto_a_pagar * QUANTIDADE)

            TOTAL_sem_imposto = TOTAL_sem_imposto + Valor_Unitario_Do_item_com_imposto
            VALOR_COM_IMPOSTO = VALOR_COM_IMPOSTO + Total_de_imposto_a_pagar_CORRECTO
            VALOR_SEM_IMPOSTO = VALOR_SEM_IMPOSTO + Total_de_imposto
        Loop
        Finally
        ' If a read throws, the connection is still closed, but the exception leaves the
        ' constructor before the totals below are assigned.
        CONEXAO.Close()
        End Try
        Me.CodigoVenda = CodigoVenda50
        Me.Valor_Total_da_Venda_Sem_Imposto = TOTAL_sem_imposto
        Me.Valor_Total_do_IVA = VALOR_SEM_IMPOSTO
        Me.Valor_Total_da_Venda_Com_Imposto = VALOR_COM_IMPOSTO

    End Sub
End Class
