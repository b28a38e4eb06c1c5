' Records and queries stock-movement history for lots in table tb03LoteHistorico through OleDb,
' each method opening its own connection from the connection string given to the constructor.
' ADICIONAR_HISTORICO_DE_REDUCAO_NO_STOCK1 inserts one movement row, and
' LISTAR_TODO_HISTORICO_DESTE_LOTE reads a lot's rows back into new LoteHistorico instances that
' carry the values in Cod_Lote through Data. JA_HOUVE_SAIDA_DESTE_PRODUTO counts a product's rows
' that have a DataDesconto. BUSCAR_DATA_DA_ULTIMA_SAIDA calls it first and queries the latest
' DataDesconto only when that count is positive. No connection or reader is shared between calls.
Imports Torvalor
Public Class LoteHistorico

    ''' <summary>
    ''' Only stores the connection string. Every query method opens a fresh connection from it, and
    ''' objects built by the list method are given the same string.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Inserts one history row for a stock reduction. Valor_Actual50 is the stock after the
    ''' reduction: with Valor_Actual50 = 30 and Quantidade_Descontada50 = 5, the row stores
    ''' ExistenciaAnterior 35, Descontado 5 and ExistenciaActual 30.
    ''' </summary>
    Public Sub ADICIONAR_HISTORICO_DE_REDUCAO_NO_STOCK1(ByVal Codigo_Lote50 As String, ByVal Valor_Actual50 As Integer, ByVal Quantidade_Descontada50 As Integer, _
                                                       ByVal Data_Registo50 As String, ByVal username50 As String, ByVal UsuarioMesmo50 As String, ByVal Codigo_do_Produto50 As String, ByVal Comentario50 As String, Eh_Baixa50 As Boolean)

        Dim Numeracao As Integer
        Dim Numeracao_String As String

        ' The number is fetched before this method's own connection is opened. It fills Numeracao,
        ' and its text form from the helper, with length argument 4, is stored as CodigoOperacao.
        Numeracao = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03LoteHistorico", "Numeracao")
        Numeracao_String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numeracao, 4)

        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        Dim sql As String
        'sql preparation
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        ' Everything after Open runs inside Try, so the Finally closes the connection even when
        ' building or executing the INSERT throws, for example when CDate cannot read
        ' Data_Registo50 as a date.
        Try


        'Parametros necessários para o historico = numeracao,CodigoLote, CodigoOperacao, ExistenciaAnterior, Descontado , Existencia actual, Username, Data

        Dim V_Existencia_Anterior_itemporreposicao As Integer 'Existencia_Anterior
        ' Adding the two Integers throws OverflowException if the sum passes Integer.MaxValue.
        V_Existencia_Anterior_itemporreposicao = Valor_Actual50 + Quantidade_Descontada50


        Dim Data_sistema As New DateTime
        Data_sistema = Now

        Dim V_Actual_itemporreposicao As Integer 'Existencia_Actual
        ' Subtracting back gives Valor_Actual50 again, so ExistenciaActual equals the caller's
        ' current value (30 in the example above).
        V_Actual_itemporreposicao = V_Existencia_Anterior_itemporreposicao - Quantidade_Descontada50

        Dim Parte_do_comando_sql_para_campos As String
        Dim Parte_do_comando_sql_para_Valores As String


        Dim Parte1_das_Colunas, Parte2_das_Colunas As String

        ' Parte1 ends with a comma and Parte2 starts without a space, which SQL accepts as
        ' "Descontado,ExistenciaActual". These 13 columns must stay aligned one-to-one with the 13
        ' values built below.
        Parte1_das_Colunas = "Numeracao, CodigoLote, CodigoOperacao, ExistenciaAnterior, Descontado,"
        Parte2_das_Colunas = "ExistenciaActual, DataDesconto, Username, CodigoProduto, Historico, EhBaixa, DataeHora, UsuarioMesmo"

        Parte_do_comando_sql_para_campos = Parte1_das_Colunas & Parte2_das_Colunas

        Dim Parte1_dos_valores, Parte2_dos_Valores As String

        Parte1_dos_valores = "" & Numeracao & ", ?, '" & Numeracao_String & "',"
        Parte2_dos_Valores = "" & V_Existencia_Anterior_itemporreposicao & ", " & Quantidade_Descontada50 & ", " & V_Actual_itemporreposicao & ","
        Dim Parte3_dos_Valores As String
        ' Dates are turned into text in the current culture's format and quoted, and the Boolean
        ' becomes the literal True or False. DataDesconto takes the caller's date and DataeHora
        ' the machine clock read into Data_sistema.
        Parte3_dos_Valores = "'" & CDate(Data_Registo50) & "', ?, ?, ?, " & Eh_Baixa50 & ", '" & Data_sistema & "', ?"

        Parte_do_comando_sql_para_Valores = Parte1_dos_valores & Parte2_dos_Valores & Parte3_dos_Valores

        sql = "INSERT INTO tb03LoteHistorico (" & Parte_do_comando_sql_para_campos & ") VALUES (" & Parte_do_comando_sql_para_Valores & ")"
        comando.CommandText = sql
        ' OleDb binds the '?' markers by position, not by name, so these five AddWithValue calls
        ' must stay in marker order: CodigoLote, Username, CodigoProduto, Historico, UsuarioMesmo.
        ' Any Nothing argument is sent as an empty string.
        comando.Parameters.AddWithValue("@CodigoLote", If(Codigo_Lote50, ""))
        comando.Parameters.AddWithValue("@Username", If(username50, ""))
        comando.Parameters.AddWithValue("@CodigoProduto", If(Codigo_do_Produto50, ""))
        comando.Parameters.AddWithValue("@Historico", If(Comentario50, ""))
        comando.Parameters.AddWithValue("@UsuarioMesmo", If(UsuarioMesmo50, ""))
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        Dim reader_1 As OleDb.OleDbDataReader
        ' ExecuteReader runs the INSERT; no rows are expected back.
        reader_1 = comando.ExecuteReader
        Finally
        'fechar a ligacao
        conexao.Close()
        End Try
    End Sub

    '    -----------------------------------------------------------------------------
    Property Cod_Lote As String
    ''' <summary>
    ''' These row fields are filled only by LISTAR_TODO_HISTORICO_DESTE_LOTE. V_Anterior, V_Desconto
    ''' and V_Actual hold ExistenciaAnterior, Descontado and ExistenciaActual, and Data holds
    ''' DataDesconto.
    ''' </summary>
    Property Cod_Operacao As String
    Property V_Anterior As Integer
    Property V_Desconto As Integer
    Property V_Actual As Integer
    Property Data As Date
    '-----------------------------------------------------------------------------------------------------------
    Public Function LISTAR_TODO_HISTORICO_DESTE_LOTE(ByVal Codigo_do_Lote50 As String) As List(Of LoteHistorico)
        'string sql para campos

        Dim Parte1_das_Colunas, Parte2_das_Colunas, Parte_do_comando_sql_para_campos As String

        'sql comando
        Dim sql As String
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        Try


        Parte1_das_Colunas = "CodigoLote, CodigoOperacao, ExistenciaAnterior, Descontado, ExistenciaActual,"
        Parte2_das_Colunas = "DataDesconto"
        Parte_do_comando_sql_para_campos = Parte1_das_Colunas & Parte2_das_Colunas


        Dim Parte_do_comando_sql_para_condicao As String
        Parte_do_comando_sql_para_condicao = "CodigoLote = ?"


        ' The SELECT names six columns in a fixed order, and the reads below use indexes 0 to 5,
        ' so any column added or moved here must be matched there.
        sql = "SELECT " & Parte_do_comando_sql_para_campos & " FROM tb03LoteHistorico WHERE " & Parte_do_comando_sql_para_condicao & ""


        comando.CommandText = sql
        ' A Nothing lot code is sent as an empty string, so it matches only rows whose CodigoLote
        ' is empty.
        comando.Parameters.AddWithValue("@CodigoLote", If(Codigo_do_Lote50, ""))

        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        Dim reader As OleDb.OleDbDataReader
        reader = comando.ExecuteReader
        Dim Lista_de_objectos_tb03LoteHistorico As New List(Of LoteHistorico)
        Dim tamanho As Integer = 0
        Do While reader.Read
            tamanho = tamanho + 1
            ' Each row becomes a new LoteHistorico given the same connection string, so the
            ' returned objects can run queries themselves. The typed getters throw if a column is
            ' NULL or of another type. With no matching rows the loop never runs and an empty list
            ' is returned.
            Dim objecto_historico_de_lote As New LoteHistorico(String_de_conexao_local80)
            objecto_historico_de_lote.Cod_Lote = reader.GetString(0)
            objecto_historico_de_lote.Cod_Operacao = reader.GetString(1)
            objecto_historico_de_lote.V_Anterior = reader.GetInt32(2)
            objecto_historico_de_lote.V_Desconto = reader.GetInt32(3)
            objecto_historico_de_lote.V_Actual = reader.GetInt32(4)
            objecto_historico_de_lote.Data = reader.GetDateTime(5)
            Lista_de_objectos_tb03LoteHistorico.Add(objecto_historico_de_lote)
        Loop

        'retornar lista de objectos encontrados
        Return Lista_de_objectos_tb03LoteHistorico
        Finally
        ' Runs after the Return value has been computed, so the list is complete before the
        ' connection closes.
        conexao.Close()
        End Try
    End Function
    '----------------------------------------------------------------------------------------------------------------
    Public Function JA_HOUVE_SAIDA_DESTE_PRODUTO(ByVal Codigo_Produto50 As String) As Boolean


        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        Dim sql As String
        'sql preparation
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()

        Dim Parte_do_comando_sql_para_condicao As String
        Parte_do_comando_sql_para_condicao = "CodigoProduto = ?"

        ' COUNT(DataDesconto) counts only rows whose DataDesconto is not NULL, so a product whose
        ' rows all lack that date yields 0 and False.
        sql = "SELECT count(DataDesconto) FROM tb03LoteHistorico WHERE " & Parte_do_comando_sql_para_condicao & ""
        comando.CommandText = sql
        comando.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        Dim reader_1 As OleDb.OleDbDataReader
        reader_1 = comando.ExecuteReader
        reader_1.Read()
        Dim contador As Integer
        ' An aggregate without GROUP BY returns exactly one row, so the result of Read is not
        ' checked. The count arrives as an Object and is converted to Integer.
        contador = reader_1.Item(0)
        'fechar a ligacao
        conexao.Close()
        If contador > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    '-------------------------------------------------------------------------------------------------------------
    Public Function BUSCAR_DATA_DA_ULTIMA_SAIDA(ByVal Codigo_Produto50 As String) As String


        ' The check runs on a separate instance with the same connection string, so it uses its
        ' own connection, opened and closed before the one below.
        Dim Stock_obj As New LoteHistorico(String_de_conexao_local80)
        Dim resultado As Boolean
        resultado = Stock_obj.JA_HOUVE_SAIDA_DESTE_PRODUTO(Codigo_Produto50)

        If resultado = True Then

            Dim sql As String
            Dim conexao As New OleDb.OleDbConnection
            Dim comando As New OleDb.OleDbCommand
            conexao.ConnectionString = String_de_conexao_local80
            conexao.Open()
            Dim Parte_do_comando_sql_para_condicao As String
            Parte_do_comando_sql_para_condicao = "CodigoProduto = ?"

            ' Reached only when the count was positive, so at least one non-NULL DataDesconto
            ' exists and MAX returns a date rather than NULL.
            sql = "SELECT MAX(DataDesconto) FROM tb03LoteHistorico WHERE " & Parte_do_comando_sql_para_condicao & ""
            comando.CommandText = sql
            comando.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
            comando.CommandType = CommandType.Text
            comando.Connection = conexao
            Dim reader_1 As OleDb.OleDbDataReader
            reader_1 = comando.ExecuteReader
            reader_1.Read()
            Dim Data_saida As String
            ' The date Object is converted to String implicitly, so its text follows the current
            ' culture. The caller gets this text, or the fixed "Sem saídas" marker when no dated
            ' row exists.
            Data_saida = reader_1.Item(0)

            'fechar a ligacao
            conexao.Close()
            Return Data_saida
        Else
            Return "Sem saídas"
        End If
    End Function
    '----------------------------------------------------------------------------------------------------------------


    '-----------------------------------------------------------------------------------------------------------

End Class
