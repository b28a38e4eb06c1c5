' Reads and writes rows of the tb13KilapiDado table through OleDb, one row per recorded debt tied
' to a client and a source document. The constructor keeps a connection string, and each method
' opens its own connection with it, runs a single command and closes it, so instances hold no open
' connection between calls. ADICIONAR_UM_KILAPI inserts a row whose residual starts at the full
' value, DIMINUIR_VALOR_RESIDUAL lowers that residual, the two cancel methods set Anulado instead
' of deleting, and the lookups read rows back by record code or document code.
Imports System.Data.OleDb

Public Class KilapiDadoKKKKKK

    ''' <summary>
    ''' Numero is not read from the table; BUSCAR_UM_KILAPI always sets it to 0.
    ''' </summary>
    Property Numero As Integer
    Property Codigo_Kilapi As String
    ''' <summary>
    ''' Filled from the Historico column.
    ''' </summary>
    Property Comenatario As String
    Property Codigo_Documento As String
    Property Tipo_Actividade As String
    Property Codigo_Cliente As String
    Property Nome_Cliente As String
    ''' <summary>
    ''' Held as a String, filled from the numeric ValorKilapi column by implicit conversion.
    ''' </summary>
    Property Total_Divida As String
    Property Taxa_Juros As Double
    Property Prazo_em_Dias As Integer
    Property NumeroPrestacoes As Integer
    Property Data_Registo As Date
    Property Anulado As Boolean
    Property Valor_residual As Double
    ''' <summary>
    ''' Filled from the Username column.
    ''' </summary>
    Property Usename As String

    ''' <summary>
    ''' Connection string used by every method to open its own connection.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns False without writing when the activity type is not accepted or the value is zero or
    ''' negative; otherwise inserts one row and returns True.
    ''' </summary>
    Function ADICIONAR_UM_KILAPI(ByVal Historico50 As String, ByVal Tipo_Actividade50 As String, ByVal CodigoCliente50 As String, ByVal Nome_do_Cliente50 As String, ByVal Valor_do_Kilapi50 As Double, ByVal Taxa_Juros50 As Double, ByVal Data_Registo50 As Date, ByVal Prazo_Pagamento50 As Integer, ByVal Numero_Prestacoes50 As Integer, ByVal Codigo_do_documento50 As String, ByVal Username50 As String) As Boolean
        Dim ANO As Integer
        ' The year comes from the clock, not from Data_Registo50, so a row dated in an earlier
        ' year is still stored with the current year in AnoEconomico.
        ANO = Now.Year

        ' UCase makes the check case-insensitive, so "venda" passes, but the type is stored as the
        ' caller wrote it.
        If UCase(Tipo_Actividade50) = "VENDA" Or UCase(Tipo_Actividade50) = "PS" _
            Or UCase(Tipo_Actividade50) = "ENCO" Then

            Dim Influenciei As Boolean
            Influenciei = False

            If Valor_do_Kilapi50 > 0 Then

                Dim Numeração_Nova As Integer
                ' The Numeracao value comes from Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO for this
                ' table, and also feeds the record code.
                Numeração_Nova = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb13KilapiDado", "Numeracao")
                'CRIAR COD DO KILAPI
                Dim CODIGO_KILAPI As String
                ' Prefix plus number, with no padding: numbering 12 gives "Kp012", 123 gives
                ' "Kp0123".
                CODIGO_KILAPI = "Kp0" & Numeração_Nova

                Dim DBCONEXAO As OleDbConnection
                DBCONEXAO = New OleDbConnection
                Dim DBCOMANDANTE As OleDbCommand
                DBCOMANDANTE = New OleDbCommand
                DBCONEXAO.ConnectionString = Me.String_de_conexao_local80
                DBCONEXAO.Open()

                Dim COLUNAS50 As String
                Dim COLUNAS80 As String
                COLUNAS50 = "Numeracao, AnoEconomico, CodigoKilapiDado, "
                COLUNAS80 = "Historico, TipoActividade, CodigoCliente, ValorKilapi, TaxaJuros, PrazoEmDias, DataRegistoDiario, NumeroPrestacoes, CodigoDoDocumento, Username, Anulado, ValorResidual, NomeDoCliente"

                Dim valores1 As String
                Dim valores2 As String
                Dim valores3 As String
                Dim valores4 As String

                ' Values must follow the same order as COLUNAS50 followed by COLUNAS80, since the
                ' INSERT pairs columns and values by position.
                valores1 = "" & Numeração_Nova & ", " & ANO & ", '" & CODIGO_KILAPI & "', "
                valores2 = "?, ?, ?,'" & Valor_do_Kilapi50 & "', '" & Taxa_Juros50 & "', '" & Prazo_Pagamento50 & "', "
                ' ValorResidual is set to the full value, so a new record owes everything and is
                ' not cancelled.
                valores3 = "cdate('" & Data_Registo50 & "'), " & Numero_Prestacoes50 & ",  ?, ?, False, '" & Valor_do_Kilapi50 & "', ?"
                valores4 = ""

                Dim parte_1 As String
                Dim parte_2 As String
                Dim SSQL As String

                parte_1 = COLUNAS50 & COLUNAS80
                parte_2 = valores1 & valores2 & valores3 & valores4

                SSQL = "INSERT INTO tb13KilapiDado (" & parte_1 & ") VALUES (" & parte_2 & ")"
                DBCOMANDANTE.CommandText = SSQL
                DBCOMANDANTE.CommandType = Data.CommandType.Text
                DBCOMANDANTE.Connection = DBCONEXAO
                ' OleDb binds ? placeholders by position and ignores these names, so the Add order
                ' must match the ? order in the VALUES list: Historico, TipoActividade,
                ' CodigoCliente, then CodigoDoDocumento, Username, then NomeDoCliente.
                DBCOMANDANTE.Parameters.AddWithValue("@Historico", If(Historico50, ""))
                DBCOMANDANTE.Parameters.AddWithValue("@TipoActividade", If(Tipo_Actividade50, ""))
                DBCOMANDANTE.Parameters.AddWithValue("@CodigoCliente", If(CodigoCliente50, ""))
                DBCOMANDANTE.Parameters.AddWithValue("@CodigoDoDocumento", If(Codigo_do_documento50, ""))
                DBCOMANDANTE.Parameters.AddWithValue("@Username", If(Username50, ""))
                DBCOMANDANTE.Parameters.AddWithValue("@NomeDoCliente", If(Nome_do_Cliente50, ""))

                Dim Resultado As OleDbDataReader
                Resultado = DBCOMANDANTE.ExecuteReader
                DBCONEXAO.Close()
                ' Reached only if the insert raised no exception.
                Influenciei = True

            Else
                Influenciei = False
            End If
            Return Influenciei

        Else
            ' Message shown for any activity type other than the three accepted above.
            MessageBox.Show("O JALNEVAN NÃO RECONHECE ESTA ACTIVIDADE" & vbNewLine & "Ou «Venda» ou «PS»", "Validação de actividade", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
    End Function

    ''' <summary>
    ''' The argument is matched against both the document code and the record code, so one call
    ''' serves either kind of key; only the first matching row is returned, or Nothing when none
    ''' match.
    ''' </summary>
    Function BUSCAR_UM_KILAPI(ByVal Codigo_Kilapi_ou_Codigo_Actividade50 As String) As KilapiDadoKKKKKK
        Dim DBCONEXAO As OleDbConnection
        DBCONEXAO = New OleDbConnection
        Dim DBCOMANDANTE As OleDbCommand
        DBCOMANDANTE = New OleDbCommand
        DBCONEXAO.ConnectionString = Me.String_de_conexao_local80
        DBCONEXAO.Open()
        ' Finally closes the connection on every exit, including the early Return Nothing.
        Try

        Dim COLUNAS50 As String
        Dim COLUNAS80 As String
        Dim colunas15 As String
        COLUNAS50 = "CodigoKilapiDado, Historico, TipoActividade, CodigoCliente, ValorKilapi,"
        COLUNAS80 = "TaxaJuros, PrazoEmDias, DataRegistoDiario, NumeroPrestacoes, CodigoDoDocumento,"
        colunas15 = "Username, Anulado, ValorResidual, NomeDoCliente"
        ' VB names are case-insensitive, so this reassigns colunas15 to the full list of 14
        ' columns.
        COLUNAS15 = COLUNAS50 & COLUNAS80 & colunas15

        Dim OndeEstao50 As String
        OndeEstao50 = "CodigoDoDocumento = ? or CodigoKilapiDado = ?"

        Dim SSQL As String
        SSQL = "SELECT " & COLUNAS15 & " FROM tb13KilapiDado WHERE " & OndeEstao50 & ""
        DBCOMANDANTE.CommandText = SSQL
        DBCOMANDANTE.CommandType = Data.CommandType.Text
        DBCOMANDANTE.Connection = DBCONEXAO
        DBCOMANDANTE.Parameters.AddWithValue("@CodigoDoDocumento", If(Codigo_Kilapi_ou_Codigo_Actividade50, ""))
        ' The same value is bound twice because the WHERE clause has two positional placeholders.
        DBCOMANDANTE.Parameters.AddWithValue("@CodigoKilapiDado", If(Codigo_Kilapi_ou_Codigo_Actividade50, ""))

        Dim Resultado As OleDbDataReader
        Resultado = DBCOMANDANTE.ExecuteReader
        If Not Resultado.Read() Then Return Nothing

        Dim Kilapi As KilapiDadoKKKKKK
        Kilapi = New KilapiDadoKKKKKK(String_de_conexao_local80)

        Kilapi.Numero = 0
        ' Columns are read by ordinal, so these indexes depend on the order of the SELECT list
        ' above.
        Kilapi.Codigo_Kilapi = Resultado(0)
        Kilapi.Comenatario = Resultado(1)
        Kilapi.Tipo_Actividade = Resultado(2)
        Kilapi.Codigo_Cliente = Resultado(3)
        Kilapi.Total_Divida = Resultado(4)
        Kilapi.Taxa_Juros = Resultado(5)
        Kilapi.Prazo_em_Dias = Resultado(6)
        Kilapi.Data_Registo = Resultado(7)
        Kilapi.NumeroPrestacoes = Resultado(8)
        Kilapi.Codigo_Documento = Resultado(9)
        Kilapi.Usename = Resultado(10)
        Kilapi.Anulado = Resultado(11)
        Kilapi.Valor_residual = Resultado(12)
        Kilapi.Nome_Cliente = Resultado(13)

        Return Kilapi
        Finally
            DBCONEXAO.Close()
        End Try
    End Function

    ''' <summary>
    ''' Subtraction happens inside the UPDATE, so the database applies it to the stored residual
    ''' without a separate read. Example: residual 1000 and payment 250 leave 750. A payment larger
    ''' than the residual leaves a negative value, as nothing bounds it.
    ''' </summary>
    Function DIMINUIR_VALOR_RESIDUAL(ByVal Codigo_kILAPI50 As String, ByVal Valor_pago_agora50 As Double) As Boolean
        Dim DBCONEXAO As OleDbConnection
        DBCONEXAO = New OleDbConnection
        Dim DBCOMANDANTE As OleDbCommand
        DBCOMANDANTE = New OleDbCommand
        DBCONEXAO.ConnectionString = Me.String_de_conexao_local80
        DBCONEXAO.Open()

        Dim COLUNAS50 As String
        COLUNAS50 = "ValorResidual = ValorResidual - '" & Valor_pago_agora50 & "'"

        Dim SSQL As String
        SSQL = "UPDATE tb13KilapiDado SET " & COLUNAS50 & " WHERE CodigoKilapiDado = ?"
        DBCOMANDANTE.CommandText = SSQL
        DBCOMANDANTE.CommandType = Data.CommandType.Text
        DBCOMANDANTE.Connection = DBCONEXAO
        DBCOMANDANTE.Parameters.AddWithValue("@CodigoKilapiDado", If(Codigo_kILAPI50, ""))

        Dim Resultado As OleDbDataReader
        Dim dataLenght As Integer
        Resultado = DBCOMANDANTE.ExecuteReader
        dataLenght = Resultado.RecordsAffected
        DBCONEXAO.Close()

        ' True only when exactly one row changed; an unknown code gives 0 and returns False, and
        ' if several rows share the code all are updated yet False is returned.
        If dataLenght = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Cancels by flag, leaving the row and its residual in place; returns True only when exactly
    ''' one row matched the code.
    ''' </summary>
    Function ANULAR_ESTE_KILAPI(ByVal Codigo_kILAPI50 As String) As Boolean
        Dim DBCONEXAO As OleDbConnection
        DBCONEXAO = New OleDbConnection
        Dim DBCOMANDANTE As OleDbCommand
        DBCOMANDANTE = New OleDbCommand
        DBCONEXAO.ConnectionString = Me.String_de_conexao_local80
        DBCONEXAO.Open()

        Dim SSQL As String
        SSQL = "UPDATE tb13KilapiDado SET Anulado = True WHERE CodigoKilapiDado = ?"
        DBCOMANDANTE.CommandText = SSQL
        DBCOMANDANTE.CommandType = Data.CommandType.Text
        DBCOMANDANTE.Connection = DBCONEXAO
        DBCOMANDANTE.Parameters.AddWithValue("@CodigoKilapiDado", If(Codigo_kILAPI50, ""))

        Dim Resultado As OleDbDataReader
        Dim dataLenght As Integer
        Resultado = DBCOMANDANTE.ExecuteReader
        dataLenght = Resultado.RecordsAffected
        DBCONEXAO.Close()

        If dataLenght = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' All three of document code, activity type and client code must match; parameters are added
    ''' in the same order as the placeholders. Every matching row is cancelled, but True comes back
    ''' only when exactly one row changed.
    ''' </summary>
    Function ANULAR_KILAPI_DESTA_ACTIVIDADE(ByVal Codigo_Actividade50 As String, ByVal Nome_Actividade50 As String, ByVal Codigo_Cliente50 As String) As Boolean
        Dim DBCONEXAO As OleDbConnection
        DBCONEXAO = New OleDbConnection
        Dim DBCOMANDANTE As OleDbCommand
        DBCOMANDANTE = New OleDbCommand
        DBCONEXAO.ConnectionString = Me.String_de_conexao_local80
        DBCONEXAO.Open()

        Dim parte80 As String
        parte80 = " WHERE CodigoDoDocumento = ? and TipoActividade = ? and CodigoCliente = ?"

        Dim SSQL As String
        SSQL = "UPDATE tb13KilapiDado SET Anulado = True" & parte80
        DBCOMANDANTE.CommandText = SSQL
        DBCOMANDANTE.CommandType = Data.CommandType.Text
        DBCOMANDANTE.Connection = DBCONEXAO
        DBCOMANDANTE.Parameters.AddWithValue("@CodigoDoDocumento", If(Codigo_Actividade50, ""))
        DBCOMANDANTE.Parameters.AddWithValue("@TipoActividade", If(Nome_Actividade50, ""))
        DBCOMANDANTE.Parameters.AddWithValue("@CodigoCliente", If(Codigo_Cliente50, ""))

        Dim Resultado As OleDbDataReader
        Dim dataLenght As Integer
        Resultado = DBCOMANDANTE.ExecuteReader
        dataLenght = Resultado.RecordsAffected
        DBCONEXAO.Close()

        If dataLenght = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns the activity type of the first row with this record code, or an empty string when
    ''' none is found.
    ''' </summary>
    Function BUSCAR_TIPO_ACTIVIDADE_DESTE_KILAPI(ByVal Codigo_kILAPI50 As String) As String
        Dim DBCONEXAO As OleDbConnection
        DBCONEXAO = New OleDbConnection
        Dim DBCOMANDANTE As OleDbCommand
        DBCOMANDANTE = New OleDbCommand
        DBCONEXAO.ConnectionString = Me.String_de_conexao_local80
        DBCONEXAO.Open()

        Dim parte80 As String
        parte80 = "CodigoKilapiDado = ?"

        Dim SSQL As String
        SSQL = "SELECT TipoActividade" & " FROM tb13KilapiDado WHERE " & parte80 & ""
        DBCOMANDANTE.CommandText = SSQL
        DBCOMANDANTE.CommandType = Data.CommandType.Text
        DBCOMANDANTE.Connection = DBCONEXAO
        DBCOMANDANTE.Parameters.AddWithValue("@CodigoKilapiDado", If(Codigo_kILAPI50, ""))

        Dim Resultado As OleDbDataReader
        Resultado = DBCOMANDANTE.ExecuteReader
        Dim tipo As String = ""
        If Resultado.Read() Then tipo = Resultado.GetString(0)
        DBCONEXAO.Close()
        Return tipo
    End Function

    ''' <summary>
    ''' Returns the record code of the first row tied to this document, or an empty string when none
    ''' is found; Anulado is not filtered, so a cancelled record's code can be returned.
    ''' </summary>
    Function BUSCAR_CODIGO_DO_KILAPI_DESTA_VENDA(ByVal Codigo_da_Venda_ou_PS80 As String) As String
        Dim DBCONEXAO As OleDbConnection
        DBCONEXAO = New OleDbConnection
        Dim DBCOMANDANTE As OleDbCommand
        DBCOMANDANTE = New OleDbCommand
        DBCONEXAO.ConnectionString = Me.String_de_conexao_local80
        DBCONEXAO.Open()

        Dim parte80 As String
        parte80 = "CodigoDoDocumento = ?"

        Dim SSQL As String
        SSQL = "SELECT CodigoKilapiDado" & " FROM tb13KilapiDado WHERE " & parte80 & ""
        DBCOMANDANTE.CommandText = SSQL
        DBCOMANDANTE.CommandType = Data.CommandType.Text
        DBCOMANDANTE.Connection = DBCONEXAO
        DBCOMANDANTE.Parameters.AddWithValue("@CodigoDoDocumento", If(Codigo_da_Venda_ou_PS80, ""))

        Dim Resultado As OleDbDataReader
        Resultado = DBCOMANDANTE.ExecuteReader
        Dim tipo As String = ""
        If Resultado.Read() Then tipo = Resultado.GetString(0)
        DBCONEXAO.Close()
        Return tipo
    End Function

End Class
