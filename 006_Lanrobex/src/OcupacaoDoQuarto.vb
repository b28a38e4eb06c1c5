' Stores and reads guest stays in tb17OcupacoesDeQuarto through OleDb. Each method opens its own
' connection from the string kept by the constructor. Adding a stay takes a new Numeracao, builds
' the stay code from it and inserts the row; only when exactly one row was inserted does it ask
' Quarto14 to mark the room. Checkout closes the still-open row, and only after that asks Quarto14
' to free the room. The two lookups share one private joined query, and the update and recycle
' methods share EXECUTAR, which binds its string values by position.
Imports System.Data.OleDb
''' <summary>
''' A guest's stay in a room, one row of tb17OcupacoesDeQuarto. Adding a stay marks the room
''' "Ocupado" and checking the guest out frees it again, both through Quarto14.
''' </summary>
Public Class OcupacaoDoQuarto
    Public Property CodigoOcupacao As String
    Public Property CodigoCliente As String
    Public Property NomeCliente As String
    Public Property TelefoneCliente As String
    Public Property NifCliente As String
    Public Property NomeQuarto As String
    Public Property DataHoraEntrada As Date
    Public Property DataHoraSaida As Date
    Public Property EstadoOcupacaoPT As String
    ''' <summary>
    ''' Whole hours left until the planned check-out, 0 once it has passed.
    ''' </summary>
    Public Property TempoRestante As Integer

    ''' <summary>
    ''' Every method opens a fresh OleDbConnection with this string and passes it on to Quarto14 and
    ''' to the instances that BUSCAR builds.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Records a stay and marks the room occupied until the planned check-out. Returns the stay
    ''' code ("OCP" and six digits).
    ''' </summary>
    Public Function ADICIONAR_UMA_OCUPACAO(ByVal IdQuarto50 As String, ByVal IdServicoDoQuarto50 As String, ByVal IdCliente50 As String, ByVal TempoEmHoras50 As Double,
                                           ByVal DataHoraEntrada50 As Date, ByVal DataHoraSaida50 As Date, ByVal ValorTotal50 As Double, ByVal Username50 As String) As String
        ' The same Numeracao fills the Numeracao column and the stay code. For example, 42 padded
        ' to six digits gives "OCP000042".
        Dim Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb17OcupacoesDeQuarto", "Numeracao")
        Dim Codigo As String = "OCP" & Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Numeracao, 6)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Campos1 As String = "Numeracao, CodigoQuarto, CodigoServicoQuarto, CodigoOcupacaoQuarto, CodigoCliente, DataRegisto, DataHoraRegisto,"
        Dim Campos2 As String = "TempoEmHoras, DataHoraEntrada, DataHoraSaida, DataHoraSaidaReal, CodigoDocumentoAGT, OcupacaoFinalizada, ValorTotal, Username"
        ' Campos1 ends with a comma, so the two parts join into one list of 15 columns matching
        ' the 15 placeholders. OleDb binds by position, so the AddWithValue calls below must keep
        ' this column order.
        Comando.CommandText = "INSERT INTO tb17OcupacoesDeQuarto (" & Campos1 & Campos2 & ") VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", Numeracao)
        Comando.Parameters.AddWithValue("?", If(IdQuarto50, ""))
        Comando.Parameters.AddWithValue("?", If(IdServicoDoQuarto50, ""))
        Comando.Parameters.AddWithValue("?", Codigo)
        Comando.Parameters.AddWithValue("?", If(IdCliente50, ""))
        Comando.Parameters.AddWithValue("?", Now.Date)
        Comando.Parameters.AddWithValue("?", Now)
        Comando.Parameters.AddWithValue("?", TempoEmHoras50)
        Comando.Parameters.AddWithValue("?", DataHoraEntrada50)
        Comando.Parameters.AddWithValue("?", DataHoraSaida50)
        ' DataHoraSaidaReal starts as the planned check-out, and ACTUALIZAR_SAIDA_DO_HOSPEDE later
        ' overwrites it with the real departure time.
        Comando.Parameters.AddWithValue("?", DataHoraSaida50)
        Comando.Parameters.AddWithValue("?", "Vazio")
        ' The checkout UPDATE only matches rows where OcupacaoFinalizada is False, so a stay must
        ' be inserted as not finalized to be checked out later.
        Comando.Parameters.AddWithValue("?", False)
        Comando.Parameters.AddWithValue("?", ValorTotal50)
        Comando.Parameters.AddWithValue("?", If(Username50, ""))
        Dim Linhas As Integer = Comando.ExecuteReader().RecordsAffected
        Conexao.Close()
        ' When the insert did not add exactly one row, the room is left untouched and the caller
        ' gets an empty string instead of a code.
        If Linhas <> 1 Then Return ""
        Dim Quartinho As New Quarto14(String_de_conexao_local80)
        Quartinho.ASSINALAR_OCUPACAO1(IdQuarto50, IdCliente50, DataHoraSaida50, "Ocupado")
        Return Codigo
    End Function

    ''' <summary>
    ''' Checks the guest out: the stay is finished at DataSaida50 and the room is freed. True only
    ''' when the stay was still open.
    ''' </summary>
    Public Function ACTUALIZAR_SAIDA_DO_HOSPEDE(ByVal IdQuarto50 As String, ByVal IdOcupacao50 As String, ByVal DataSaida50 As Date) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        ' The OcupacaoFinalizada = False condition makes checkout happen once. A second call for
        ' the same stay matches no row, returns False and leaves the room as it is.
        Comando.CommandText = "UPDATE tb17OcupacoesDeQuarto SET DataHoraSaidaReal = ?, OcupacaoFinalizada = ? WHERE CodigoOcupacaoQuarto = ? AND OcupacaoFinalizada = ?"
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", DataSaida50)
        Comando.Parameters.AddWithValue("?", True)
        Comando.Parameters.AddWithValue("?", If(IdOcupacao50, ""))
        Comando.Parameters.AddWithValue("?", False)
        Dim Linhas As Integer = Comando.ExecuteReader().RecordsAffected
        Conexao.Close()
        If Linhas <> 1 Then Return False
        Dim Quartinho As New Quarto14(String_de_conexao_local80)
        ' The result is Quarto14's, so True needs both the closed stay and the freed room. If
        ' freeing fails, the stay remains finalized anyway.
        Return Quartinho.ASSINALAR_DESOCUPACAO(IdQuarto50)
    End Function

    Public Function BUSCAR_UMA_OCUPACAO_POR_CODIGO(ByVal IdOcupacao50 As String) As OcupacaoDoQuarto
        ' BUSCAR appends its filter after the join conditions, so every filter must begin with "
        ' AND" and hold exactly one placeholder.
        Return BUSCAR(" AND O.CodigoOcupacaoQuarto = ?", IdOcupacao50)
    End Function

    Public Function BUSCAR_ULTIMA_OCUPACAO_DESTE_QUARTO(ByVal IdQuarto50 As String) As OcupacaoDoQuarto
        ' Descending Numeracao puts the newest stay first, and BUSCAR reads only that row. For
        ' example, stays numbered 7 and 12 for this room give stay 12.
        Return BUSCAR(" AND O.CodigoQuarto = ? ORDER BY O.Numeracao DESC", IdQuarto50)
    End Function

    ''' <summary>
    ''' The first stay that the filter finds, with its guest and room. None found gives an empty
    ''' instance.
    ''' </summary>
    Private Function BUSCAR(ByVal Filtro50 As String, ByVal Valor50 As String) As OcupacaoDoQuarto
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Campos As String = "O.CodigoOcupacaoQuarto, O.CodigoCliente, C.Designacao, C.Telefone, C.Contribuinte, Q.Designacao, O.DataHoraEntrada, O.DataHoraSaida, O.OcupacaoFinalizada"
        ' The join sits in WHERE, so a stay whose client or room row is missing is not returned;
        ' the caller then gets an instance with only default values.
        Dim Juncao As String = " WHERE O.CodigoCliente = C.CodigoCliente AND O.CodigoQuarto = Q.CodigoQuarto"
        Comando.CommandText = "SELECT " & Campos & " FROM tb17OcupacoesDeQuarto as O, tb01Clientes as C, tb17Quartos as Q" & Juncao & Filtro50
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Valor50, ""))
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Dim Resultado As New OcupacaoDoQuarto(String_de_conexao_local80)
        If Leitor.Read() Then
            Resultado.CodigoOcupacao = Leitor(0).ToString
            Resultado.CodigoCliente = Leitor(1).ToString
            Resultado.NomeCliente = Leitor(2).ToString
            Resultado.TelefoneCliente = Leitor(3).ToString
            Resultado.NifCliente = Leitor(4).ToString
            Resultado.NomeQuarto = Leitor(5).ToString
            Resultado.DataHoraEntrada = CDate(Leitor(6))
            Resultado.DataHoraSaida = CDate(Leitor(7))
            Resultado.EstadoOcupacaoPT = If(CBool(Leitor(8)), "Finalizada", "Ocupado")
            ' Floor keeps whole hours. For example, a check-out at 10:00 tomorrow seen at 14:30
            ' today is 19.5 hours and gives 19. A past check-out is negative and is clamped to 0.
            Resultado.TempoRestante = Math.Max(0, CInt(Math.Floor(Resultado.DataHoraSaida.Subtract(Now).TotalHours)))
        End If
        Conexao.Close()
        Return Resultado
    End Function
    ''' <summary>
    ''' Updates one stay's own details (category, barcode, name, places, colour, plate, comment) by its
    ''' code, as Reserva and Autocarro do for theirs. True when exactly one row changed.
    ''' </summary>
    Public Function ACTUALIZAR_AUTOCARRO(ByVal IdCatAutocarro50 As String, ByVal IdAutocarro50 As String, ByVal Designacao50 As String, ByVal NumeroAssentos50 As String,
                                         ByVal Barcode50 As String, ByVal Cor50 As String, ByVal Matricula50 As String, ByVal Comentario50 As String) As Boolean
        Dim Sql As String = "UPDATE tb17OcupacoesDeQuarto SET CodigoCategoriaQuarto = ?, CodigoDeBarras = ?, Designacao = ?, NumeroDeAssentos = ?, Cor = ?, Matricula = ?, Comentario = ? WHERE CodigoOcupacaoQuarto = ?"
        ' The values are passed in the order of the SET placeholders, not the order of this
        ' method's parameters: the barcode goes second and the code goes last, for the WHERE.
        Return EXECUTAR(Sql, IdCatAutocarro50, Barcode50, Designacao50, NumeroAssentos50, Cor50, Matricula50, Comentario50, IdAutocarro50) = 1
    End Function

    ''' <summary>
    ''' Sends one stay to the recycle bin (Excluido). True when exactly one row changed.
    ''' </summary>
    Public Function EXCLUIR_PARA_RECICLAGEM(ByVal IdOcupacao50 As String) As Boolean
        ' The row stays in the table; only its Excluido flag changes, and the result is EXECUTAR's
        ' row count compared with 1.
        Return EXECUTAR("UPDATE tb17OcupacoesDeQuarto SET Excluido = True WHERE CodigoOcupacaoQuarto = ?", IdOcupacao50) = 1
    End Function

    ''' <summary>
    ''' Whether another stay has this name. As in Reserva and Autocarro, the category filter keeps
    ''' out the rows of the given category.
    ''' </summary>
    Public Function EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE(ByVal NomeAutocarro50 As String, ByVal IdAutocarro50 As String, ByVal IdCategoria50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        ' COUNT returns one row even when nothing matches, so the Read below always has a value.
        ' Excluding the given code stops a stay from matching itself when it is edited.
        Comando.CommandText = "SELECT COUNT(CodigoOcupacaoQuarto) FROM tb17OcupacoesDeQuarto WHERE Designacao = ? AND CodigoOcupacaoQuarto <> ? AND CodigoCategoriaQuarto <> ?"
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(NomeAutocarro50, ""))
        Comando.Parameters.AddWithValue("?", If(IdAutocarro50, ""))
        Comando.Parameters.AddWithValue("?", If(IdCategoria50, ""))
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Leitor.Read()
        Dim Quantos As Integer = Leitor.GetInt32(0)
        Conexao.Close()
        Return Quantos > 0
    End Function

    ''' <summary>
    ''' Values are bound in the order given, so callers must list them in placeholder order, and a
    ''' Nothing is sent as an empty string. It returns the number of rows affected, which its
    ''' callers compare with 1.
    ''' </summary>
    Private Function EXECUTAR(ByVal Sql50 As String, ByVal ParamArray Valores50() As String) As Integer
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Comando.CommandText = Sql50
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        For Each Valor As String In Valores50
            Comando.Parameters.AddWithValue("?", If(Valor, ""))
        Next
        Dim Linhas As Integer = Comando.ExecuteReader().RecordsAffected
        Conexao.Close()
        Return Linhas
    End Function
End Class
