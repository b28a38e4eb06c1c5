Imports System.Data
Imports System.Data.OleDb

Public Class CalculadoraDeLucroDeProdutos
    Public Property Codigo_Prduto As String
    Public Property Designacao_do_Produto As String
    Public Property TotalQuantidade As Integer
    Public Property TotalValorAcrescentado As Double
    Public Property TotalIVA As Double
    Public Property TotalReceita As Double
    Public Property TotalCMV As Double
    Public Property TotalReceita_sem_imposto As Double
    ''' <summary>
    ''' The connection string is used by every query here. LISTAR_TODOS_PRODUTOS also passes it to
    ''' each result object it creates, so those objects can run the same queries.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public Function LISTAR_TODOS_PRODUTOS(ByVal Codigo_Produto50 As String) As List(Of CalculadoraDeLucroDeProdutos)
        ' fazer ligação a base de dados e abrir essa ligação
        Dim Conexao_Base_de_dados As New OleDb.OleDbConnection
        Dim Executar_comando As New OleDb.OleDbCommand
        Conexao_Base_de_dados.ConnectionString = String_de_conexao_local80
        ' Open sits before Try, so a failed open throws without reaching Finally. Once the
        ' connection is open, Finally closes it on both the return and any exception.
        Conexao_Base_de_dados.Open()
        Try
        Dim Sql, SQL_com_where, Seleccionar, sql_com_campos, Ler_campos As String
        Sql = ""
        SQL_com_where = " WHERE DV.CodigoProduto = ?"

        Sql = Sql & SQL_com_where

        '###############################################################################
        Seleccionar = "DV.CodigoProduto, DV.PrecoUnitario,"
        Ler_campos = " DV.Quantidade, DV.CMV, DV.ImpostoDeConsumo"
        sql_com_campos = Seleccionar & Ler_campos

        Dim From_tabela As String = "tb03DetalheVendaMercadorias as DV"
        Dim Ligar_sql_com_comando As String
        ' Builds SELECT DV.CodigoProduto, DV.PrecoUnitario, DV.Quantidade, DV.CMV,
        ' DV.ImpostoDeConsumo FROM tb03DetalheVendaMercadorias as DV WHERE DV.CodigoProduto = ?.
        ' The reads below depend on this column order, ordinals 0 to 4.
        Ligar_sql_com_comando = "SELECT " & sql_com_campos & " FROM " & From_tabela & "" & Sql & ""
        Executar_comando.CommandText = Ligar_sql_com_comando
        Executar_comando.CommandType = CommandType.Text
        Executar_comando.Connection = Conexao_Base_de_dados
        ' OleDb binds parameters by position, so this value fills the single ? placeholder. A
        ' Nothing code is sent as an empty string, which matches only rows whose code is empty.
        Executar_comando.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))

        '############################################################################################

        Dim Ler_os_kampos_da_Base_de_dados As OleDbDataReader = Executar_comando.ExecuteReader
        Dim Total_lista_De_vendas As New List(Of CalculadoraDeLucroDeProdutos)
        Dim linha As Integer = 0
        While Ler_os_kampos_da_Base_de_dados.Read
            Dim prod As New CalculadoraDeLucroDeProdutos(String_de_conexao_local80)

            ' The typed getters require the column to hold exactly that type and throw on DBNull.
            ' So a null code, price or quantity aborts the whole listing.
            prod.Codigo_Prduto = Ler_os_kampos_da_Base_de_dados.GetString(0)
            ' TotalReceita receives the unit price of the row, not price times quantity.
            prod.TotalReceita = Convert.ToDouble(Ler_os_kampos_da_Base_de_dados.GetDecimal(1))
            prod.TotalQuantidade = Ler_os_kampos_da_Base_de_dados.GetInt32(2)
            ' Read through the untyped indexer and converted implicitly to Double, so any numeric
            ' column type works here, but DBNull still fails the conversion.
            prod.TotalCMV = Ler_os_kampos_da_Base_de_dados(3)

            Dim iva As Double = Ler_os_kampos_da_Base_de_dados(4)
            ' The tax column is multiplied by quantity: a row with 2.5 and 4 units gives 10. This
            ' is the same per-row term that BUSCAR_IVA_TOTAL sums.
            prod.TotalIVA = iva * prod.TotalQuantidade

            Total_lista_De_vendas.Add(prod)
        End While
        Return Total_lista_De_vendas
        Finally
            Conexao_Base_de_dados.Close()
        End Try
    End Function
    Public Function BUSCAR_CMV_TOTAL_DESTE_PRODUTO(ByVal Codigo_Produto50 As String) As Double
        ' fazer ligação a base de dados e abrir essa ligação
        Dim Conexao_Base_de_dados As New OleDb.OleDbConnection
        Dim Executar_comando As New OleDb.OleDbCommand
        Conexao_Base_de_dados.ConnectionString = String_de_conexao_local80
        Conexao_Base_de_dados.Open()
        Try
        Dim SQL_com_where, Seleccionar, sql_com_campos, Ler_campos As String
        SQL_com_where = " WHERE DV.CodigoProduto = ?"
        If UCase(Codigo_Produto50) = "TODOS" Or UCase(Codigo_Produto50) = "TUDO" Then
            SQL_com_where = ""
        End If
        Seleccionar = "SUM(DV.CMV)"
        Ler_campos = ""
        sql_com_campos = Seleccionar & Ler_campos

        Dim From_tabela As String = "tb03DetalheVendaMercadorias as DV"
        Dim Ligar_sql_com_comando As String
        Ligar_sql_com_comando = "SELECT " & sql_com_campos & " FROM " & From_tabela & "" & SQL_com_where & ""
        Executar_comando.CommandText = Ligar_sql_com_comando
        Executar_comando.CommandType = CommandType.Text
        Executar_comando.Connection = Conexao_Base_de_dados
        ' The parameter is added only when the WHERE text holds a ? placeholder, which keeps the
        ' parameter count equal to the number of placeholders.
        If SQL_com_where <> "" Then
            Executar_comando.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        End If
        '############################################################################################

        Dim Ler_os_kampos_da_Base_de_dados As OleDbDataReader = Executar_comando.ExecuteReader
        Dim Total_lista_De_vendas As New List(Of CalculadoraDeLucroDeProdutos)
        Dim linha As Integer = 0
        Dim CMV As Double
        ' An aggregate with no GROUP BY always yields exactly one row, so one Read is enough. SUM
        ' over zero matching rows returns NULL, which becomes 0 here.
        Ler_os_kampos_da_Base_de_dados.Read()
        CMV = If(Ler_os_kampos_da_Base_de_dados.IsDBNull(0), 0, Ler_os_kampos_da_Base_de_dados.Item(0))
        Return CMV
        Finally
            Conexao_Base_de_dados.Close()
        End Try
    End Function
    ''' <summary>
    ''' Sums price times quantity minus CMV per row; for example, price 10, quantity 3 and CMV 18
    ''' give 12. Without nulls, it equals BUSCAR_RECEITA_TOTAL_SEM_IVA_DESTE_PRODUTO minus
    ''' BUSCAR_CMV_TOTAL_DESTE_PRODUTO for the same code.
    ''' </summary>
    Public Function BUSCAR_RECEITA_SO_O_LUCRO(ByVal Codigo_Produto50 As String) As Double
        ' fazer ligação a base de dados e abrir essa ligação
        Dim Conexao_Base_de_dados As New OleDb.OleDbConnection
        Dim Executar_comando As New OleDb.OleDbCommand
        Conexao_Base_de_dados.ConnectionString = String_de_conexao_local80
        Conexao_Base_de_dados.Open()
        Try
        Dim SQL_com_where, Seleccionar, sql_com_campos, Ler_campos As String
        SQL_com_where = " WHERE DV.CodigoProduto = ?"
        If UCase(Codigo_Produto50) = "TODOS" Or UCase(Codigo_Produto50) = "TUDO" Then
            SQL_com_where = ""
        End If
        ' A null in any of the three columns makes that row's whole term null, and SUM ignores it.
        Seleccionar = "SUM((DV.PrecoUnitario * DV.Quantidade) - DV.CMV)"
        Ler_campos = ""
        sql_com_campos = Seleccionar & Ler_campos

        Dim From_tabela As String = "tb03DetalheVendaMercadorias as DV"
        Dim Ligar_sql_com_comando As String
        Ligar_sql_com_comando = "SELECT " & sql_com_campos & " FROM " & From_tabela & "" & SQL_com_where & ""
        Executar_comando.CommandText = Ligar_sql_com_comando
        Executar_comando.CommandType = CommandType.Text
        Executar_comando.Connection = Conexao_Base_de_dados
        If SQL_com_where <> "" Then
            Executar_comando.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        End If
        '############################################################################################

        Dim Ler_os_kampos_da_Base_de_dados As OleDbDataReader = Executar_comando.ExecuteReader
        Dim Total_lista_De_vendas As New List(Of CalculadoraDeLucroDeProdutos)
        Dim linha As Integer = 0
        Dim Receita As Double


        Ler_os_kampos_da_Base_de_dados.Read()
        Receita = If(Ler_os_kampos_da_Base_de_dados.IsDBNull(0), 0, Ler_os_kampos_da_Base_de_dados.Item(0))

        Return Receita
        Finally
            Conexao_Base_de_dados.Close()
        End Try
    End Function
    ''' <summary>
    ''' Sums price times quantity over the selected rows, with no tax column involved; price 10 and
    ''' quantity 3 contribute 30.
    ''' </summary>
    Public Function BUSCAR_RECEITA_TOTAL_SEM_IVA_DESTE_PRODUTO(ByVal Codigo_Produto50 As String) As Double
        ' fazer ligação a base de dados e abrir essa ligação
        Dim Conexao_Base_de_dados As New OleDb.OleDbConnection
        Dim Executar_comando As New OleDb.OleDbCommand
        Conexao_Base_de_dados.ConnectionString = String_de_conexao_local80
        Conexao_Base_de_dados.Open()
        Try
        Dim SQL_com_where, Seleccionar, sql_com_campos, Ler_campos As String
        SQL_com_where = " WHERE DV.CodigoProduto = ?"
        If UCase(Codigo_Produto50) = "TODOS" Or UCase(Codigo_Produto50) = "TUDO" Then
            SQL_com_where = ""
        End If
        Seleccionar = "SUM(DV.PrecoUnitario * DV.Quantidade)"
        Ler_campos = ""
        sql_com_campos = Seleccionar & Ler_campos

        Dim From_tabela As String = "tb03DetalheVendaMercadorias as DV"
        Dim Ligar_sql_com_comando As String
        Ligar_sql_com_comando = "SELECT " & sql_com_campos & " FROM " & From_tabela & "" & SQL_com_where & ""
        Executar_comando.CommandText = Ligar_sql_com_comando
        Executar_comando.CommandType = CommandType.Text
        Executar_comando.Connection = Conexao_Base_de_dados
        If SQL_com_where <> "" Then
            Executar_comando.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        End If
        '############################################################################################

        Dim Ler_os_kampos_da_Base_de_dados As OleDbDataReader = Executar_comando.ExecuteReader
        Dim Total_lista_De_vendas As New List(Of CalculadoraDeLucroDeProdutos)
        Dim linha As Integer = 0
        Dim Receita As Double

        Ler_os_kampos_da_Base_de_dados.Read()
        Receita = If(Ler_os_kampos_da_Base_de_dados.IsDBNull(0), 0, Ler_os_kampos_da_Base_de_dados.Item(0))
        Return Receita
        Finally
            Conexao_Base_de_dados.Close()
        End Try
    End Function
    ''' <summary>
    ''' Sums the tax column times quantity. For one product it equals the sum of TotalIVA across the
    ''' objects LISTAR_TODOS_PRODUTOS returns for that code, when no column is null.
    ''' </summary>
    Public Function BUSCAR_IVA_TOTAL(ByVal Codigo_Produto50 As String) As Double
        ' fazer ligação a base de dados e abrir essa ligação
        Dim Conexao_Base_de_dados As New OleDb.OleDbConnection
        Dim Executar_comando As New OleDb.OleDbCommand
        Conexao_Base_de_dados.ConnectionString = String_de_conexao_local80
        Conexao_Base_de_dados.Open()
        Try
        Dim SQL_com_where, Seleccionar, sql_com_campos, Ler_campos As String
        SQL_com_where = " WHERE DV.CodigoProduto = ?"
        If UCase(Codigo_Produto50) = "TODOS" Or UCase(Codigo_Produto50) = "TUDO" Then
            SQL_com_where = ""
        End If
        Seleccionar = "SUM(DV.ImpostoDeConsumo * DV.Quantidade)"
        Ler_campos = ""
        sql_com_campos = Seleccionar & Ler_campos

        Dim From_tabela As String = "tb03DetalheVendaMercadorias as DV"
        Dim Ligar_sql_com_comando As String
        Ligar_sql_com_comando = "SELECT " & sql_com_campos & " FROM " & From_tabela & "" & SQL_com_where & ""
        Executar_comando.CommandText = Ligar_sql_com_comando
        Executar_comando.CommandType = CommandType.Text
        Executar_comando.Connection = Conexao_Base_de_dados
        If SQL_com_where <> "" Then
            Executar_comando.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        End If
        '############################################################################################

        Dim Ler_os_kampos_da_Base_de_dados As OleDbDataReader = Executar_comando.ExecuteReader
        Dim Total_lista_De_vendas As New List(Of CalculadoraDeLucroDeProdutos)
        Dim linha As Integer = 0
        Dim IVA As Double

        Ler_os_kampos_da_Base_de_dados.Read()
        ' Same one-row read as the other aggregates: a NULL from an empty selection is returned as
        ' 0.
        IVA = If(Ler_os_kampos_da_Base_de_dados.IsDBNull(0), 0, Ler_os_kampos_da_Base_de_dados.Item(0))
        Return IVA
        Finally
            Conexao_Base_de_dados.Close()
        End Try
    End Function

End Class
