' Builds customer statistics by grouping the tb01Clientes table and counting the rows in each
' group, largest groups first. Each shared function opens its own OLE DB connection from the
' common connection string and runs one GROUP BY query limited by TOP. Each result row becomes an
' instance whose two public fields hold the group label and its count. The province and date-range
' functions return the raw province code as the label, the city function returns the city text,
' and the category function replaces the category code with a name from a lookup object. The
' functions do not depend on one another, so they can be called in any order.
Imports System.Data.OleDb
Public Class EstatisticaUniversalDeClientes
    ''' <summary>
    ''' Group label for one result row: a province code, a category name or a city name, depending
    ''' on which function filled it.
    ''' </summary>
    Public NomeDaaClasse As String
    ''' <summary>
    ''' Number of customers counted in that group.
    ''' </summary>
    Public Quantidade As Integer

    '--------------------------POR PROVINCIA-----------------------------------'                
    Public Shared Function LISTAR_TODOS_CLIENTES_POR_PROVINCIA(ByVal TopDeProvincias50 As Integer) As List(Of EstatisticaUniversalDeClientes)
        Dim Cliente As EstatisticaUniversalDeClientes
        Dim Banco As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim LeitorDeDados As OleDbDataReader
        Dim SQL_Comando As String
        Dim Campos As String
        Dim CamposGuardadosNumaString As String

        Dim Condicao As String
        Banco.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Banco.Open()

        ' Stays blank here, but it is concatenated straight after the table name, so any filter
        ' put here must start with a space and come before GROUP BY.
        Condicao = ""
        'string
        Campos = "CodigoProvincia, COUNT(CodigoCliente)"

        ' Groups are ordered by count so TOP keeps the provinces with the most customers.
        SQL_Comando = "SELECT TOP " & TopDeProvincias50 & " " & Campos & " FROM tb01Clientes" & Condicao & " Group BY CodigoProvincia ORDER BY COUNT(CodigoCliente) DESC"
        Comando.CommandText = SQL_Comando
        Comando.CommandType = CommandType.Text
        Comando.Connection = Banco

        LeitorDeDados = Comando.ExecuteReader
        Dim Objectos As New List(Of EstatisticaUniversalDeClientes)
        While LeitorDeDados.Read
            Cliente = New EstatisticaUniversalDeClientes
            ' Under implicit conversion, a null province code would fail this assignment; the city
            ' and category functions use Convert.ToString instead.
            Cliente.NomeDaaClasse = LeitorDeDados.Item(0)
            Cliente.Quantidade = LeitorDeDados.Item(1)         
            Objectos.Add(Cliente)
        End While
        ' Closes the connection only after every row has been read, because the reader depends on
        ' it while the loop runs.
        Banco.Close()
        Return Objectos
    End Function
    '------------------------------------------------------------------------'

    '--------------------------POR CATEGORIA-----------------------------------'                
    Public Shared Function LISTAR_TODOS_CLIENTES_POR_CATEGORIA(ByVal TopDeTipos50 As Integer) As List(Of EstatisticaUniversalDeClientes)
        ' One lookup object is created per call and reused for every row below.
        Dim NewClienteCategoria As New Lanrobex.ClienteCategoria(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
        Dim Cliente As EstatisticaUniversalDeClientes
        Dim Banco As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim LeitorDeDados As OleDbDataReader
        Dim SQL_Comando As String
        Dim Campos As String
        Dim CamposGuardadosNumaString As String

        Dim Condicao As String
        Banco.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Banco.Open()

        Condicao = ""
        'string
        Campos = "CodigoCategoriaCliente, COUNT(CodigoCategoriaCliente)"

        ' With the Access engine, TOP keeps every row tied at the cutoff count. With TOP 3 and
        ' counts 40, 25, 10, 10, four rows come back.
        SQL_Comando = "SELECT TOP " & TopDeTipos50 & " " & Campos & " FROM tb01Clientes" & Condicao & " Group BY CodigoCategoriaCliente ORDER BY COUNT(CodigoCategoriaCliente) DESC"
        Comando.CommandText = SQL_Comando
        Comando.CommandType = CommandType.Text
        Comando.Connection = Banco

        LeitorDeDados = Comando.ExecuteReader
        Dim Objectos As New List(Of EstatisticaUniversalDeClientes)
        While LeitorDeDados.Read
            Cliente = New EstatisticaUniversalDeClientes
            Dim Nome As String = Convert.ToString(LeitorDeDados.Item(0))
            Cliente.Quantidade = LeitorDeDados.Item(1)
            ' Runs one lookup per grouped row, turning the category code read above into a display
            ' name.
            Cliente.NomeDaaClasse = NewClienteCategoria.BUSCAR_NOME_DE_UMA_CATEGORIA_DE_CLIENTES(Nome)
            Objectos.Add(Cliente)
        End While
        Banco.Close()
        Return Objectos
    End Function
    '------------------------------------------------------------------------'

    '--------------------------POR CIDADE-----------------------------------'                
    Public Shared Function LISTAR_TODOS_CLIENTES_POR_CIDADE(ByVal TopDeTipos50 As Integer) As List(Of EstatisticaUniversalDeClientes)
        Dim NewClienteCategoria As New Lanrobex.ClienteCategoria(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
        Dim Cliente As EstatisticaUniversalDeClientes
        Dim Banco As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim LeitorDeDados As OleDbDataReader
        Dim SQL_Comando As String
        Dim Campos As String
        Dim CamposGuardadosNumaString As String

        Dim Condicao As String
        Banco.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Banco.Open()

        Condicao = ""
        'string
        Campos = "NomeCidade, COUNT(NomeCidade)"

        ' COUNT(NomeCidade) skips nulls, so customers without a city form one group whose count is
        ' 0. That group sorts last instead of showing how many such customers exist.
        SQL_Comando = "SELECT TOP " & TopDeTipos50 & " " & Campos & " FROM tb01Clientes" & Condicao & " Group BY NomeCidade ORDER BY COUNT(NomeCidade) DESC"
        Comando.CommandText = SQL_Comando
        Comando.CommandType = CommandType.Text
        Comando.Connection = Banco

        LeitorDeDados = Comando.ExecuteReader
        Dim Objectos As New List(Of EstatisticaUniversalDeClientes)
        While LeitorDeDados.Read
            Cliente = New EstatisticaUniversalDeClientes
            ' Convert.ToString turns a null city into text instead of failing the conversion.
            Cliente.NomeDaaClasse = Convert.ToString(LeitorDeDados.Item(0))
            Cliente.Quantidade = LeitorDeDados.Item(1)           
            Objectos.Add(Cliente)
        End While
        Banco.Close()
        Return Objectos
    End Function
    '------------------------------------------------------------------------'

    Public Shared Function LISTAR(ByVal Data_Inicio50 As Date, ByVal DataFim50 As Date, ByVal TopBairros50 As Integer) As List(Of EstatisticaUniversalDeClientes)

        Dim Cliente As EstatisticaUniversalDeClientes
        Dim Banco As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim LeitorDeDados As OleDbDataReader
        Dim SQL_Comando As String
        Dim Campos As String
        Dim CamposGuardadosNumaString As String

        Dim Condicao As String
        Banco.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Banco.Open()

        ' BETWEEN includes both ends of the range. CDATE converts the stored value before it is
        ' compared with the two date parameters.
        Condicao = " WHERE CDATE(DataRegisto) BETWEEN ? AND ?"
        'string
        Campos = "CodigoProvincia, COUNT(CodigoCliente)"

        ' Produces the same per-province grouping as the first function, but only counts customers
        ' registered inside the given period.
        SQL_Comando = "SELECT TOP " & TopBairros50 & " " & Campos & " FROM tb01Clientes" & Condicao & " Group BY CodigoProvincia ORDER BY COUNT(CodigoCliente) DESC"
        Comando.CommandText = SQL_Comando
        Comando.CommandType = CommandType.Text
        Comando.Connection = Banco
        ' OLE DB binds the question marks by position and ignores the parameter names, so the
        ' start date must be added before the end date.
        Comando.Parameters.Add("@DataInicio", OleDbType.Date).Value = Data_Inicio50
        Comando.Parameters.Add("@DataFim", OleDbType.Date).Value = DataFim50

        LeitorDeDados = Comando.ExecuteReader
        Dim Objectos As New List(Of EstatisticaUniversalDeClientes)
        While LeitorDeDados.Read
            Cliente = New EstatisticaUniversalDeClientes
            Cliente.NomeDaaClasse = LeitorDeDados.Item(0)
            Cliente.Quantidade = LeitorDeDados.Item(1)
            Objectos.Add(Cliente)
        End While
        Banco.Close()
        ' Returns an empty list when no customer falls in the period, because the loop never runs.
        Return Objectos
    End Function

End Class
