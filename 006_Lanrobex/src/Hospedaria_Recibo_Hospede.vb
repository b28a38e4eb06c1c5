''' <summary>
''' Reads every row of Hospedaria_Hospedes and builds one object per row, each carrying the
''' connection string of the instance that listed it. The codes, name, BI and comment are copied as
''' text. The entry and exit dates are read as dates and kept as strings. The room is set to a fixed
''' value.
''' </summary>
Public Class Hospedaria_Recibo_Hospede

    Public Property Numero As String
    Public Property Codigo_Hospede As String
    Public Property Codigo_Categoria As String
    Public Property Nome As String
    Public Property BI As String
    Public Property DataEntrada As String
    Public Property DataSaida As String
    Public Property Comentario As String
    Public Property Quarto As String
    Private Property String_de_conexao_local80 As String
    Sub New(String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public Function LISTAR_CLIENTES() As List(Of Hospedaria_Recibo_Hospede)
        Dim CONEXAO As OleDb.OleDbConnection
        CONEXAO = New OleDb.OleDbConnection()
        Dim COMANDO As OleDb.OleDbCommand
        COMANDO = New OleDb.OleDbCommand()
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()

        'FILTRO
        Dim Campos As String
        ' The three pieces are joined into one column list, so each piece's trailing comma and
        ' space matter. The resulting order sets the reader indexes: 0 to 4 end at DataEntrada, 5
        ' to 9 are DataSaida and the four hour and minute columns, 10 is Comentario and 11 is
        ' Username.
        Campos = "CodigoCategoriaHospede, CodigoHospede, Nome, BI, DataEntrada, "
        Dim Campos1 As String = "DataSaida, HoraEntrada, HoraSaida, MinutoEntrada, MinutoSaida, "
        Dim Campos2 As String = "Comentario, Username"

        'CRİAR A PESQUİSA ATRAVEÇ DAS VARIAVEİS

        Dim Campos_Fim As String = Campos & Campos1 & Campos2
        Dim PESQUISA = "SELECT " & Campos_Fim & " FROM Hospedaria_Hospedes"

        Dim COMANDO_TEXTO As String
        COMANDO_TEXTO = PESQUISA
        COMANDO.CommandText = COMANDO_TEXTO
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        Dim READER As OleDb.OleDbDataReader
        READER = COMANDO.ExecuteReader
        Dim Lista As New List(Of Hospedaria_Recibo_Hospede)

        Dim Numero = 0
        Do While READER.Read()
            Numero = Numero + 1

            Dim Hospedaria_IR1 As Hospedaria_Recibo_Hospede

            Dim HoraDataEntada As Integer
            Dim HoraDataSaida As Integer
            Dim Minuto_Entrada As Integer
            Dim Minuto_Saida As Integer

            Hospedaria_IR1 = New Hospedaria_Recibo_Hospede(String_de_conexao_local80)
            Hospedaria_IR1.Codigo_Categoria = READER.GetString(0)
            Hospedaria_IR1.Codigo_Hospede = READER.GetString(1)
            Hospedaria_IR1.Nome = READER.GetString(2)
            Hospedaria_IR1.BI = READER.GetString(3)

            ' GetDateTime returns a Date, and assigning it to the String properties converts it to
            ' text in the current culture's date format.
            Hospedaria_IR1.DataEntrada = READER.GetDateTime(4)
            Hospedaria_IR1.DataSaida = READER.GetDateTime(5)
            ' Indexes 6 to 9 must be 32-bit integer columns, otherwise GetInt32 throws.
            HoraDataEntada = READER.GetInt32(6)
            HoraDataSaida = READER.GetInt32(7)
            Minuto_Entrada = READER.GetInt32(8)
            Minuto_Saida = READER.GetInt32(9)
            Hospedaria_IR1.Comentario = READER.GetString(10)
            ' Every returned row gets the fixed room value "005" instead of a value read from the
            ' table.
            Hospedaria_IR1.Quarto = "005"
            Lista.Add(Hospedaria_IR1)
        Loop

        CONEXAO.Close()
        Return Lista
    End Function
End Class
