' Reads and writes the header rows of asset exits in tb06ImobilizadoSaida over OleDb, and each
' method opens and closes its own connection from the connection string it receives.
' INICIALIZAR_SAIDA creates a header. From one numbering value it derives both the internal code
' it returns and an external code, and that internal code is the key BUSCAR_UM_DEPARTAMENTO loads
' by and EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA deletes by. LISTAR_LISTAR_TODOS_REGISTOS first
' collects matching codes and then loads each row through BUSCAR_UM_DEPARTAMENTO. The remaining
' methods select or update rows by CodigoVendaServico and judge success from the affected-row
' count.
Imports System.Data
Imports System.Data.OleDb

''' <summary>
''' One header row of tb06ImobilizadoSaida, plus three name fields that are not read from the table.
''' </summary>
Public Class VendaImobilizado7
    Public Property CodigoFuncionarioEntrega As String
    Public Property CodigoDepartamentoNasSaidas As String
    Public Property CodigoSaidaImobilizadoExterno As String
    Public Property UsernameEntrega As String
    Public Property CodigoSaidaImobilizado As String
    Public Property DataSaidaImobilizado As Date
    Public Property DataHoraSaidaImobilizado As Date
    Public Property EstadoDaSaida As String
    Public Property Excluido As Boolean
    Public Property NomeDoEmissor As String
    Public Property NomeDoReceptor As String
    Public Property NomeCliente As String
    Public Property NumeroDeItens As String


    ''' <summary>
    ''' Loads the header whose CodigoSaidaImobilizado equals IdCategoria50, with Nothing bound as
    ''' empty text. Columns are copied by position, so the field list in Cmp1 to Cmp3 and the Item
    ''' indices 0 to 9 must change together. Only the first matching row is read. With no match,
    ''' Item throws after Read returns False, and Finally still closes the connection.
    ''' </summary>
    Public Shared Function BUSCAR_UM_DEPARTAMENTO(ByVal St50 As String, ByVal IdCategoria50 As String) As VendaImobilizado7


        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        con.ConnectionString = St50
        con.Open()
        Dim leitor As OleDb.OleDbDataReader

        Dim Cmp1, Cmp2, Cmp3 As String
        ' The pieces end in commas and are joined without spaces, which the SQL parser accepts as
        ' separators.
        Cmp1 = "CodigoFuncionarioEntrega, CodigoDepartamentoNasSaidas, UsernameEntrega,"
        Cmp2 = "CodigoSaidaImobilizado, DataSaidaImobilizado, DataHoraSaidaImobilizado,"
        Cmp3 = "EstadoDaSaida, Excluido, NumeroDeItens, CodigoSaidaImobilizadoExterno"
        Dim Campos As String = Cmp1 & Cmp2 & Cmp3
        Dim sql As String
        sql = "SELECT " _
            & Campos _
            & " FROM tb06ImobilizadoSaida WHERE CodigoSaidaImobilizado = ?"

        cmd.CommandText = sql
        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = con
        ' OleDb binds each ? by position, not by name.
        cmd.Parameters.AddWithValue("?", If(IdCategoria50, ""))
        Try
        leitor = cmd.ExecuteReader()
        leitor.Read()

        Dim Dpt As New VendaImobilizado7
        ' Each assignment converts the column value implicitly, so a NULL column arrives as DBNull
        ' and fails the conversion.
        Dpt.CodigoFuncionarioEntrega = leitor.Item(0)
        Dpt.CodigoDepartamentoNasSaidas = leitor.Item(1)
        Dpt.UsernameEntrega = leitor.Item(2)
        Dpt.CodigoSaidaImobilizado = leitor.Item(3)
        Dpt.DataSaidaImobilizado = leitor.Item(4)
        Dpt.DataHoraSaidaImobilizado = leitor.Item(5)
        Dpt.EstadoDaSaida = leitor.Item(6)
        Dpt.Excluido = leitor.Item(7)
        Dpt.NumeroDeItens = leitor.Item(8)
        Dpt.CodigoSaidaImobilizadoExterno = leitor.Item(9)
        ' These three names are not among the selected columns and are filled with fixed text.
        Dpt.NomeCliente = "Nome do Cliente"
        Dpt.NomeDoEmissor = "Nome do Emissor"
        Dpt.NomeDoReceptor = "Nome do receptor"
        Return Dpt
        Finally
            con.Close()
        End Try
    End Function
    ''' <summary>
    ''' Lists headers, optionally filtered by a substring of Designacao; blank input, Nothing or
    ''' "vazio" in any letter case selects every row. Each code found triggers a separate
    ''' BUSCAR_UM_DEPARTAMENTO call, which opens a second connection per row while this reader stays
    ''' open. Any row whose load throws stops the whole listing.
    ''' </summary>
    Public Shared Function LISTAR_LISTAR_TODOS_REGISTOS(ByVal St50 As String, ByVal Nome50 As String) As List(Of VendaImobilizado7)


        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        con.ConnectionString = St50
        con.Open()
        Dim leitor As OleDb.OleDbDataReader


        Dim Cmp1, Cmp2, Cmp3 As String
        Cmp1 = "CodigoSaidaImobilizado"

        Dim sql As String
        ' Trim turns Nothing into empty text, so a Nothing filter takes this branch and
        ' Nome50.Replace is never reached with Nothing.
        If Trim(Nome50) = "" Or UCase(Trim(Nome50)) = "VAZIO" Then
            sql = "SELECT " _
                   & Cmp1 _
               & " FROM tb06ImobilizadoSaida"
        Else
            ' Single quotes are doubled so the text stays inside the LIKE literal; for example
            ' d'agua becomes '%d''agua%'.
            sql = "SELECT " _
                & Cmp1 _
            & " FROM tb06ImobilizadoSaida WHERE Designacao LIKE '%" & Nome50.Replace("'", "''") & "%'"
        End If

        cmd.CommandText = sql
        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = con
        Dim Lista As New List(Of VendaImobilizado7)
        Dim Dpt As VendaImobilizado7
        Try
        leitor = cmd.ExecuteReader()
        While leitor.Read
            ' Codes are read as text, so a NULL code fails here.
            Dim i As String = leitor.Item(0)
            Dpt = New VendaImobilizado7
            Dpt = BUSCAR_UM_DEPARTAMENTO(St50, i)
            Lista.Add(Dpt)
        End While
        Finally
            con.Close()
        End Try
        Return Lista
    End Function

    ''' <summary>
    ''' Builds the external exit code as "NE " + "IU" + the current year + "/" + the text the
    ''' Torvalor helper makes from Numeracao50 with length 4. The year comes from the clock at call
    ''' time, not from any stored row.
    ''' </summary>
    Public Shared Function DEFINIR_CODIGO_AGT(ByVal Numeracao50 As Integer) As String
        Dim Ano As Integer = Now.Year
        Dim Criterio As String = "IU"
        Dim AnoSTR As String = Criterio & Ano
        Dim Numeracao As String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Numeracao50, 4)
        Dim G As String = "NE"
        Dim CDE As String = G & " " & AnoSTR & "/" & Numeracao
        Return CDE
    End Function
    ''' <summary>
    ''' Inserts a new header and returns its CodigoSaidaImobilizado. The numbering value from
    ''' Torvalor.Buscas feeds three columns: Numeracao directly, CodigoSaidaImobilizado as its
    ''' length-3 text, and CodigoSaidaImobilizadoExterno through DEFINIR_CODIGO_AGT. The row starts
    ''' with EstadoDaSaida 'N', Excluido False and NumeroDeItens 0, stamped with today's date and
    ''' the current time.
    ''' </summary>
    Public Shared Function INICIALIZAR_SAIDA(ByVal St50 As String, ByVal IdFuncionario50 As String, ByVal IdDepartamento80 As String, ByVal Username50 As String) As String
        Dim Numeracao50 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(St50, "tb06ImobilizadoSaida", "Numeracao")
        ' Holds the new header's CodigoSaidaImobilizado and is also the return value.
        Dim Quantidade_de_itens50 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numeracao50, 3)
        Dim Id_Saida_Nas_saidas As String = DEFINIR_CODIGO_AGT(Numeracao50)
        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        con.ConnectionString = St50
        con.Open()
        Dim leitor As OleDb.OleDbDataReader

        Dim Cmp1, Cmp2, Cmp3, Cmp4, Valores As String
        Dim v1, v2, v3, v4 As String


        Dim Hoje As Date = Now.Date
        Dim Tempo As Date = Now
        Dim Destino As String = "N"
        Dim Independente As Integer = 0
        Dim Frete As Boolean = False

        Cmp1 = "Numeracao, CodigoFuncionarioEntrega, CodigoDepartamentoNasSaidas,"
        Cmp2 = "UsernameEntrega, CodigoSaidaImobilizado, CodigoSaidaImobilizadoExterno,"
        Cmp3 = "DataSaidaImobilizado, DataHoraSaidaImobilizado, EstadoDaSaida,"
        Cmp4 = "Excluido, NumeroDeItens"


        Dim Campos As String = Cmp1 & Cmp2 & Cmp3 & Cmp4

        ' Values line up with Campos column by column. The three ? fill CodigoFuncionarioEntrega,
        ' CodigoDepartamentoNasSaidas and UsernameEntrega, in the order the parameters are added
        ' below.
        v1 = Numeracao50 & ", ?, ?,"
        v2 = "?, '" & Quantidade_de_itens50 & "', '" & Id_Saida_Nas_saidas & "',"
        ' Dates are concatenated as text, so their format follows the current culture's date and
        ' time formatting.
        v3 = "'" & Hoje & "','" & Tempo & "', '" & Destino & "', "
        ' Frete becomes the text False for Excluido, and Independente becomes the number 0 for
        ' NumeroDeItens.
        v4 = Frete & ", " & Independente & ""


        Valores = v1 & v2 & v3 & v4

        Dim sql As String
        sql = "INSERT INTO tb06ImobilizadoSaida (" & Campos & ") VALUES (" & Valores & ")"
        cmd.CommandText = sql
        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = con
        cmd.Parameters.AddWithValue("?", If(IdFuncionario50, ""))
        cmd.Parameters.AddWithValue("?", If(IdDepartamento80, ""))
        cmd.Parameters.AddWithValue("?", If(Username50, ""))
        ' ExecuteReader runs the INSERT; no rows are read from it.
        leitor = cmd.ExecuteReader()
        con.Close()

        Return Quantidade_de_itens50
    End Function

    ''' <summary>
    ''' Places the column name in Coluna50 into the SQL text as given and returns that column's
    ''' value from the first row with the matching CodigoVendaServico. A NULL value, a non-numeric
    ''' value or no row makes the conversion to Double throw, and the connection is closed either
    ''' way.
    ''' </summary>
    Public Function buscar_valor_double_de_uma_venda23(ByVal St50 As String, ByVal CodigoVenda50 As String, ByVal Coluna50 As String) As Double
        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        con.ConnectionString = St50
        con.Open()
        Dim leitor As OleDb.OleDbDataReader

        Dim sql As String
        sql = "SELECT " _
            & Coluna50 _
            & " FROM tb06ImobilizadoSaida" _
            & " WHERE CodigoVendaServico = ?"

        cmd.CommandText = sql
        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = con
        cmd.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        Try
        leitor = cmd.ExecuteReader()
        leitor.Read()

        Dim Resposta As Double

        Resposta = leitor.Item(0)
        Return Resposta
        Finally
            con.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the highest Numeracao in the named table for the given AnoEconomico, plus one; table
    ''' name and year are written into the SQL text. Example: a highest value of 41 gives 42. With
    ''' no rows for that year, MAX yields NULL, GetInt32 throws, the Catch sets 0 and the result is
    ''' 1.
    ''' </summary>
    Public Function BUSCAR_NOVA_NUMERACAO_DESTE_ANO(ByVal St50 As String,
                                                  ByVal Nome_da_Tabela50 As String, ByVal Ano50 As Integer) As Integer
        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        con.ConnectionString = St50
        con.Open()
        Dim leitor As OleDb.OleDbDataReader

        Dim sql As String
        sql = "SELECT " _
            & "MAX(Numeracao)" _
            & " FROM " & Nome_da_Tabela50 & " where AnoEconomico = " & Ano50 & ""

        cmd.CommandText = sql
        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = con
        leitor = cmd.ExecuteReader()
        leitor.Read()

        Dim maxcodigo As Integer

        Try
            maxcodigo = leitor.GetInt32(0)
        Catch
            maxcodigo = 0
        End Try

        con.Close()
        Return maxcodigo + 1
    End Function

    ''' <summary>
    ''' Same rule as BUSCAR_NOVA_NUMERACAO_DESTE_ANO over all of tb06ImobilizadoSaida with no year
    ''' filter, so an empty table gives 1.
    ''' </summary>
    Public Function BUSCAR_NOVA_NUMERACAO_DA_TABELA(ByVal St50 As String) As Integer
        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        con.ConnectionString = St50
        con.Open()
        Dim leitor As OleDb.OleDbDataReader

        Dim sql As String
        sql = "SELECT " _
            & "MAX(Numeracao)" _
            & " FROM tb06ImobilizadoSaida"

        cmd.CommandText = sql
        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = con
        leitor = cmd.ExecuteReader()
        leitor.Read()

        Dim maxcodigo As Integer

        Try
            maxcodigo = leitor.GetInt32(0)
        Catch
            maxcodigo = 0
        End Try

        con.Close()
        Return maxcodigo + 1
    End Function


    ''' <summary>
    ''' Sets VendaPadrao to True on rows with the given CodigoVendaServico. Returns True only when
    ''' exactly one row changed. With zero or several matches it returns False, though several
    ''' matching rows are still updated.
    ''' </summary>
    Public Function ASSINAR_PROFORMA_EFECTIVADA(ByVal St50 As String, ByVal Codigo_Venda50 As String) As Boolean
        Dim con_Local As New OleDb.OleDbConnection
        Dim cmm_local As New OleDb.OleDbCommand
        con_Local.ConnectionString = St50
        con_Local.Open()

        Dim Leitor_Local As OleDb.OleDbDataReader
        Dim sql As String

        Dim Cola1, Cola2, Cola3, Cola4, Cola5, Cola6, Cola7 As String

        Cola1 = "VendaPadrao = True"
        sql = "UPDATE tb06ImobilizadoSaida SET " _
        & Cola1 _
        & " WHERE CodigoVendaServico = ?"
        cmm_local.CommandText = sql
        cmm_local.CommandType = Data.CommandType.Text
        cmm_local.Connection = con_Local
        cmm_local.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        Leitor_Local = cmm_local.ExecuteReader()
        Dim Quantidade_de_Linhas_Afectadas As Integer
        ' RecordsAffected reports the row count of the UPDATE even though the statement returns no
        ' result set.
        Quantidade_de_Linhas_Afectadas = Leitor_Local.RecordsAffected
        con_Local.Close()


        If Quantidade_de_Linhas_Afectadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Deletes the header with this CodigoSaidaImobilizado and returns True only when exactly one
    ''' row was removed. This statement leaves rows in tb06ImobilizadoSaidaDetalhes untouched.
    ''' </summary>
    Public Function EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(ByVal St50 As String, ByVal IdSaida50 As String) As Boolean

        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        con.ConnectionString = St50
        con.Open()
        Dim selectSQL As String
        selectSQL = "DELETE FROM tb06ImobilizadoSaida WHERE CodigoSaidaImobilizado = ?"


        cmd.CommandText = selectSQL
        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = con
        cmd.Parameters.AddWithValue("?", If(IdSaida50, ""))

        Dim leitor As OleDb.OleDbDataReader
        leitor = cmd.ExecuteReader()

        Dim RA As Integer
        RA = leitor.RecordsAffected
        con.Close()
        If RA = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Returns NomeCliente of the first row with this CodigoVendaServico. GetString throws when the
    ''' value is NULL or no row exists, and Finally closes the connection in both cases.
    ''' </summary>
    Public Function BUSCA_NOME_APELIDO_DO_CLIENTE_DE_UMA_VENDA(ByVal St50 As String, ByVal Codigo_Venda50 As String) As String
        Dim con_Local As New OleDb.OleDbConnection
        Dim cmm_local As New OleDb.OleDbCommand

        con_Local.ConnectionString = St50
        con_Local.Open()

        Dim Leitor_Local As OleDb.OleDbDataReader
        Dim sql As String

        Dim Cola1, Cola2, Cola3, Cola4, Cola5, Cola6, Cola7 As String

        Cola1 = "NomeCliente"
        sql = "SELECT " _
        & Cola1 _
        & " FROM tb06ImobilizadoSaida WHERE CodigoVendaServico = ?"
        cmm_local.CommandText = sql
        cmm_local.CommandType = Data.CommandType.Text
        cmm_local.Connection = con_Local
        cmm_local.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))


        Try
        Leitor_Local = cmm_local.ExecuteReader()
        Leitor_Local.Read()
        Dim Resposta As String
        Resposta = Leitor_Local.GetString(0)
        Return Resposta
        Finally
            con_Local.Close()
        End Try
    End Function


    ''' <summary>
    ''' Marks the rows with this CodigoVendaServico with EstadoDoDocumento 'A' and stores Motivo50
    ''' as the reason. Returns True only when exactly one row changed.
    ''' </summary>
    Public Function ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A(ByVal St50 As String, ByVal Codigo_Venda_Servico50 As String, ByVal Motivo50 As String) As Boolean
        Dim con_Local As New OleDb.OleDbConnection
        Dim cmm_local As New OleDb.OleDbCommand
        con_Local.ConnectionString = St50
        con_Local.Open()

        Dim Leitor_Local As OleDb.OleDbDataReader
        Dim sql As String

        Dim Cola1, Cola2, Cola3, Cola4, Cola5, Cola6, Cola7 As String


        Cola1 = "EstadoDoDocumento = 'A', MotivoDaAlteracaoDoEstado = ?"
        sql = "UPDATE tb06ImobilizadoSaida SET " _
        & Cola1 _
        & " WHERE CodigoVendaServico = ?"
        cmm_local.CommandText = sql
        cmm_local.CommandType = Data.CommandType.Text
        cmm_local.Connection = con_Local
        ' Motivo50 is added first because its ? comes before the WHERE placeholder in the SQL
        ' text.
        cmm_local.Parameters.AddWithValue("?", If(Motivo50, ""))
        cmm_local.Parameters.AddWithValue("?", If(Codigo_Venda_Servico50, ""))

        Leitor_Local = cmm_local.ExecuteReader()
        Dim Quantidade_de_Linhas_Afectadas As Integer
        Quantidade_de_Linhas_Afectadas = Leitor_Local.RecordsAffected
        con_Local.Close()
        If Quantidade_de_Linhas_Afectadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
