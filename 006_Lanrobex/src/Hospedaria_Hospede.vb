' Stores and reads guest records in the tb04Hospedes table through OLE DB, each object holding one
' guest's fields plus the connection string it was built with. ADICIONAR inserts a row under a
' code built from a number obtained from Buscas, ACTUALIZAR_ESTADO_DO_HOSPEDE changes the Estado
' column of one row, and the two read methods copy selected columns into new Hospedaria_Hospede
' objects by column position. Every method opens its own connection from the stored string, so no
' connection is shared between calls. All SQL uses positional ? placeholders, so parameters must
' be added in the same order as their placeholders.
Imports System.Data.OleDb
Imports Torvalor


Public Class Hospedaria_Hospede

    ''' <summary>
    ''' LISTAR_CLIENTES leaves this unset; BUSCAR_UM_CLIENTE assigns the integer 0, which is stored
    ''' as the text "0".
    ''' </summary>
    Public Property Numero As String
    Public Property Codigo_Hospede As String
    Public Property Codigo_Categoria As String


    Public Property Nome As String
    Public Property BI As String

    ''' <summary>
    ''' Entry and exit times are kept as separate hour and minute integers next to the dates,
    ''' matching the separate HoraEntrada, MinutoEntrada, HoraSaida and MinutoSaida columns this
    ''' class writes and reads.
    ''' </summary>
    Public Property DataEntrada As Date
    Public Property DataSaida As Date
    Public Property HoraEntrada As Integer
    Public Property HoraSaida As Integer
    Public Property MinutoEntrada As Integer
    Public Property MinutoSaida As Integer

    Public Property Comentario As String

    ''' <summary>
    ''' Connection string given to every OleDbConnection this object opens, and passed on to each
    ''' Hospedaria_Hospede that the read methods create.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Inserts one guest row. String arguments that are Nothing are written as empty strings, while
    ''' dates and integers go in as given. A confirmation message box is shown once the command has
    ''' run.
    ''' </summary>
    Public Sub ADICIONAR(ByVal CodigoCaixa50 As String, _
                           ByVal Codigo_Cat50 As String, _
                     ByVal Nome50 As String, _
                     ByVal Bilhete50 As String, _
                     ByVal DataEntrada50 As Date, _
                     ByVal dataSaida50 As Date, _
                     ByVal Hora_Entrada50 As Integer, _
                     ByVal Hora_Saida50 As Integer, _
                     ByVal MinutoEntrada50 As Integer, _
                     ByVal Minuto_Saida50 As Integer, _
                     ByVal Comentario50 As String, _
                     ByVal Username50 As String, _
                     ByVal Codigo_Quarto50 As String, _
                     ByVal CodigoCliente50 As String, _
                     ByVal Estado50 As String)

        ' The number from Buscas.BUSCAR_NOVA_NUMERACAO for tb04Hospedes.Numeracao is stored in
        ' Numeracao and also used to build the guest code. It is appended after the fixed "Cli0"
        ' with no padding, so 7 gives "Cli07" and 12 gives "Cli012".
        Dim saber_numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb04Hospedes", "Numeracao")
        Dim Codigo As String = "Cli0" & saber_numeracao
        Dim con69 As New OleDbConnection
        Dim cmd17 As New OleDbCommand
        con69.ConnectionString = String_de_conexao_local80
        con69.Open()
        ' The Finally closes the connection even if building or running the insert throws.
        Try
        Dim CAMPO As String = "Numeracao, CodigoCategoriaHospede, CodigoHospede, CodigoCaixa, Nome, BI, DataEntrada, DataSaida, HoraEntrada, HoraSaida, MinutoEntrada, MinutoSaida, Comentario, Username, CodigoQuarto, CodigoCliente, Estado"
        Dim VALORES As String
        ' The two pieces hold 6 and 11 placeholders, 17 in all, one for each column listed in
        ' CAMPO. Adding a column means adding a ? here and a parameter below in the matching
        ' position.
        Dim VALORES1 As String = "?, ?, ?, ?, ?, ?,"
        Dim VALORES2 As String = " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"
        VALORES = VALORES1 & VALORES2

        Dim cmdText As String = "INSERT INTO tb04Hospedes" & " (" & CAMPO & ") VALUES (" & VALORES & ")"
        cmd17.CommandText = cmdText
        cmd17.CommandType = CommandType.Text
        cmd17.Connection = con69
        ' OLE DB binds ? placeholders by position, not by these @ names, so the AddWithValue calls
        ' must stay in the same order as the columns in CAMPO.
        cmd17.Parameters.AddWithValue("@Numeracao", saber_numeracao)
        ' If(x, "") turns a Nothing argument into an empty string, so the column receives ""
        ' rather than a null.
        cmd17.Parameters.AddWithValue("@CodigoCategoriaHospede", If(Codigo_Cat50, ""))
        cmd17.Parameters.AddWithValue("@CodigoHospede", Codigo)
        cmd17.Parameters.AddWithValue("@CodigoCaixa", If(CodigoCaixa50, ""))
        cmd17.Parameters.AddWithValue("@Nome", If(Nome50, ""))
        cmd17.Parameters.AddWithValue("@BI", If(Bilhete50, ""))
        cmd17.Parameters.AddWithValue("@DataEntrada", DataEntrada50)
        cmd17.Parameters.AddWithValue("@DataSaida", dataSaida50)
        cmd17.Parameters.AddWithValue("@HoraEntrada", Hora_Entrada50)
        cmd17.Parameters.AddWithValue("@HoraSaida", Hora_Saida50)
        cmd17.Parameters.AddWithValue("@MinutoEntrada", MinutoEntrada50)
        cmd17.Parameters.AddWithValue("@MinutoSaida", Minuto_Saida50)
        cmd17.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        cmd17.Parameters.AddWithValue("@Username", If(Username50, ""))
        cmd17.Parameters.AddWithValue("@CodigoQuarto", If(Codigo_Quarto50, ""))
        cmd17.Parameters.AddWithValue("@CodigoCliente", If(CodigoCliente50, ""))
        cmd17.Parameters.AddWithValue("@Estado", If(Estado50, ""))
        ' ExecuteReader runs the INSERT and its reader is never read. The success message below
        ' appears only if no exception was thrown.
        Dim reader8 As OleDbDataReader = cmd17.ExecuteReader()
        MessageBox.Show("ADICIONADA COM SUCESSO")
        Finally
            con69.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Sets Estado on the row whose CodigoHospede equals the first argument. If no row matches, the
    ''' UPDATE changes nothing and raises no error.
    ''' </summary>
    Public Sub ACTUALIZAR_ESTADO_DO_HOSPEDE(ByVal CodigoCategoria_Hospede50 As String, ByVal Estado As String)
        Dim con69 As New OleDbConnection
        Dim cmd17 As New OleDbCommand
        con69.ConnectionString = String_de_conexao_local80
        con69.Open()

        Dim VALOR1 As String = ""
        Dim VALOR2 As String = "Estado = ?"
        Dim VALOR3 As String = ""
        Dim VALORES As String = VALOR1 & VALOR2 & VALOR3

        Dim cmdText As String = "UPDATE tb04Hospedes SET " & VALORES & " WHERE CodigoHospede = ?"
        cmd17.CommandText = cmdText
        cmd17.CommandType = CommandType.Text
        cmd17.Connection = con69
        ' Estado is added before the code because its ? comes first, in the SET clause, and the
        ' code's ? comes last, in the WHERE clause.
        cmd17.Parameters.AddWithValue("@Estado", If(Estado, ""))
        cmd17.Parameters.AddWithValue("@CodigoHospede", If(CodigoCategoria_Hospede50, ""))
        Dim reader8 As OleDbDataReader = cmd17.ExecuteReader()
        ' The connection closes only after the message box is dismissed.
        MessageBox.Show("Estado do hóspede actualizado com sucesso!") : con69.Close()
    End Sub

    ''' <summary>
    ''' Returns the guest whose CodigoHospede equals the argument, reading only the first matching
    ''' row. If nothing matches, Read returns False and the first GetString throws, while the
    ''' Finally still closes the connection.
    ''' </summary>
    Public Function BUSCAR_UM_CLIENTE(ByVal Codigo_Categoria_Cliente50 As String) As Hospedaria_Hospede
        Dim con69 As New OleDbConnection
        Dim cmd17 As New OleDbCommand
        con69.ConnectionString = String_de_conexao_local80
        con69.Open()
        Try
        Dim CONDICAO As String = "CodigoHospede = ?"

        ' This column order fixes the reader indexes used below: 0 is the category code, 1 the
        ' guest code, 2 Nome, 3 BI, 4 and 5 the dates, 6 to 9 the hours and minutes, 10
        ' Comentario, and 11 Username, which is selected but never copied.
        Dim CAMPO1 As String = "CodigoCategoriaHospede, CodigoHospede, Nome, BI, DataEntrada, "
        Dim CAMPO2 As String = "DataSaida, HoraEntrada, HoraSaida, MinutoEntrada, MinutoSaida, "
        Dim CAMPO3 As String = "Comentario, Username"
        Dim CAMPO As String = CAMPO1 & CAMPO2 & CAMPO3
        Dim cmdText As String = "SELECT " & CAMPO & " FROM tb04Hospedes" & " WHERE " & CONDICAO & ""
        cmdText = cmdText
        cmd17.CommandText = cmdText : cmd17.CommandType = CommandType.Text : cmd17.Connection = con69
        cmd17.Parameters.AddWithValue("@CodigoHospede", If(Codigo_Categoria_Cliente50, ""))
        Dim reader8 As OleDbDataReader = cmd17.ExecuteReader() : reader8.Read()
        Dim pegar As New Hospedaria_Hospede(String_de_conexao_local80)
        pegar.Numero = 0
        ' GetString, GetDateTime and GetInt32 need non-null values of those exact types, so a
        ' DBNull or a differently typed column in the row makes the read throw.
        pegar.Codigo_Categoria = reader8.GetString(0)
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
        Return pegar
        Finally
            con69.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns every row of tb04Hospedes in the order the provider yields them, and an empty table
    ''' gives an empty list. Numero stays unset on each item.
    ''' </summary>
    Public Function LISTAR_CLIENTES() As List(Of Hospedaria_Hospede)
        Dim con69 As New OleDbConnection
        Dim cmd17 As New OleDbCommand
        con69.ConnectionString = String_de_conexao_local80
        con69.Open()

        Dim CAMPO1 As String = "CodigoCategoriaHospede, CodigoHospede, Nome, BI, DataEntrada, "
        Dim CAMPO2 As String = "DataSaida, HoraEntrada, HoraSaida, MinutoEntrada, MinutoSaida, "
        Dim CAMPO3 As String = "Comentario, Username"
        Dim CAMPO As String = CAMPO1 & CAMPO2 & CAMPO3
        Dim cmdText As String = "SELECT " & CAMPO & " FROM tb04Hospedes"
        cmdText = cmdText
        cmd17.CommandText = cmdText
        cmd17.CommandType = CommandType.Text
        cmd17.Connection = con69

        Dim reader8 As OleDbDataReader = cmd17.ExecuteReader()
        Dim ListaDestaTabela As New List(Of Hospedaria_Hospede)
        Dim contagem As Integer = 0

        ' Each row becomes a new object that shares this object's connection string and is filled
        ' by the same column indexes as BUSCAR_UM_CLIENTE.
        While reader8.Read()
            Dim pegar As New Hospedaria_Hospede(String_de_conexao_local80)
            contagem = contagem + 1
            pegar.Codigo_Categoria = reader8.GetString(0)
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

            ListaDestaTabela.Add(pegar)
        End While

        con69.Close()
        Return ListaDestaTabela
    End Function
  
End Class
