' Reads the sales table tb03VendasMercadoria through OleDb with the connection string given to the
' constructor, always over every row with no filter. Listar copies four columns of each row into
' instances of this class, turning nulls into zero. Each BUSCAR function runs one SUM over a
' column or expression and returns 0 when that sum is null. Every function opens its own
' connection inside a Using block, so calls share no open state and can run in any order.
Imports System.Data
Imports System.Data.OleDb

Public Class CalculadoraDeLucroDeVendas
    ''' <summary>
    ''' Valor_Venda and CMV are strings and Imposto is an Integer, so Listar's numeric database
    ''' values are converted on assignment. Numbers become their text form, and a fractional tax is
    ''' rounded to a whole number, with halves going to the even neighbour.
    ''' </summary>
    Public Property Valor_Venda As String
    Public Property CMV As String
    Public Property Imposto As Integer
    Public Property Desconto As Double
    ''' <summary>
    ''' Connection string used by every query and handed to each object Listar creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Returns one object per row of tb03VendasMercadoria in provider order, or an empty list for
    ''' an empty table; nothing is filtered or summed.
    ''' </summary>
    Public Function Listar() As List(Of CalculadoraDeLucroDeVendas)

        ' fazer ligação a base de dados e abrir essa ligação
        Using Conexao_Base_de_dados As New OleDb.OleDbConnection
        Dim Executar_comando As New OleDb.OleDbCommand
        Conexao_Base_de_dados.ConnectionString = String_de_conexao_local80
        Conexao_Base_de_dados.Open()
        Dim SQL_com_where, Seleccionar, sql_com_campos, Ler_campos As String
        SQL_com_where = ""
        Seleccionar = "V.ValorVenda, V.Desconto,"
        Ler_campos = "V.CMV, V.ImpostoDeConsumo"
        sql_com_campos = Seleccionar & Ler_campos


        Dim Ligar_sql_com_comando As String
        ' SQL_com_where is empty, so the statement is SELECT V.ValorVenda, V.Desconto,V.CMV,
        ' V.ImpostoDeConsumo FROM tb03VendasMercadoria as V. Item(0) to Item(3) below follow that
        ' column order.
        Ligar_sql_com_comando = "SELECT " & sql_com_campos & " FROM tb03VendasMercadoria as V" & "" & SQL_com_where & ""
        Executar_comando.CommandText = Ligar_sql_com_comando
        Executar_comando.CommandType = CommandType.Text
        Executar_comando.Connection = Conexao_Base_de_dados


        ' ExecuteReader needs an open connection, which is why Open comes before it inside the
        ' Using block.
        Dim Ler_os_kampos_da_Base_de_dados As OleDbDataReader = Executar_comando.ExecuteReader
        Dim Total_lista_De_vendas As New List(Of CalculadoraDeLucroDeVendas)

        While Ler_os_kampos_da_Base_de_dados.Read
            Dim Vendas_Mer As New CalculadoraDeLucroDeVendas(String_de_conexao_local80)

            ' Each column is checked for DBNull before assignment because converting DBNull to a
            ' String, Double or Integer would throw. Nulls become 0, stored as the text "0" in the
            ' string properties.
            If IsDBNull(Ler_os_kampos_da_Base_de_dados.Item(0)) Then
                Vendas_Mer.Valor_Venda = 0
            Else
                ' The value goes through implicit conversion to String, so a decimal amount is
                ' stored as text formatted under the current culture.
                Vendas_Mer.Valor_Venda = Ler_os_kampos_da_Base_de_dados.Item(0)
            End If

            If IsDBNull(Ler_os_kampos_da_Base_de_dados.Item(1)) Then
                Vendas_Mer.Desconto = 0.00
            Else
                Vendas_Mer.Desconto = Ler_os_kampos_da_Base_de_dados.Item(1)
            End If


            If IsDBNull(Ler_os_kampos_da_Base_de_dados.Item(2)) Then
                Vendas_Mer.CMV = 0
            Else
                Vendas_Mer.CMV = Ler_os_kampos_da_Base_de_dados.Item(2)
            End If

            If IsDBNull(Ler_os_kampos_da_Base_de_dados.Item(3)) Then
                Vendas_Mer.Imposto = 0
            Else
                ' A tax value of 12.5 would be stored as 12 here, since the property is Integer
                ' and rounding goes to the even neighbour.
                Vendas_Mer.Imposto = Ler_os_kampos_da_Base_de_dados.Item(3)
            End If


            Total_lista_De_vendas.Add(Vendas_Mer)

        End While
        ' End Using disposes the connection on every exit, including an exception thrown before
        ' this explicit Close.
        Conexao_Base_de_dados.Close()
        Return Total_lista_De_vendas
        End Using
    End Function
    ''' <summary>
    ''' Sums the CMV column over the whole table; returns 0 when the table is empty or every CMV is
    ''' null.
    ''' </summary>
    Public Function BUSCAR_CMV() As Double
        ' fazer ligação a base de dados e abrir essa ligação
        Using Conexao_Base_de_dados As New OleDb.OleDbConnection
        Dim Executar_comando As New OleDb.OleDbCommand
        Conexao_Base_de_dados.ConnectionString = String_de_conexao_local80
        Conexao_Base_de_dados.Open()

        Dim SQL_com_where As String = ""
        Dim seleccionar As String = "sum(V.CMV)"
        Dim Ligar_sql_com_comando As String
        Ligar_sql_com_comando = "SELECT " & seleccionar & " FROM tb03VendasMercadoria as V" & "" & SQL_com_where & ""

        Executar_comando.CommandText = Ligar_sql_com_comando
        Executar_comando.CommandType = CommandType.Text
        Executar_comando.Connection = Conexao_Base_de_dados


        Dim Ler_os_kampos_da_Base_de_dados As OleDbDataReader = Executar_comando.ExecuteReader
        Dim Total_lista_De_vendas As New List(Of CalculadoraDeLucroDeVendas)


        ' A SUM with no GROUP BY always returns exactly one row, so a single Read positions the
        ' reader on the result.
        Ler_os_kampos_da_Base_de_dados.Read()
        Dim CMV As Double = 0
        If IsDBNull(Ler_os_kampos_da_Base_de_dados.Item(0)) Then
            CMV = 0
        Else
            CMV = Ler_os_kampos_da_Base_de_dados.Item(0)
        End If
        Conexao_Base_de_dados.Close()
        Return CMV
        End Using
    End Function
    ''' <summary>
    ''' Sums ImpostoDeConsumo over all rows, returning 0 for an empty table.
    ''' </summary>
    Public Function BUSCAR_IVA() As Double
        ' fazer ligação a base de dados e abrir essa ligação
        Using Conexao_Base_de_dados As New OleDb.OleDbConnection
        Dim Executar_comando As New OleDb.OleDbCommand
        Conexao_Base_de_dados.ConnectionString = String_de_conexao_local80
        Conexao_Base_de_dados.Open()

        Dim SQL_com_where As String = ""
        Dim seleccionar As String = "sum(V.ImpostoDeConsumo)"
        Dim Ligar_sql_com_comando As String
        Ligar_sql_com_comando = "SELECT " & seleccionar & " FROM tb03VendasMercadoria as V" & "" & SQL_com_where & ""

        Executar_comando.CommandText = Ligar_sql_com_comando
        Executar_comando.CommandType = CommandType.Text
        Executar_comando.Connection = Conexao_Base_de_dados

        Dim Ler_os_kampos_da_Base_de_dados As OleDbDataReader = Executar_comando.ExecuteReader
        Dim Total_lista_De_vendas As New List(Of CalculadoraDeLucroDeVendas)


        Ler_os_kampos_da_Base_de_dados.Read()
        Dim IVA As Double = 0
        If IsDBNull(Ler_os_kampos_da_Base_de_dados.Item(0)) Then
            IVA = 0
        Else
            IVA = Ler_os_kampos_da_Base_de_dados.Item(0)
        End If
        Conexao_Base_de_dados.Close()
        Return IVA
        End Using
    End Function

    ''' <summary>
    ''' Sums ValorVenda alone over all rows; the query subtracts no tax, discount or cost.
    ''' </summary>
    Public Function BUSCAR_VENDA_TOTAL_SEM_IVA() As Double
        ' fazer ligação a base de dados e abrir essa ligação
        Using Conexao_Base_de_dados As New OleDb.OleDbConnection
        Dim Executar_comando As New OleDb.OleDbCommand
        Conexao_Base_de_dados.ConnectionString = String_de_conexao_local80
        Conexao_Base_de_dados.Open()

        Dim SQL_com_where As String = ""
        Dim seleccionar As String = "sum(V.ValorVenda)"
        Dim Ligar_sql_com_comando As String
        Ligar_sql_com_comando = "SELECT " & seleccionar & " FROM tb03VendasMercadoria as V" & "" & SQL_com_where & ""

        Executar_comando.CommandText = Ligar_sql_com_comando
        Executar_comando.CommandType = CommandType.Text
        Executar_comando.Connection = Conexao_Base_de_dados

        Dim Ler_os_kampos_da_Base_de_dados As OleDbDataReader = Executar_comando.ExecuteReader
        Dim Total_lista_De_vendas As New List(Of CalculadoraDeLucroDeVendas)


        Ler_os_kampos_da_Base_de_dados.Read()
        Dim Venda_Total_sem_IVA As Double = 0
        If IsDBNull(Ler_os_kampos_da_Base_de_dados.Item(0)) Then
            Venda_Total_sem_IVA = 0
        Else
            Venda_Total_sem_IVA = Ler_os_kampos_da_Base_de_dados.Item(0)
        End If
        Conexao_Base_de_dados.Close()
        Return Venda_Total_sem_IVA
        End Using
    End Function
    ''' <summary>
    ''' Sums DescontoComercial over all rows, which is a different column from the V.Desconto that
    ''' Listar reads.
    ''' </summary>
    Public Function BUSCAR_TOTAL_DESCONTOS() As Double
        ' fazer ligação a base de dados e abrir essa ligação
        Using Conexao_Base_de_dados As New OleDb.OleDbConnection
        Dim Executar_comando As New OleDb.OleDbCommand
        Conexao_Base_de_dados.ConnectionString = String_de_conexao_local80
        Conexao_Base_de_dados.Open()

        Dim SQL_com_where As String = ""
        Dim seleccionar As String = "sum(V.DescontoComercial)"
        Dim Ligar_sql_com_comando As String
        Ligar_sql_com_comando = "SELECT " & seleccionar & " FROM tb03VendasMercadoria as V" & "" & SQL_com_where & ""

        Executar_comando.CommandText = Ligar_sql_com_comando
        Executar_comando.CommandType = CommandType.Text
        Executar_comando.Connection = Conexao_Base_de_dados

        Dim Ler_os_kampos_da_Base_de_dados As OleDbDataReader = Executar_comando.ExecuteReader
        Dim Total_lista_De_vendas As New List(Of CalculadoraDeLucroDeVendas)


        Ler_os_kampos_da_Base_de_dados.Read()
        Dim Total_Desconto As Double = 0
        If IsDBNull(Ler_os_kampos_da_Base_de_dados.Item(0)) Then
            Total_Desconto = 0
        Else
            Total_Desconto = Ler_os_kampos_da_Base_de_dados.Item(0)
        End If
        Conexao_Base_de_dados.Close()
        Return Total_Desconto
        End Using
    End Function
    ''' <summary>
    ''' Sums ValorVenda minus CMV row by row: sales of 500 and 300 with costs 320 and 200 give 180
    ''' plus 100, so 280. A row with either value null is left out entirely, so the result can
    ''' differ from BUSCAR_VENDA_TOTAL_SEM_IVA minus BUSCAR_CMV.
    ''' </summary>
    Public Function BUSCAR_lucro() As Double
        ' fazer ligação a base de dados e abrir essa ligação
        Using Conexao_Base_de_dados As New OleDb.OleDbConnection
        Dim Executar_comando As New OleDb.OleDbCommand
        Conexao_Base_de_dados.ConnectionString = String_de_conexao_local80
        Conexao_Base_de_dados.Open()

        Dim SQL_com_where As String = ""
        Dim seleccionar As String = "sum(V.ValorVenda-V.CMV)"
        Dim Ligar_sql_com_comando As String
        Ligar_sql_com_comando = "SELECT " & seleccionar & " FROM tb03VendasMercadoria as V" & "" & SQL_com_where & ""

        Executar_comando.CommandText = Ligar_sql_com_comando
        Executar_comando.CommandType = CommandType.Text
        Executar_comando.Connection = Conexao_Base_de_dados

        Dim Ler_os_kampos_da_Base_de_dados As OleDbDataReader = Executar_comando.ExecuteReader
        Dim Total_lista_De_vendas As New List(Of CalculadoraDeLucroDeVendas)


        Ler_os_kampos_da_Base_de_dados.Read()
        Dim lucro As Double = 0
        ' The sum is null only when no row has both values, in which case 0 is returned.
        If IsDBNull(Ler_os_kampos_da_Base_de_dados.Item(0)) Then
            lucro = 0
        Else
            lucro = Ler_os_kampos_da_Base_de_dados.Item(0)
        End If
        Conexao_Base_de_dados.Close()
        Return lucro
        End Using
    End Function
End Class
