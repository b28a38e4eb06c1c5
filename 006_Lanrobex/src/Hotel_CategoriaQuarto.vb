''' <summary>
''' Manages room categories in tb04CategoriaQuartos through OleDb. ADICIONAR inserts a row numbered
''' by Torvalor.Buscas, ACTUALIZAR updates a row found by category code, and the BUSCAR and LISTAR
''' functions read one row, one field or all rows. Each method opens its own connection from the
''' string given to the constructor and closes it before returning normally. Text values are passed
''' as positional ? parameters, while numbers are joined into the SQL text. Both write methods show
''' a message box once their command has run.
''' </summary>
Public Class Hotel_CategoriaQuarto
    Public Property Numero As String
    Public Property Codigo_Quarto As String
    Public Property Designacao As String
    Public Property Numero_de_Camas As Integer
    Public Property PrecoHora As Double
    Public Property Preco_Dia As Double
    Public Property Comentario As String
    Public Property CMV_Hora As Double
    Public Property CMV_Dia As Double
    ''' <summary>
    ''' Every method uses this connection string, and every object built from a row receives it too.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Sub New(String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public Sub ADICIONAR(Designacao50 As String, Numero_Quartos50 As Integer, Preco_Hora50 As Double, Preco_Dia50 As Double, ByVal Comentario50 As String, CustoMercadoriaHora50 As Double, CustoMercadoriaDia50 As Double)
        ' The next Numeracao value from Torvalor.Buscas supplies both the number and the code. For
        ' example, Novo 7 gives code Q07 and Novo 12 gives Q012, because "Q0" is always put in
        ' front.
        Dim Novo As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb04CategoriaQuartos", "Numeracao")
        Dim Novo_Codigo As String = "Q0" & Novo
        'ABRIR CONECÇĂO COM A BANCO
        Dim Conexao As OleDb.OleDbConnection
        Conexao = New OleDb.OleDbConnection
        Dim comando As OleDb.OleDbCommand
        comando = New OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Campos As String
        Campos = "Numeracao, CodigoCategoriaQuarto, Designacao, NumeroCamas, PrecoHora, PrecoDia, Comentario, CustoMercadoriaHora, CustoMercadoriaDia"

        ' Numero_Quartos50 fills NumeroCamas as bare text. Prices and costs go inside quotes,
        ' converted with the current culture, so 12.5 becomes '12,5' where the comma is the
        ' decimal separator. The two ? placeholders stand for Designacao and Comentario, in that
        ' order.
        Dim Valores As String = "" & Novo & ", '" & Novo_Codigo & "', ?, " & Numero_Quartos50 & "" & ", '" & Preco_Hora50 & "', '" & Preco_Dia50 & "', ?, '" & CustoMercadoriaHora50 & "', '" & CustoMercadoriaDia50 & "'"
        Dim comando_texto As String = "INSERT INTO tb04CategoriaQuartos (" & Campos & ") VALUES (" & Valores & ")"
        comando.CommandText = comando_texto
        comando.CommandType = CommandType.Text
        comando.Connection = Conexao
        ' OleDb binds ? by position, not by name, so Designacao must be added before Comentario to
        ' match Valores. A Nothing value is sent as an empty string.
        comando.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        comando.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        Dim Reader As OleDb.OleDbDataReader
        ' ExecuteReader runs the INSERT; the reader it returns is never read.
        Reader = comando.ExecuteReader
        ' The message appears only if ExecuteReader did not throw.
        MessageBox.Show("ADICIONADA COM SUCESSO")
        Conexao.Close()
    End Sub


    Public Sub ACTUALIZAR(Codigo_Categoria_Qurto50 As String, Designacao50 As String, Numero_Camas50 As Integer, Preco_Hora50 As Double, Preco_Dia50 As Double, ByVal Comentario50 As String, CustoMercadoriaHora50 As Double, CustoMercadoriaDia50 As Double)
        Dim Conexao As OleDb.OleDbConnection
        Conexao = New OleDb.OleDbConnection
        Dim comando As OleDb.OleDbCommand
        comando = New OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Valores As String
        ' CodigoCategoriaQuarto is set to the same value the WHERE filter matches, so the code of
        ' the row never changes here.
        Valores = "CodigoCategoriaQuarto = ?, Designacao = ?,"
        ' The numbers are turned into SQL text with the same culture-dependent conversion as in
        ' ADICIONAR.
        Dim Valores1 As String = "NumeroCamas = " & Numero_Camas50 & ", PrecoHora = '" & Preco_Hora50 & "', PrecoDia = '" & Preco_Dia50 & "'"
        Dim Valores2 As String = ", Comentario = ?, CustoMercadoriaHora = '" & CustoMercadoriaHora50 & "', CustoMercadoriaDia = '" & CustoMercadoriaDia50 & "'"
        Dim Valores_fim As String = Valores & Valores1 & Valores2
        Dim comando_texto As String = "UPDATE tb04CategoriaQuartos SET " & Valores_fim & " WHERE CodigoCategoriaQuarto = ?"

        comando.CommandText = comando_texto
        comando.CommandType = CommandType.Text
        comando.Connection = Conexao
        ' Four positional parameters follow the order of the ? marks in the SQL: code, Designacao,
        ' Comentario, then the WHERE code. The code is added twice because each ? takes its own
        ' value.
        comando.Parameters.AddWithValue("@Codigo", If(Codigo_Categoria_Qurto50, ""))
        comando.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        comando.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        comando.Parameters.AddWithValue("@CodigoFiltro", If(Codigo_Categoria_Qurto50, ""))
        Dim Reader As OleDb.OleDbDataReader
        Reader = comando.ExecuteReader
        MessageBox.Show("ACTUALIZADO COM SUCESSO")
        Conexao.Close()

    End Sub
    Public Function BUSCAR_UM_QUARTO(Codigo_Categoria_Quarto50 As String) As Hotel_CategoriaQuarto
        Dim CONEXAO As OleDb.OleDbConnection
        CONEXAO = New OleDb.OleDbConnection()
        Dim COMANDO As OleDb.OleDbCommand
        COMANDO = New OleDb.OleDbCommand()
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()
        Dim CONDICAO As String
        ' SELECT * makes the reader indexes follow the table's column order. The mapping below
        ' expects Numeracao as Int32 at 0, the code at 1, Designacao at 2, NumeroCamas at 3, the
        ' prices at 4 and 5, Comentario at 6 and the costs at 7 and 8.
        CONDICAO = "SELECT * FROM tb04CategoriaQuartos WHERE CodigoCategoriaQuarto = ?"
        Dim REGİSTO_INCOMPLETO As String = CONDICAO
        COMANDO.CommandText = REGİSTO_INCOMPLETO
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        COMANDO.Parameters.AddWithValue("@Codigo", If(Codigo_Categoria_Quarto50, ""))
        Dim READER As OleDb.OleDbDataReader
        READER = COMANDO.ExecuteReader
        ' The result of Read is not checked. If no row matches, the first Get call throws inside
        ' the Try, and Finally still closes the connection before the exception leaves.
        READER.Read()

        Dim Quarto70 As Hotel_CategoriaQuarto

        Quarto70 = New Hotel_CategoriaQuarto(String_de_conexao_local80)
        Try
        ' The Integer from GetInt32 is converted to text for the String property Numero.
        Quarto70.Numero = READER.GetInt32(0)
        Quarto70.Codigo_Quarto = READER.GetString(1)
        Quarto70.Designacao = READER.GetString(2)
        Quarto70.Numero_de_Camas = READER.GetInt32(3)
        Quarto70.PrecoHora = READER.GetDouble(4)
        Quarto70.Preco_Dia = READER.GetDouble(5)
        Quarto70.Comentario = READER.GetString(6)
        Quarto70.CMV_Hora = READER.GetDouble(7)
        Quarto70.CMV_Dia = READER.GetDouble(8)
        Finally
            CONEXAO.Close()
        End Try

        Return Quarto70

    End Function
    Public Function BUSCAR_NOME_DE_UMA_CATEGORIA(Codigo_Categoria_Quarto50 As String) As String
        Dim CONEXAO As OleDb.OleDbConnection
        CONEXAO = New OleDb.OleDbConnection()
        Dim COMANDO As OleDb.OleDbCommand
        COMANDO = New OleDb.OleDbCommand()
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()
        Dim CONDICAO As String
        CONDICAO = "SELECT Designacao FROM tb04CategoriaQuartos WHERE CodigoCategoriaQuarto = ?"
        Dim REGİSTO_INCOMPLETO As String = CONDICAO
        COMANDO.CommandText = REGİSTO_INCOMPLETO
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        COMANDO.Parameters.AddWithValue("@Codigo", If(Codigo_Categoria_Quarto50, ""))
        Dim READER As OleDb.OleDbDataReader
        READER = COMANDO.ExecuteReader
        ' When no category has this code, GetString throws and Finally closes the connection. With
        ' duplicate codes, the first row read is the one returned.
        READER.Read()
        Dim Resposta As String
        Try
            Resposta = (READER.GetString(0))
        Finally
            CONEXAO.Close()
        End Try
        Return Resposta
    End Function
    Public Function BUSCAR_Codigo_DE_UMA_CATEGORIA(Designacao50 As String) As String
        Dim CONEXAO As OleDb.OleDbConnection
        CONEXAO = New OleDb.OleDbConnection()
        Dim COMANDO As OleDb.OleDbCommand
        COMANDO = New OleDb.OleDbCommand()
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()
        Dim CONDICAO As String
        ' If several categories share a Designacao, only the first row read supplies the code. If
        ' none match, GetString throws after Finally closes the connection.
        CONDICAO = "SELECT CodigoCategoriaQuarto FROM tb04CategoriaQuartos WHERE Designacao = ?"
        Dim REGİSTO_INCOMPLETO As String = CONDICAO
        COMANDO.CommandText = REGİSTO_INCOMPLETO
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        COMANDO.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        Dim READER As OleDb.OleDbDataReader
        READER = COMANDO.ExecuteReader
        READER.Read()
        Dim Resposta As String
        Try
            Resposta = (READER.GetString(0))
        Finally
            CONEXAO.Close()
        End Try
        Return Resposta
    End Function
    Public Function LISTAR_CATEGORIAS() As List(Of Hotel_CategoriaQuarto)
        Dim CONEXAO As OleDb.OleDbConnection
        CONEXAO = New OleDb.OleDbConnection()
        Dim COMANDO As OleDb.OleDbCommand
        COMANDO = New OleDb.OleDbCommand()
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()
        'FILTRO
        Dim Campos As String
        Campos = "CodigoCategoriaQuarto, Designacao, NumeroCamas, PrecoHora, PrecoDia, Comentario"
        ' Campos1 starts with its own comma because Campos ends without one. The joined order sets
        ' reader indexes 0 to 7 below.
        Dim Campos1 As String = ", CustoMercadoriaHora, CustoMercadoriaDia"

        'CRİAR A PESQUİSA ATRAVEÇ DAS VARIAVEİS

        Dim Campos_Fim As String = Campos & Campos1
        Dim PESQUISA = "SELECT " & Campos_Fim & " FROM tb04CategoriaQuartos"

        Dim COMANDO_TEXTO As String
        COMANDO_TEXTO = PESQUISA
        COMANDO.CommandText = COMANDO_TEXTO
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        Dim READER As OleDb.OleDbDataReader
        READER = COMANDO.ExecuteReader
        Dim Lista As New List(Of Hotel_CategoriaQuarto)

        Dim Numero = 0
        Do While READER.Read()
            Numero = Numero + 1


            Dim Quarto70 As Hotel_CategoriaQuarto

            Quarto70 = New Hotel_CategoriaQuarto(String_de_conexao_local80)
            ' Numero is the 1-based position of the row in this result, not the Numeracao column;
            ' for example, the third row read gets "3".
            Quarto70.Numero = Numero
            Quarto70.Codigo_Quarto = READER.GetString(0)
            Quarto70.Designacao = READER.GetString(1)
            Quarto70.Numero_de_Camas = READER.GetInt32(2)
            Quarto70.PrecoHora = READER.GetDouble(3)
            Quarto70.Preco_Dia = READER.GetDouble(4)
            ' GetString throws on a null Comentario, so every category needs a text comment for
            ' the listing to finish.
            Quarto70.Comentario = READER.GetString(5)
            Quarto70.CMV_Hora = READER.GetDouble(6)
            Quarto70.CMV_Dia = READER.GetDouble(7)
            Lista.Add(Quarto70)
        Loop

        CONEXAO.Close()
        Return Lista
    End Function
    Public Function LISTARNOMES_DE_CATEGORIAS() As List(Of String)
        Dim CONEXAO As OleDb.OleDbConnection
        CONEXAO = New OleDb.OleDbConnection()
        Dim COMANDO As OleDb.OleDbCommand
        COMANDO = New OleDb.OleDbCommand()
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()

        'FILTRO
        Dim Campos As String
        Campos = "Designacao"
        Dim Campos1 As String = ""

        'CRİAR A PESQUİSA ATRAVEÇ DAS VARIAVEİS

        Dim Campos_Fim As String = Campos & Campos1
        Dim PESQUISA = "SELECT " & Campos_Fim & " FROM tb04CategoriaQuartos"

        Dim COMANDO_TEXTO As String
        COMANDO_TEXTO = PESQUISA
        COMANDO.CommandText = COMANDO_TEXTO
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        Dim READER As OleDb.OleDbDataReader
        READER = COMANDO.ExecuteReader
        Dim Lista As New List(Of String)

        Dim Numero = 0
        Dim Conteudo1 As String
        ' Names are added in the order the provider returns them, with duplicates kept. An empty
        ' table gives an empty list.
        Do While READER.Read()
            Numero = Numero + 1
            Conteudo1 = READER.GetString(0)
            Lista.Add(Conteudo1)
        Loop

        CONEXAO.Close()
        Return Lista
    End Function

End Class
