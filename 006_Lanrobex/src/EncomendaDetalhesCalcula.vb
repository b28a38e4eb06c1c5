' Works out the money totals of one order. The constructor queries every detail line of the given
' order code joined to its product, multiplies each line's unit price and per-unit consumption tax
' by its quantity, and sums the results. All the work happens during construction, so the three
' total properties are ready as soon as New returns. The reader and the connection are closed in
' the Finally block whether the loop finishes or throws.
Imports System.Data.OleDb

Public Class EncomendaDetalhesCalcula

    Public Property CodigoVenda As String
    Public Property Valor_Total_da_Venda_Sem_Imposto As Double
    Public Property Valor_Total_do_IVA As Double
    Public Property Valor_Total_da_Venda_Com_Imposto As Double


    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String, CodigoVenda50 As String)

        Me.String_de_conexao_local80 = String_de_conexao_local50
        Dim registo As OleDbDataReader
        Dim conexao As New OleDbConnection
        Dim comando As New OleDbCommand
        conexao.ConnectionString = Me.String_de_conexao_local80
        conexao.Open()
        Try


        Dim campos As String
        ' The trailing comma joins this part to campos2 into one field list, and the positions 0
        ' to 6 in that list are the indexes the reader uses below.
        campos = "DV.CodigoProduto, DV.CodigoVenda, DV.PrecoUnitario, DV.Quantidade, DV.CMV,"

        Dim campos2 As String
        campos2 = "DV.ImpostoDeConsumo, P.Designacao"

        Dim nome_campos As String
        nome_campos = campos & campos2
        Dim condicoes As String
        Dim condicao As String
        condicoes = " WHERE DV.CodigoProduto = P.CodigoProduto"
        Dim condicao2 As String
        condicao2 = " and DV.CodigoVenda = ?"
        condicao = condicoes & condicao2
        Dim sql As String

        sql = "SELECT " & nome_campos & " FROM tb03DetalheEncomendas as DV, tb03Produtos as P" & condicao & ""

        comando.CommandText = sql
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        ' OleDb binds by position to the ? in condicao2, so the parameter name is not used. A
        ' Nothing code is sent as an empty string, and when no line matches, the loop never runs
        ' and every total stays 0.
        comando.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))
        registo = comando.ExecuteReader()

        Dim lista As List(Of EncomendaDetalhes)
        lista = New List(Of EncomendaDetalhes)
        Dim Valor_Total_da_Venda_Com_Imposto, Valor_Total_da_Venda_Sem_Imposto As Double
        Dim ix_Des As String
        Dim Preco_de_Venda_Com_Imposto, Valor_Total_The_Item_Sem_Imposto, Valor_do_IVA_do_Item As Double
        Dim Valor_Total_The_Item_Com_Imposto, ImpostoDeConsumo, CMV, PrecoUnitario As Double

        Dim Codigo_Produto As String
        Dim Quantidade As Integer

        Dim Valor_Total_do_IVA As Double
        Valor_Total_da_Venda_Com_Imposto = 0
        Valor_Total_do_IVA = 0
        Valor_Total_da_Venda_Sem_Imposto = 0
        While (registo.Read())
            ' The typed getters read without conversion, so these columns must hold exactly
            ' strings, Doubles and a 32-bit integer, and a Null value throws.
            Codigo_Produto = registo.GetString(0)
            ix_Des = registo.GetString(1)
            PrecoUnitario = registo.GetDouble(2)
            Quantidade = registo.GetInt32(3)
            CMV = registo.GetDouble(4)
            ImpostoDeConsumo = registo.GetDouble(5)

            Dim Designacao_Produto As String
            Designacao_Produto = registo.GetString(6)


            ' ImpostoDeConsumo is added as a per-unit amount, not applied as a rate: price 100,
            ' tax 14 and quantity 3 give IVA 42, 300 without tax and 342 with it.
            Preco_de_Venda_Com_Imposto = PrecoUnitario + ImpostoDeConsumo

            Valor_do_IVA_do_Item = ImpostoDeConsumo * Quantidade

            'VAMOS AO VALOR_TOTAL_THE_ITEM.. PREÇO * QTD:
            Valor_Total_The_Item_Sem_Imposto = PrecoUnitario * Quantidade
            Valor_Total_The_Item_Com_Imposto = Preco_de_Venda_Com_Imposto * Quantidade
            Valor_Total_da_Venda_Sem_Imposto = Valor_Total_da_Venda_Sem_Imposto + Valor_Total_The_Item_Sem_Imposto
            Valor_Total_da_Venda_Com_Imposto = Valor_Total_da_Venda_Com_Imposto + Valor_Total_The_Item_Com_Imposto
            Valor_Total_do_IVA = Valor_Total_do_IVA + Valor_do_IVA_do_Item

        End While

        ' The locals of the same names shadow the properties, so Me is needed to copy the sums
        ' out.
        Me.CodigoVenda = CodigoVenda50
        Me.Valor_Total_da_Venda_Sem_Imposto = Valor_Total_da_Venda_Sem_Imposto
        Me.Valor_Total_do_IVA = Valor_Total_do_IVA
        Me.Valor_Total_da_Venda_Com_Imposto = Valor_Total_da_Venda_Com_Imposto
        Finally
            If registo IsNot Nothing Then registo.Close()
            conexao.Close()
        End Try

    End Sub

End Class
