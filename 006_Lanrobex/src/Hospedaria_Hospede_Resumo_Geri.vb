' Builds display rows for guests from tb04Hospedes, adding the room's name and a running number to
' the stored columns. Each method opens its own OLE DB connection from the string given to the
' constructor, selects the same 14 columns, and maps them by position into new
' Hospedaria_Hospede_Resumo_Geri objects. A Hotel_Quarto created with the same connection string
' turns the room code read from each row into a name. CATEGORIA gets dashes instead of a value
' from the row. The single-row lookup returns one object, and the three list methods differ only
' in their WHERE clause and number their rows from 1.
Imports System.Data.OleDb
Imports Torvalor


Public Class Hospedaria_Hospede_Resumo_Geri

    ''' <summary>
    ''' Row number for display. The list methods set 1, 2, 3 and so on in read order, and
    ''' BUSCAR_UM_CLIENTE_POR_CODIGO sets 0, which is stored as the text "0".
    ''' </summary>
    Public Property Nº As String
    Public Property Codigo_Hospede As String
    ''' <summary>
    ''' Every method here fills this with a run of dashes, not with the category code read from
    ''' column 0.
    ''' </summary>
    Public Property CATEGORIA As String

    ''' <summary>
    ''' Holds the room name returned by Hotel_Quarto.BUSCAR_NOME_DE_UM_QUARTO for the row's
    ''' CodigoQuarto, not the code itself.
    ''' </summary>
    Public Property Quarto As String

    Public Property Nome As String
    Public Property BI As String

    Public Property DataEntrada As Date
    Public Property DataSaida As Date
    Public Property HoraEntrada As Integer
    Public Property HoraSaida As Integer
    Public Property MinutoEntrada As Integer
    Public Property MinutoSaida As Integer

    ''' <summary>
    ''' Tempo and Unidade_T are not assigned by any method in this class.
    ''' </summary>
    Public Property Tempo As Integer
    Public Property Unidade_T As String

    Public Property Comentario As String
    Public Property Estado As String

    ''' <summary>
    ''' Connection string used for every connection opened here, and handed to each Hotel_Quarto and
    ''' result object created.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns the guest whose CodigoHospede equals the argument, taking only the first matching
    ''' row. If none matches, Read returns False, the first GetString throws, and the Finally still
    ''' closes the connection.
    ''' </summary>
    Public Function BUSCAR_UM_CLIENTE_POR_CODIGO(ByVal Codigo_Categoria_Cliente50 As String) As Hospedaria_Hospede_Resumo_Geri

        Dim P_Quarto As New Hotel_Quarto(String_de_conexao_local80)

        Dim con69 As New OleDbConnection
        Dim cmd17 As New OleDbCommand
        con69.ConnectionString = String_de_conexao_local80
        con69.Open()
        Dim CONDICAO As String = "CodigoHospede = ?"

        Dim CAMPO1 As String = "CodigoCategoriaHospede, CodigoHospede, Nome, BI, DataEntrada, "
        Dim CAMPO2 As String = "DataSaida, HoraEntrada, HoraSaida, MinutoEntrada, MinutoSaida, "
        ' Adds CodigoQuarto and Estado after Username, so they sit at indexes 12 and 13 below.
        ' Username at index 11 is selected but skipped.
        Dim CAMPO3 As String = "Comentario, Username, CodigoQuarto, Estado"

        Dim CAMPO As String = CAMPO1 & CAMPO2 & CAMPO3
        Dim cmdText As String = "SELECT " & CAMPO & " FROM tb04Hospedes" & " WHERE " & CONDICAO & ""

        Dim Quarto_Ref As String
        Try
        cmdText = cmdText
        cmd17.CommandText = cmdText : cmd17.CommandType = CommandType.Text : cmd17.Connection = con69
        cmd17.Parameters.AddWithValue("@CodigoHospede", If(Codigo_Categoria_Cliente50, ""))
        Dim reader8 As OleDbDataReader = cmd17.ExecuteReader() : reader8.Read()
        Dim pegar As New Hospedaria_Hospede_Resumo_Geri(String_de_conexao_local80)
        pegar.Nº = 0
        ' The argument is ByVal, so overwriting it with column 0 changes only the local copy.
        ' Neither the caller's value nor the returned object is affected.
        Codigo_Categoria_Cliente50 = reader8.GetString(0)
        pegar.CATEGORIA = "--------"
        pegar.Codigo_Hospede = reader8.GetString(1)
        pegar.Nome = reader8.GetString(2)
        pegar.BI = reader8.GetString(3)
        pegar.DataEntrada = reader8.GetDateTime(4)
        pegar.DataSaida = reader8.GetDateTime(5)

        pegar.HoraEntrada = reader8.GetInt32(6)
        pegar.HoraSaida = reader8.GetInt32(7)
        pegar.MinutoEntrada = reader8.GetInt32(8)
        pegar.MinutoSaida = reader8.GetInt32(9)
        pegar.Comentario = reader8.GetString(10)
        ' Column 12 is the room code. It must be non-null text, since GetString throws on DBNull.
        Quarto_Ref = reader8.GetString(12)
        pegar.Estado = reader8.GetString(13)
        ' Converts the room code to a name through Hotel_Quarto. Whatever that call returns is
        ' stored as is, and anything it throws passes to the caller after the Finally closes the
        ' connection.
        pegar.Quarto = P_Quarto.BUSCAR_NOME_DE_UM_QUARTO(Quarto_Ref)

        Return pegar
        Finally
        con69.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns all rows, numbered from 1 in read order, and an empty table gives an empty list. The
    ''' Finally closes the connection both after the list is returned and when any step throws.
    ''' </summary>
    Public Function LISTAR_TODOS_CLIENTES() As List(Of Hospedaria_Hospede_Resumo_Geri)
        Dim P_Quarto As New Hotel_Quarto(String_de_conexao_local80)
        Dim con69 As New OleDbConnection
        Dim cmd17 As New OleDbCommand
        con69.ConnectionString = String_de_conexao_local80
        con69.Open()

        Dim CAMPO1 As String = "CodigoCategoriaHospede, CodigoHospede, Nome, BI, DataEntrada, "
        Dim CAMPO2 As String = "DataSaida, HoraEntrada, HoraSaida, MinutoEntrada, MinutoSaida, "
        Dim CAMPO3 As String = "Comentario, Username, CodigoQuarto, Estado"

        Dim CAMPO As String = CAMPO1 & CAMPO2 & CAMPO3
        Dim cmdText As String = "SELECT " & CAMPO & " FROM tb04Hospedes"
        Try
        cmdText = cmdText
        cmd17.CommandText = cmdText
        cmd17.CommandType = CommandType.Text
        cmd17.Connection = con69

        Dim reader8 As OleDbDataReader = cmd17.ExecuteReader()
        Dim ListaDestaTabela As New List(Of Hospedaria_Hospede_Resumo_Geri)
        Dim contagem As Integer = 0

        While reader8.Read()
            Dim pegar As New Hospedaria_Hospede_Resumo_Geri(String_de_conexao_local80)
            Dim Codigo_Categoria_H As String
            Dim Quarto_Ref As String
            ' contagem counts the rows read so far, so with three rows Nº becomes 1, 2 and 3.
            contagem = contagem + 1
            pegar.Nº = contagem
            Codigo_Categoria_H = reader8.GetString(0)

            pegar.CATEGORIA = "-------"
            pegar.Codigo_Hospede = reader8.GetString(1)
            pegar.Nome = reader8.GetString(2)
            pegar.BI = reader8.GetString(3)

            pegar.DataEntrada = reader8.GetDateTime(4)
            pegar.DataSaida = reader8.GetDateTime(5)

            pegar.HoraEntrada = reader8.GetInt32(6)
            pegar.HoraSaida = reader8.GetInt32(7)
            pegar.MinutoEntrada = reader8.GetInt32(8)
            pegar.MinutoSaida = reader8.GetInt32(9)
            pegar.Comentario = reader8.GetString(10)
            Quarto_Ref = reader8.GetString(12)
            pegar.Estado = reader8.GetString(13)
            ' One Hotel_Quarto lookup is made per row, so n guests mean n room-name calls while
            ' this reader is still open.
            pegar.Quarto = P_Quarto.BUSCAR_NOME_DE_UM_QUARTO(Quarto_Ref)

            ListaDestaTabela.Add(pegar)
        End While

        Return ListaDestaTabela
        Finally
        con69.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the guests whose Nome contains the given text anywhere, numbered from 1, with an
    ''' empty list when none match.
    ''' </summary>
    Public Function LISTAR_CLIENTES_POR_NOME(ByVal Nome50 As String) As List(Of Hospedaria_Hospede_Resumo_Geri)

        Dim P_Quarto As New Hotel_Quarto(String_de_conexao_local80)
        Dim con69 As New OleDbConnection
        Dim cmd17 As New OleDbCommand
        con69.ConnectionString = String_de_conexao_local80
        con69.Open()
        Dim CONDICAO As String = "Nome LIKE ?"
        Dim CAMPO1 As String = "CodigoCategoriaHospede, CodigoHospede, Nome, BI, DataEntrada, "
        Dim CAMPO2 As String = "DataSaida, HoraEntrada, HoraSaida, MinutoEntrada, MinutoSaida, "
        Dim CAMPO3 As String = "Comentario, Username, CodigoQuarto, Estado"

        Dim CAMPO As String = CAMPO1 & CAMPO2 & CAMPO3
        Dim cmdText As String = "SELECT " & CAMPO & " FROM tb04Hospedes" & " WHERE " & CONDICAO & ""
        cmdText = cmdText
        cmd17.CommandText = cmdText
        cmd17.CommandType = CommandType.Text
        cmd17.Connection = con69
        ' The text is wrapped in % wildcards for a contains-match, so "abc" becomes "%abc%" and
        ' matches "xabcx". A Nothing argument concatenates as an empty string, giving "%%", which
        ' matches every row whose Nome is not null.
        cmd17.Parameters.AddWithValue("@Nome", "%" & Nome50 & "%")

        Dim reader8 As OleDbDataReader = cmd17.ExecuteReader()
        Dim ListaDestaTabela As New List(Of Hospedaria_Hospede_Resumo_Geri)
        Dim contagem As Integer = 0

        While reader8.Read()
            Dim pegar As New Hospedaria_Hospede_Resumo_Geri(String_de_conexao_local80)
            Dim Codigo_Categoria_H As String
            Dim Quarto_Ref As String
            contagem = contagem + 1
            pegar.Nº = contagem
            Codigo_Categoria_H = reader8.GetString(0)
            pegar.CATEGORIA = "-------"
            pegar.Codigo_Hospede = reader8.GetString(1)
            pegar.Nome = reader8.GetString(2)
            pegar.BI = reader8.GetString(3)

            pegar.DataEntrada = reader8.GetDateTime(4)
            pegar.DataSaida = reader8.GetDateTime(5)

            pegar.HoraEntrada = reader8.GetInt32(6)
            pegar.HoraSaida = reader8.GetInt32(7)
            pegar.MinutoEntrada = reader8.GetInt32(8)
            pegar.MinutoSaida = reader8.GetInt32(9)
            pegar.Comentario = reader8.GetString(10)
            Quarto_Ref = reader8.GetString(12)
            pegar.Estado = reader8.GetString(13)
            pegar.Quarto = P_Quarto.BUSCAR_NOME_DE_UM_QUARTO(Quarto_Ref)

            ListaDestaTabela.Add(pegar)
        End While

        ' The connection closes here only after every row, and its room lookup, has been read.
        con69.Close()
        Return ListaDestaTabela
    End Function

    ''' <summary>
    ''' Uses the same query and mapping as BUSCAR_UM_CLIENTE_POR_CODIGO, but returns every matching
    ''' row as a list numbered from 1. When nothing matches, the result is an empty list rather than
    ''' an exception.
    ''' </summary>
    Public Function LISTAR_CLIENTES_POR_CODIGO(ByVal Codigo50 As String) As List(Of Hospedaria_Hospede_Resumo_Geri)

        Dim P_Quarto As New Hotel_Quarto(String_de_conexao_local80)
        Dim con69 As New OleDbConnection
        Dim cmd17 As New OleDbCommand
        con69.ConnectionString = String_de_conexao_local80
        con69.Open()
        Dim CONDICAO As String = "CodigoHospede = ?"
        Dim CAMPO1 As String = "CodigoCategoriaHospede, CodigoHospede, Nome, BI, DataEntrada, "
        Dim CAMPO2 As String = "DataSaida, HoraEntrada, HoraSaida, MinutoEntrada, MinutoSaida, "
        Dim CAMPO3 As String = "Comentario, Username, CodigoQuarto, Estado"

        Dim CAMPO As String = CAMPO1 & CAMPO2 & CAMPO3
        Dim cmdText As String = "SELECT " & CAMPO & " FROM tb04Hospedes" & " WHERE " & CONDICAO & ""
        cmdText = cmdText
        cmd17.CommandText = cmdText
        cmd17.CommandType = CommandType.Text
        cmd17.Connection = con69
        ' A Nothing code is sent as an empty string, so it matches only rows whose CodigoHospede
        ' is empty.
        cmd17.Parameters.AddWithValue("@CodigoHospede", If(Codigo50, ""))

        Dim reader8 As OleDbDataReader = cmd17.ExecuteReader()
        Dim ListaDestaTabela As New List(Of Hospedaria_Hospede_Resumo_Geri)
        Dim contagem As Integer = 0

        While reader8.Read()
            Dim pegar As New Hospedaria_Hospede_Resumo_Geri(String_de_conexao_local80)
            Dim Codigo_Categoria_H As String
            Dim Quarto_Ref As String
            contagem = contagem + 1
            pegar.Nº = contagem
            Codigo_Categoria_H = reader8.GetString(0)
            pegar.CATEGORIA = "-------"
            pegar.Codigo_Hospede = reader8.GetString(1)
            pegar.Nome = reader8.GetString(2)
            pegar.BI = reader8.GetString(3)

            pegar.DataEntrada = reader8.GetDateTime(4)
            pegar.DataSaida = reader8.GetDateTime(5)

            pegar.HoraEntrada = reader8.GetInt32(6)
            pegar.HoraSaida = reader8.GetInt32(7)
            pegar.MinutoEntrada = reader8.GetInt32(8)
            pegar.MinutoSaida = reader8.GetInt32(9)
            pegar.Comentario = reader8.GetString(10)
            Quarto_Ref = reader8.GetString(12)
            ' Estado at index 13 is copied as stored and must be non-null text for GetString to
            ' succeed.
            pegar.Estado = reader8.GetString(13)
            pegar.Quarto = P_Quarto.BUSCAR_NOME_DE_UM_QUARTO(Quarto_Ref)

            ListaDestaTabela.Add(pegar)
        End While

        con69.Close()
        Return ListaDestaTabela
    End Function

End Class
