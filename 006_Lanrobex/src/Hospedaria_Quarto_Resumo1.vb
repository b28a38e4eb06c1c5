''' <summary>
''' Reads every row of TB04Quartos through OleDb and turns each row into a new instance of this
''' class. Each new instance gets the same connection string, so it can run the listing again. A
''' caller builds one instance with a connection string and calls LISTAR_QUARTOS to get the rows as
''' a list.
''' </summary>
Public Class Hospedaria_Quarto_Resumo1
    Public Property Id As String
    Public Property DESIGNAÇÃO As String
    Public Property ESTADO As String
    Public Property IMAGEM As iTextSharp.text.Image
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' The connection string is stored privately and passed on to every object the listing creates.
    ''' </summary>
    Sub New(String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public Function LISTAR_QUARTOS() As List(Of Hospedaria_Quarto_Resumo1)
        Dim CONEXAO As OleDb.OleDbConnection
        CONEXAO = New OleDb.OleDbConnection()
        Dim COMANDO As OleDb.OleDbCommand
        COMANDO = New OleDb.OleDbCommand()
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()

        'FILTRO
        Dim Campos As String
        Campos = "CodigoQuarto, Designacao, Estado"
        Dim Campos1 As String = ""

        'CRİAR A PESQUİSA ATRAVEÇ DAS VARIAVEİS

        Dim Campos_Fim As String = Campos & Campos1
        ' The column order here fixes the reader indexes 0 to 2 used in the loop: code,
        ' Designacao, Estado.
        Dim PESQUISA = "SELECT " & Campos_Fim & " FROM TB04Quartos"

        Dim COMANDO_TEXTO As String
        COMANDO_TEXTO = PESQUISA
        COMANDO.CommandText = COMANDO_TEXTO
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        Dim READER As OleDb.OleDbDataReader
        READER = COMANDO.ExecuteReader
        Dim Lista As New List(Of Hospedaria_Quarto_Resumo1)

        Do While READER.Read()
            Dim Quarto_Resumo1 As Hospedaria_Quarto_Resumo1 = New Hospedaria_Quarto_Resumo1(String_de_conexao_local80)
            ' GetString throws when a value is null or not text, so each of the three columns must
            ' hold text for a row to be mapped.
            Quarto_Resumo1.Id = READER.GetString(0)
            Quarto_Resumo1.DESIGNAÇÃO = READER.GetString(1)
            Quarto_Resumo1.ESTADO = READER.GetString(2)
            Lista.Add(Quarto_Resumo1)
        Loop

        CONEXAO.Close()
        ' An empty table gives an empty list rather than Nothing.
        Return Lista
    End Function
End Class
