' Reads and writes the labour-cost rows of a package in the OLE DB table tb18ModDoPacote. The
' constructor stores a connection string. Every method opens its own connection from it, runs one
' command with positional "?" parameters, and closes the connection. ADICIONAR takes its row
' number from Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO. The lookup and list methods return new
' instances that share the same connection string, and Valor_total_do_MOD sums the Valor column
' for one package.
Imports System.Data.OleDb
Imports System.Windows.Forms
Public Class MaoDeObraDoPacote
    Public Property Numeracao As Integer
    Public Property Codigo_Gasto As String
    Public Property Id_Cliente As String
    Public Property Id_Pacote As String
    Public Property Id_Movimento As String
    Public Property Valor As Double
    Public Property Historico As String
    ''' <summary>
    ''' Set once by the constructor and copied into every instance that Buscar and LISTAR_MODS
    ''' create.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)

        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    Public Sub ADICIONAR(ByVal Designacao50 As String,
                                    ByVal Codigo_Pacote50 As String,
                                       ByVal Valor50 As Double,
                                       ByVal Historico50 As String)


        ' The new number and the code built from it are both derived here, so the two always
        ' match: number 7 gives the code "Mod7".
        Dim Numeracao_Final As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb18ModDoPacote", "Numeracao")
        Dim Codigo_Final As String = "Mod" & Numeracao_Final


        Dim Coneccao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Sql, Sql_Codigo, Sql_Valores As String


        Coneccao.ConnectionString = String_de_conexao_local80
        Coneccao.Open()


        Sql_Codigo = "Numeracao, CodigoModDoPacote, CodigoFuncionario, CodigoPacote, Valor, Historico"

        ' The number and code go into the SQL text as literals. For 7 this gives "7, 'Mod7', ?, ?,
        ' ?, ?", and the four "?" are the only bound values.
        Sql_Valores = "" & Numeracao_Final & ", '" & Codigo_Final & "', ?, ?, ?, ?"

        Sql = "INSERT INTO tb18ModDoPacote (" & Sql_Codigo & ") VALUES (" & Sql_Valores & ")"

        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Coneccao
        ' OLE DB binds "?" by position, so these four must stay in column order:
        ' CodigoFuncionario, CodigoPacote, Valor, Historico. A Nothing string is stored as "".
        Comando.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_Pacote50, ""))
        Comando.Parameters.AddWithValue("?", Valor50)
        Comando.Parameters.AddWithValue("?", If(Historico50, ""))

        Try
            ' The INSERT runs through ExecuteReader. If it throws, the message is skipped and the
            ' Finally block still closes the connection.
            Dim Leitor As OleDbDataReader = Comando.ExecuteReader

            MessageBox.Show("Gasto adicionada com sucesso!")

        Finally
            Coneccao.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Looks up one row by CodigoModDoPacote and returns it as a new instance. Id_Cliente is filled
    ''' from CodigoFuncionario.
    ''' </summary>
    Public Function Buscar(ByVal Codigo_Gasto50 As String) As MaoDeObraDoPacote

        Dim Coneccao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Sql_Codigo, Sql, Sql_Condição As String

        Coneccao.ConnectionString = String_de_conexao_local80
        Coneccao.Open()

        Sql_Codigo = "CodigoModDoPacote, CodigoFuncionario, CodigoPacote, CodigoMovimento, Valor, Historico"
        Sql_Condição = "CodigoModDoPacote = ?"

        Sql = "SELECT " & Sql_Codigo & " FROM tb18ModDoPacote WHERE " & Sql_Condição & ""
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Coneccao
        Comando.Parameters.AddWithValue("?", If(Codigo_Gasto50, ""))

        Try
            Dim Leitor As OleDbDataReader = Comando.ExecuteReader

            ' The result of Read is not checked. When no row matches, the Get calls below throw,
            ' and the Finally block still closes the connection.
            Leitor.Read()
            Dim Objecto_Gasto As New MaoDeObraDoPacote(Me.String_de_conexao_local80)
            Objecto_Gasto.Codigo_Gasto = Leitor.GetString(0)
            Objecto_Gasto.Id_Cliente = Leitor.GetString(1)
            Objecto_Gasto.Id_Pacote = Leitor.GetString(2)
            ' CodigoMovimento is read only here. ADICIONAR never writes it, so a row it inserted
            ' leaves that column empty.
            Objecto_Gasto.Id_Movimento = Leitor.GetString(3)
            Objecto_Gasto.Valor = Leitor.GetDouble(4)
            Objecto_Gasto.Historico = Leitor.GetString(5)

            Return Objecto_Gasto
        Finally
            Coneccao.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns only the Historico of the row with the given code. It gets the same no-row behaviour
    ''' as Buscar, because Read is not checked before GetString.
    ''' </summary>
    Public Function BUSCAR_HISTORICO_DE_UMA_MOD(ByVal Id_Gasto50 As String) As String



        Dim Coneccao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Sql As String

        Coneccao.ConnectionString = String_de_conexao_local80
        Coneccao.Open()


        Sql = "SELECT Historico FROM tb18ModDoPacote WHERE CodigoModDoPacote = ?"
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Coneccao
        Comando.Parameters.AddWithValue("?", If(Id_Gasto50, ""))


        Dim Resultado_Codigo_Vinculo As String = Nothing

        Try
            Dim Leitor As OleDbDataReader = Comando.ExecuteReader

            Leitor.Read()

            Resultado_Codigo_Vinculo = Leitor.GetString(0)

        Finally
            Coneccao.Close()
        End Try



        'Fim

        Return Resultado_Codigo_Vinculo

    End Function

    ''' <summary>
    ''' Returns every row of one package, in whatever order the database gives, since there is no
    ''' ORDER BY. If no rows match, the list is empty.
    ''' </summary>
    Public Function LISTAR_MODS(ByVal Id_pacote50 As String) As List(Of MaoDeObraDoPacote)

        Dim CONECCAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand
        Dim Sql_codigos, Sql_ordem, SQL_FINAL As String

        CONECCAO.ConnectionString = String_de_conexao_local80
        CONECCAO.Open()

        Sql_codigos = "CodigoModDoPacote, CodigoFuncionario, CodigoPacote, Valor, Historico"

        Sql_ordem = "CodigoPacote = ?"

        SQL_FINAL = "SELECT " & Sql_codigos & " FROM tb18ModDoPacote where " & Sql_ordem & ""

        COMANDO.CommandText = SQL_FINAL
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONECCAO
        COMANDO.Parameters.AddWithValue("?", If(Id_pacote50, ""))

        Dim LEITOR As OleDbDataReader = COMANDO.ExecuteReader

        Dim Lista_de_pacotes As New List(Of MaoDeObraDoPacote)

        Dim Contador As Integer = 0

        While LEITOR.Read 'Ler linha por linha

            Contador += 1

            Dim Objecto_pacote As New MaoDeObraDoPacote(Me.String_de_conexao_local80)
            'Aqui é onde devem ser guardados os dados vindos na BDD
            Objecto_pacote.Codigo_Gasto = LEITOR.GetString(0)
            Objecto_pacote.Id_Cliente = LEITOR.GetString(1)
            Objecto_pacote.Id_Pacote = LEITOR.GetString(2)
            Objecto_pacote.Valor = LEITOR.GetDouble(3)
            Objecto_pacote.Historico = LEITOR.GetString(4)
            Lista_de_pacotes.Add(Objecto_pacote)


        End While

        CONECCAO.Close()

        Return Lista_de_pacotes

    End Function


    ''' <summary>
    ''' Adds up Valor over all rows of the package. With no rows the result is 0, and rows of 1500
    ''' and 250.5 give 1750.5.
    ''' </summary>
    Public Function Valor_total_do_MOD(ByVal Id_pacote50 As String) As Double

        Dim CONECCAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand
        Dim Sql_codigos, Sql_ordem, SQL_FINAL As String

        CONECCAO.ConnectionString = String_de_conexao_local80
        CONECCAO.Open()

        Sql_codigos = "Valor"

        Sql_ordem = "CodigoPacote = ?"

        SQL_FINAL = "SELECT " & Sql_codigos & " FROM tb18ModDoPacote where " & Sql_ordem & ""

        COMANDO.CommandText = SQL_FINAL
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONECCAO
        COMANDO.Parameters.AddWithValue("?", If(Id_pacote50, ""))

        Dim LEITOR As OleDbDataReader = COMANDO.ExecuteReader

        Dim Lista_de_pacotes As New List(Of MaoDeObraDoPacote)

        Dim Valor_total As Double = 0

        Dim Valor As Double
        While LEITOR.Read 'Ler linha por linha

            Valor = LEITOR.GetDouble(0)

            Valor_total += Valor

        End While

        CONECCAO.Close()

        Return Valor_total

    End Function


End Class
