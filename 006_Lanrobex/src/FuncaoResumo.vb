''' <summary>
''' Holds one row of a summary of employee functions and loads every such row not marked as excluded
''' from tb02FuncoesParaFuncionario. The connection string given to the constructor is kept
''' privately and passed on to each object the list method creates, so any returned item can run the
''' same query again. Rows come back numbered from 1 in the order the reader returns them, and the
''' columns are mapped onto the properties by position.
''' </summary>
Public Class FuncaoResumo

    ''' <summary>
    ''' Position of the row in the returned list, starting at 1; it is a running count, not a value
    ''' read from the database.
    ''' </summary>
    Public Property Nº As Integer
    Public Property ID As String
    Public Property DESIGNACAO As String
    Public Property IdadeMin As Integer
    Public Property IdadeMax As Integer
    Public Property Subssidio As Double
    Public Property TempoExp As Integer

    Private Property String_de_conexao_local80 As String 'string de conexao bd local

    Public Sub New(ByVal String_de_conexao_local50 As String) 'construtor
        String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    ''' <summary>
    ''' Reads six columns per row by ordinal, so the SELECT list order must match the ordinals used
    ''' below; for example TempoMinimoDeTrabalho is ordinal 2 and lands in TempoExp, not in a
    ''' property of the same position in the class. An empty result gives an empty list, not
    ''' Nothing.
    ''' </summary>
    Public Function LISTAR_FUNCOES_DE_FUNCIONARIOS_RESUMIDO() As List(Of FuncaoResumo) 'selecção de informacao
        Dim objecto_de_conexao_local70 As New OleDb.OleDbConnection()
        Dim objecto_de_comando_local70 As New OleDb.OleDbCommand

        objecto_de_conexao_local70.ConnectionString = String_de_conexao_local80 'aponta para a base de dados local
        objecto_de_conexao_local70.Open()
        Try

        Dim str_data1 As String
        Dim str_data3 As String = ""
        Dim str_todas_as_colunas_local80 As String

        str_data1 = "CodigoFuncaoFuncionario, Designacao,TempoMinimoDeTrabalho, IdadeMinima, IdadeMaxima, SubssidioMensalDaFuncao"

        str_todas_as_colunas_local80 = str_data1 & str_data3

        Dim str_query_local80 As String


        ' Only rows whose Excluido flag is False are listed.
        str_query_local80 = "SELECT " & str_todas_as_colunas_local80 & " FROM tb02FuncoesParaFuncionario where Excluido = False"
        str_query_local80 = str_query_local80

        objecto_de_comando_local70.CommandText = str_query_local80
        objecto_de_comando_local70.CommandType = CommandType.Text
        objecto_de_comando_local70.Connection = objecto_de_conexao_local70
        Using objecto_data_reader_local70 As OleDb.OleDbDataReader = objecto_de_comando_local70.ExecuteReader()


        Dim lista_de_FuncaoResumos_local80 As New List(Of FuncaoResumo)
        Dim contador_numero_de_FuncaoResumos As Integer = 0

        While objecto_data_reader_local70.Read()

            contador_numero_de_FuncaoResumos += 1

            Dim FuncaoResumo_de_retorno As New FuncaoResumo(String_de_conexao_local80)

            FuncaoResumo_de_retorno.Nº = contador_numero_de_FuncaoResumos

            FuncaoResumo_de_retorno.ID = objecto_data_reader_local70.GetString(0)
            FuncaoResumo_de_retorno.DESIGNACAO = objecto_data_reader_local70.GetString(1)
            FuncaoResumo_de_retorno.TempoExp = objecto_data_reader_local70.GetInt32(2)
            FuncaoResumo_de_retorno.IdadeMin = objecto_data_reader_local70.GetInt32(3)
            FuncaoResumo_de_retorno.IdadeMax = objecto_data_reader_local70.GetInt32(4)
            FuncaoResumo_de_retorno.Subssidio = objecto_data_reader_local70.GetDouble(5)

            lista_de_FuncaoResumos_local80.Add(FuncaoResumo_de_retorno)
        End While

        Return lista_de_FuncaoResumos_local80
        End Using
        Finally
        ' The Finally closes the connection whether reading succeeds or throws, including after
        ' the Return inside the Using block.
        objecto_de_conexao_local70.Close()
        End Try
    End Function

End Class
