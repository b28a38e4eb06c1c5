''' <summary>
''' Records stock reductions of lots in a history table and answers questions about past outflows of
''' a product. Each instance holds only a connection string. Every method opens its own OleDb
''' connection, runs its query and closes it, so calls need no particular order. The public
''' properties also serve as the row shape returned by the listing method. Inserts go to
''' tb03LoteHistoricoSUPER, while the listing, the outflow check and the last-outflow date read
''' tb03LoteHistorico; the date lookup runs the outflow check first to decide whether to query at
''' all.
''' </summary>
Public Class LoteHistoricoSuper
    Public Property Cod_Lote As String
    Public Property Cod_Operacao As String
    Public Property V_Anterior As Integer
    Public Property V_Desconto As Integer
    Public Property V_Actual As Integer
    Public Property Data As Date
    ''' <summary>
    ''' Set only by the constructor and passed on to every instance the methods create, so listed
    ''' rows and helper objects reach the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Inserts one history row for a reduction. Valor_Actual50 is the stock after the reduction, so
    ''' the stored previous stock is rebuilt by adding the discounted amount back.
    ''' </summary>
    Public Sub ADICIONAR_HISTORICO_DE_REDUCAO_NO_STOCK(ByVal Codigo_Lote50 As String, ByVal Valor_Actual50 As Integer,
                                                       ByVal Quantidade_Descontada50 As Integer,
                                                       ByVal Data_Registo50 As String,
                                                       ByVal username50 As String, ByVal UsuarioMesmo50 As String, ByVal Codigo_do_Produto50 As String,
                                                       ByVal Comentario50 As String, ByVal Eh_Baixa50 As Boolean)
        ' The new Numeracao is fetched before the connection opens, and its formatted text becomes
        ' the operation code stored beside it.
        Dim Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03LoteHistoricoSUPER", "Numeracao")
        Dim Cod_Operacao30 = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numeracao, 4)
        Dim cn As New OleDb.OleDbConnection
        Dim cm As New OleDb.OleDbCommand

        cn.ConnectionString = String_de_conexao_local80
        cn.Open()
        Try
        ' Example: Valor_Actual50 30 and Quantidade_Descontada50 5 give ExistenciaAnterior 35;
        ' subtracting 5 again stores ExistenciaActual 30, the value passed in.
        Dim Existecia_Anterior As Integer = Valor_Actual50 + Quantidade_Descontada50
        Dim Data_de_Hoje As DateTime = Now
        Dim Existencia_Actual As Integer = Existecia_Anterior - Quantidade_Descontada50
        Dim ColunasA As String = "Numeracao, CodigoLote, CodigoOperacao, ExistenciaAnterior, Descontado,"
        Dim ColunasB As String = "ExistenciaActual, DataDesconto, Username, CodigoProduto, Historico, EhBaixa, DataeHora, UsuarioMesmo"
        Dim Colunas = ColunasA & ColunasB
        ' Numbers, dates and the flag are written into the SQL text, while the five caller strings
        ' go through ? placeholders.
        Dim ValoresA = "" & Numeracao & ", ?, '" & Cod_Operacao30 & "',"
        Dim ValoresB = "" & Existecia_Anterior & ", " & Quantidade_Descontada50 & ", " & Existencia_Actual & ","
        ' CDate throws if Data_Registo50 is not a readable date, and the Finally block still
        ' closes the connection. Eh_Baixa50 is written as True or False text, and the current time
        ' in its local text form.
        Dim ValoresC = "'" & CDate(Data_Registo50) & "', ?, ?, ?, " & Eh_Baixa50 & ", '" & Data_de_Hoje & "', ?"
        Dim Valores = ValoresA & ValoresB & ValoresC
        Dim Comando As String = "INSERT INTO tb03LoteHistoricoSUPER (" & Colunas & ") VALUES (" & Valores & ")"
        cm.CommandText = Comando
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        ' OleDb binds ? marks by position, not by name, so these five calls must keep the order
        ' CodigoLote, Username, CodigoProduto, Historico, UsuarioMesmo. A Nothing argument is
        ' stored as an empty string.
        cm.Parameters.AddWithValue("@CodigoLote", If(Codigo_Lote50, ""))
        cm.Parameters.AddWithValue("@Username", If(username50, ""))
        cm.Parameters.AddWithValue("@CodigoProduto", If(Codigo_do_Produto50, ""))
        cm.Parameters.AddWithValue("@Historico", If(Comentario50, ""))
        cm.Parameters.AddWithValue("@UsuarioMesmo", If(UsuarioMesmo50, ""))
        Dim Leitor As OleDb.OleDbDataReader = cm.ExecuteReader()
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Builds one object per matching history row, reading columns by index 0 to 5, and returns an
    ''' empty list when nothing matches. Each object gets the same connection string, so its methods
    ''' stay usable.
    ''' </summary>
    Public Function LISTAR_TODO_HISTORICO_DESTE_LOTE(ByVal Codigo_do_Lote50 As String) As List(Of LoteHistoricoSuper)

        Dim cn As New OleDb.OleDbConnection
        Dim cm As New OleDb.OleDbCommand
        cn.ConnectionString = String_de_conexao_local80
        cn.Open()
        Dim Colunas1 As String = "CodigoLote, CodigoOperacao, ExistenciaAnterior, Descontado, ExistenciaActual,"
        Dim Colunas2 As String = "DataDesconto"
        Dim Colunas As String = Colunas1 & Colunas2
        Dim Condicao As String = "CodigoLote = ?"
        Dim Comando As String = "SELECT " & Colunas & " FROM tb03LoteHistorico WHERE " & Condicao & ""
        cm.CommandText = Comando
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        cm.Parameters.AddWithValue("@CodigoLote", If(Codigo_do_Lote50, ""))
        Dim Leitor As OleDb.OleDbDataReader = cm.ExecuteReader()
        Dim ListaDeLotes = New List(Of LoteHistoricoSuper)
        Dim item = 0
        While Leitor.Read()
            item += 1
            Dim Lote As New LoteHistoricoSuper(String_de_conexao_local80)
            Lote.Cod_Lote = Leitor.GetString(0)
            Lote.Cod_Operacao = Leitor.GetString(1)
            Lote.V_Anterior = Leitor.GetInt32(2)
            Lote.V_Desconto = Leitor.GetInt32(3)
            Lote.V_Actual = Leitor.GetInt32(4)
            Lote.Data = Leitor.GetDateTime(5)
            ListaDeLotes.Add(Lote)

        End While
        cn.Close()
        Return ListaDeLotes
    End Function
    ''' <summary>
    ''' COUNT over DataDesconto counts only rows where that column is not null, so rows without a
    ''' date do not count as an outflow.
    ''' </summary>
    Public Function JA_HOUVE_SAIDA_DESTE_PRODUTO(ByVal Codigo_Produto50 As String) As Boolean
        Dim cn As New OleDb.OleDbConnection
        Dim cm As New OleDb.OleDbCommand
        cn.ConnectionString = String_de_conexao_local80
        cn.Open()
        Dim Condicao As String = "CodigoProduto = ?"
        Dim Comando As String = "SELECT count(DataDesconto) FROM tb03LoteHistorico WHERE " & Condicao & ""
        cm.CommandText = Comando
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        cm.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
        Dim Leitor As OleDb.OleDbDataReader = cm.ExecuteReader()
        Leitor.Read()

        Dim Quantidade50 As Integer = Leitor.Item(0)

        cn.Close()
        Dim Resultado As Boolean
        If Quantidade50 > 0 Then
            Resultado = True
        Else
            Resultado = False
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Returns the latest DataDesconto converted to text, or the literal Sem saídas when the count
    ''' finds no dated rows. Because of that check, MAX is only read when at least one non-null date
    ''' exists.
    ''' </summary>
    Public Function BUSCAR_DATA_DA_ULTIMA_SAIDA(ByVal Codigo_Produto50 As String) As String
        Dim LoteHistoricoSuper17 As New LoteHistoricoSuper(String_de_conexao_local80)
        Dim JA_HOUVE_SAIDA_DESTE_PRODUTO50 As Boolean = LoteHistoricoSuper17.JA_HOUVE_SAIDA_DESTE_PRODUTO(Codigo_Produto50)
        If JA_HOUVE_SAIDA_DESTE_PRODUTO50 = True Then
            Dim cn As New OleDb.OleDbConnection
            Dim cm As New OleDb.OleDbCommand
            cn.ConnectionString = String_de_conexao_local80
            cn.Open()
            Dim Condicao As String = "CodigoProduto = ?"
            Dim Comando As String = "SELECT MAX(DataDesconto) FROM tb03LoteHistorico WHERE " & Condicao & ""
            cm.CommandText = Comando
            cm.CommandType = CommandType.Text
            cm.Connection = cn
            cm.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
            Dim Leitor As OleDb.OleDbDataReader = cm.ExecuteReader()
            Leitor.Read()
            Dim Data As String = Leitor.Item(0)
            cn.Close()
            Return Data
        Else
            Return "Sem saídas"
        End If
    End Function
End Class
