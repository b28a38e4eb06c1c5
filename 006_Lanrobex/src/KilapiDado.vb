' Reads and writes records of table tb08KilapiDado through OleDb, and each KilapiDado object is
' both one row's data and the gateway that runs the queries. Every method opens its own connection
' from the stored connection string, runs one SQL command and closes the connection before
' returning. Rows are mapped into new KilapiDado instances that carry the same connection string,
' so a returned item can run further queries. The listing and lookup methods add to each row by
' calling KilapiDadoPgmto for payments, and LISTAR_TODOS_KILAPI_DADOS also calls Cliente and
' KIlapiDadoTodosDetalhesKKKKKK. The table column ValorResidual is kept by ADICIONAR and
' DIMINUIR_VALOR_RESIDUAL1, while Valor_residual_novo1 is computed again from payments on every
' read.
Imports System.Data.OleDb
Imports System.Windows.Forms

Public Class KilapiDado
    Public Property NumeroOrdem As Integer
    Public Property AnoFiscal As Integer
    Public Property CodigoKilapi As String
    Public Property Historico As String
    Public Property CodigoCaeNata As String
    Public Property CodigoCliente As String
    Public Property ValorKilapi As String
    Public Property TaxaJuros As String
    Public Property PrazoEmDias As Integer
    Public Property DataRegisto As Date
    Public Property DataLimite As Date
    Public Property IdVendaOuPS As String
    Public Property IdDocumentoAGT As String
    Public Property NomeDeUsuario As String
    Public Property Anulado As Boolean
    Public Property Valor_residual_novo1 As Double
    Public Property ValorJaPago As Double
    Public Property PercentagemPaga As Double
    Public Property NumeroDaPrestacao As Integer
    Public Property NomeCliente As String
    Public Property Estado As String

    ''' <summary>
    ''' Set once by the constructor and passed on to every KilapiDado, Cliente and helper object
    ''' this class creates, so all of them query the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function LISTAR_TODOS_KILAPI_DADOS(Username50 As String) As List(Of KilapiDado)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Colunas As String
        Dim Comando_final As String

        Colunas = "CodigoKilapiDado, CodigoCaeNata, CodigoCliente, ValorKilapi, PrazoEmDias, " & _
        "DataRegistoDiario, CodigoVendaOuPS, CodigoDocumentoAGT, Anulado, ValorResidual, NumeroDaPrestacao"

        Dim Depois_de_WHERE As String = ""
        If Not UCase(Username50) = "TODOS" Then
            Depois_de_WHERE = " WHERE Username = ?"
            ' The parameter is added only together with the WHERE clause, so the number of
            ' parameters always matches the number of "?" placeholders.
            Comando.Parameters.AddWithValue("?", If(Username50, ""))
        End If
        Comando_final = "SELECT " & Colunas & " FROM " & "tb08KilapiDado" & Depois_de_WHERE & ""

        Comando.CommandText = Comando_final
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader
        Dim Lista As New List(Of KilapiDado)
        ' Numbering starts at 1 and follows the order in which rows come back; the query has no
        ' ORDER BY, so the database decides that order.
        Dim NUMERO_ORDEM As Integer = 0

        While Leitor.Read
            NUMERO_ORDEM = NUMERO_ORDEM + 1
            Dim Nov_KilapiDado As New KilapiDado(String_de_conexao_local80)

            Nov_KilapiDado.NumeroOrdem = NUMERO_ORDEM
            ' The typed getters need non-null values in these columns; a NULL there raises an
            ' exception and stops the whole listing.
            Nov_KilapiDado.CodigoKilapi = Leitor.GetString(0)
            Nov_KilapiDado.CodigoCaeNata = Leitor.GetString(1)
            Nov_KilapiDado.CodigoCliente = Leitor.GetString(2)
            Nov_KilapiDado.ValorKilapi = Leitor.GetDouble(3)
            Nov_KilapiDado.PrazoEmDias = Leitor.GetInt32(4)
            Nov_KilapiDado.DataRegisto = Leitor.GetDateTime(5)
            Nov_KilapiDado.IdVendaOuPS = Leitor.GetString(6)
            Nov_KilapiDado.IdDocumentoAGT = Leitor.GetString(7)
            Nov_KilapiDado.Anulado = Leitor(8)

            Dim Valor_residual As Double = Leitor(9)
            Dim Numero_da_prestacao As Integer = Leitor(10)

            ' The due date is derived, not stored: a row with PrazoEmDias 30 gets a DataLimite
            ' exactly 30 days after DataRegisto, with the same time of day.
            Nov_KilapiDado.DataLimite = Nov_KilapiDado.DataRegisto.AddDays(Nov_KilapiDado.PrazoEmDias)

            Dim Det As New KIlapiDadoTodosDetalhesKKKKKK(String_de_conexao_local80)

            Dim CCC As New Cliente(String_de_conexao_local80, "Cliente")
            ' Each row triggers a separate client-name lookup, so a listing of N rows runs N extra
            ' queries here.
            Nov_KilapiDado.NomeCliente = CCC.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(Nov_KilapiDado.CodigoCliente)

            Dim DET_DETALHE As New KIlapiDadoTodosDetalhesKKKKKK(String_de_conexao_local80)
            ' Status, amount paid and percentage paid all come from the object that
            ' BUSCAR_ESTADO_DE_UM_KILAPI returns for this row's code.
            DET_DETALHE = Det.BUSCAR_ESTADO_DE_UM_KILAPI(Nov_KilapiDado.CodigoKilapi)

            Nov_KilapiDado.ValorJaPago = DET_DETALHE.Valor_ja_Pago
            Nov_KilapiDado.Estado = DET_DETALHE.Estado
            Nov_KilapiDado.PercentagemPaga = DET_DETALHE.Percentagem_ja_Paga

            Dim Cont As New KilapiDadoPgmto(String_de_conexao_local80)

            ' ValorKilapi is a String property, so this subtraction converts it back to a number;
            ' for example 5000 with 1200 already paid gives 3800, whatever the stored
            ' ValorResidual column says.
            Nov_KilapiDado.Valor_residual_novo1 = Nov_KilapiDado.ValorKilapi - Cont.QUANTO_JA_FOI_PAGO_DETA_DIVIDA(Nov_KilapiDado.CodigoKilapi)


            Lista.Add(Nov_KilapiDado)
        End While
        ' Closing the connection also ends the reader, which is only read inside the loop above.
        Conexao.Close()

        Return Lista
    End Function

    ''' <summary>
    ''' Adds up the stored ValorResidual of the client's rows that are not annulled, without reading
    ''' payments.
    ''' </summary>
    Public Function QUANTO_DEVE_ESTE_CLIENTE(ByVal Codigo_Cliente50 As String) As Double
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim SELECT_COMMAND As String = ""
        Dim Depois_de_WHERE As String = " WHERE CodigoCliente = ? and Anulado = False"
        SELECT_COMMAND = "SELECT SUM(ValorResidual) FROM tb08KilapiDado" & Depois_de_WHERE & ""
        Comando.CommandText = SELECT_COMMAND
        Comando.Parameters.AddWithValue("?", If(Codigo_Cliente50, ""))
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader

        ' When the client has no matching rows, SUM gives NULL, GetDouble throws, and the Catch
        ' turns that into 0.
        Leitor.Read()
        Dim Quanto_deve As Double
        Try
            Quanto_deve = Leitor.GetDouble(0)
        Catch
            Quanto_deve = 0
        End Try

        Conexao.Close()
        Return Quanto_deve
    End Function

    ''' <summary>
    ''' Returns True only after an INSERT has run. A value of zero or less returns False silently,
    ''' and an activity other than VENDA, PS or ENCO (any letter case) shows an error box and
    ''' returns False.
    ''' </summary>
    Public Function ADICIONAR(IdCaixaIndividual50 As String, Historico50 As String, CodigoCaeNata50 As String, CodigoCliente50 As String, Valor_do_Kilapi50 As Double, Taxa_Juros50 As Double, Prazo_em_Dias50 As Integer, Data_Registo50 As Date, Data_Pagamento50 As Date, IdVendaOuPS50 As String, IdDocAGT50 As String, Ano_Fiscal50 As Integer, Username50 As String, UsuarioMesmo50 As String, Retencao50 As Double) As Boolean

        ADICIONAR = False

        If UCase(CodigoCaeNata50) = "VENDA" Or UCase(CodigoCaeNata50) = "PS" Or UCase(CodigoCaeNata50) = "ENCO" Then

            If Valor_do_Kilapi50 > 0 Then

                Dim SQL_COMMAND As String
                Dim SQL_INSERT As String
                Dim Numeracao_Kilapi As Integer
                Dim Numeracao_SIGE As String
                ' The new number is fetched before the connection opens; the text code is "Kp0"
                ' followed by it, so number 17 becomes "Kp017".
                Numeracao_Kilapi = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb08KilapiDado", "Numeracao")
                Numeracao_SIGE = "Kp0" & Numeracao_Kilapi
                Dim Conexao As New OleDbConnection
                Dim Comando As New OleDbCommand
                Conexao.ConnectionString = String_de_conexao_local80
                Conexao.Open()

                Dim Coluna1, Coluna2, Coluna3 As String
                Coluna1 = "Numeracao, AnoEconomico, CodigoKilapiDado, Historico, CodigoCaeNata,"
                Coluna2 = "CodigoCliente, ValorKilapi, TaxaJuros, PrazoEmDias, DataRegistoDiario,"
                Coluna3 = "CodigoVendaOuPS, CodigoDocumentoAGT, Username, Anulado, ValorResidual, NumeroDaPrestacao, UsuarioMesmo, CodigoCaixaIndividual, ValorRetencaoNaFonte"

                Dim Valores_1, Valores_2, Valores_3, Valores_total As String
                ' Numbers, dates and the generated code are written into the SQL text, while the
                ' text arguments use "?" placeholders. OleDb fills placeholders by position, so
                ' the parameters below must be added in the same order as their columns.
                Valores_1 = "" & Numeracao_Kilapi & ", " & Ano_Fiscal50 & ", '" & Numeracao_SIGE & "', ?,"
                Valores_2 = "?, ?, '" & Valor_do_Kilapi50 & "',"
                ' Interest, value and retention are formatted with the current culture and quoted,
                ' and the registration date goes through cdate, so the database converts these
                ' strings itself.
                Valores_3 = "'" & Taxa_Juros50 & "', " & Prazo_em_Dias50 & ", cdate('" & Data_Registo50 & "'),"
                ' A new row starts with Anulado False, ValorResidual equal to the full value, and
                ' NumeroDaPrestacao 0.
                Valores_total = "?, ?, ?, False, '" & Valor_do_Kilapi50 & "',0, ?, ?, '" & Retencao50 & "'"

                SQL_COMMAND = Coluna1 & Coluna2 & Coluna3
                SQL_INSERT = Valores_1 & Valores_2 & Valores_3 & Valores_total

                Comando.CommandText = "INSERT INTO " & "tb08KilapiDado" & " (" & SQL_COMMAND & ") VALUES (" & SQL_INSERT & ")"
                Comando.Parameters.AddWithValue("?", If(Historico50, ""))
                Comando.Parameters.AddWithValue("?", If(CodigoCaeNata50, ""))
                Comando.Parameters.AddWithValue("?", If(CodigoCliente50, ""))
                Comando.Parameters.AddWithValue("?", If(IdVendaOuPS50, ""))
                Comando.Parameters.AddWithValue("?", If(IdDocAGT50, ""))
                Comando.Parameters.AddWithValue("?", If(Username50, ""))
                Comando.Parameters.AddWithValue("?", If(UsuarioMesmo50, ""))
                Comando.Parameters.AddWithValue("?", If(IdCaixaIndividual50, ""))
                Comando.CommandType = CommandType.Text
                Comando.Connection = Conexao
                ' The INSERT runs through ExecuteReader; a database error comes out as an
                ' exception, not as a False result.
                Dim _leitor As OleDbDataReader = Comando.ExecuteReader
                Conexao.Close()

                ADICIONAR = True
            Else
                ADICIONAR = False
            End If

        Else
            MessageBox.Show("O JALNEVAN NÃO RECONHECE ESTA ACTIVIDADE" & vbCrLf & "Ou «Venda» ou «PS»", "Validação de actividade", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ADICIONAR = False
        End If


    End Function

    ''' <summary>
    ''' Returns the rows whose DataRegistoDiario falls between the two dates, for all users, each
    ''' with its balance recomputed from payments.
    ''' </summary>
    Public Function LISTAR_TODAS_PRESTACOES(Data_Inicio50 As Date, Data_Fim50 As Date) As List(Of KilapiDado)

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80

        Dim Depois_de_WHERE As String
        Dim Campos As String

        ' The time is dropped from the end date, so an end value of 15:30 becomes midnight at the
        ' start of that day and forms the inclusive upper bound of BETWEEN.
        Dim Data_Fim = Data_Fim50.Date

        Conexao.Open()

        Dim Colunas1 As String = "AnoEconomico, CodigoKilapiDado, Historico, CodigoCaeNata,"
        Dim Colunas2 As String = "CodigoCliente, ValorKilapi, TaxaJuros, PrazoEmDias, DataRegistoDiario,"
        Dim Colunas3 As String = "CodigoVendaOuPS, CodigoDocumentoAGT, Username, Anulado, ValorResidual, NumeroDaPrestacao"

        Campos = Colunas1 & Colunas2 & Colunas3
        Depois_de_WHERE = " WHERE CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim & "')"
        Comando.CommandText = "SELECT " & Campos & " FROM " & "tb08KilapiDado" & Depois_de_WHERE & ""
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim _leitor As OleDbDataReader = Comando.ExecuteReader
        Dim Nov_Cliente As KilapiDado
        Dim Lista As New List(Of KilapiDado)

        While _leitor.Read
            Nov_Cliente = New KilapiDado(String_de_conexao_local80)

            ' Every item gets NumeroOrdem 1, unlike LISTAR_TODOS_KILAPI_DADOS, which counts rows.
            Nov_Cliente.NumeroOrdem = 1
            ' These reads go through the reader's default property and VB's implicit conversions,
            ' so the column order in Campos must match the indexes 0 to 14.
            Nov_Cliente.AnoFiscal = _leitor(0)
            Nov_Cliente.CodigoKilapi = _leitor(1)
            Nov_Cliente.Historico = _leitor(2)
            Nov_Cliente.CodigoCaeNata = _leitor(3)
            Nov_Cliente.CodigoCliente = _leitor(4)
            Nov_Cliente.ValorKilapi = _leitor(5)
            Nov_Cliente.TaxaJuros = _leitor(6)
            Nov_Cliente.PrazoEmDias = _leitor(7)
            Nov_Cliente.DataRegisto = _leitor(8)
            Nov_Cliente.IdVendaOuPS = _leitor(9)
            Nov_Cliente.IdDocumentoAGT = _leitor(10)
            Nov_Cliente.NomeDeUsuario = _leitor(11)
            Nov_Cliente.Anulado = _leitor(12)
            Dim Valor_residual_anterior As Double = _leitor(13)
            Nov_Cliente.NumeroDaPrestacao = _leitor(14)

            Dim pgmto As New KilapiDadoPgmto(String_de_conexao_local80)
            Nov_Cliente.Valor_residual_novo1 = Nov_Cliente.ValorKilapi - pgmto.QUANTO_JA_FOI_PAGO_DETA_DIVIDA(Nov_Cliente.CodigoKilapi)

            Lista.Add(Nov_Cliente)
        End While
        Conexao.Close()

        Return Lista

    End Function

    ''' <summary>
    ''' Returns client names (C.Designacao) sorted alphabetically for display.
    ''' </summary>
    Public Function LISTAR_NOMES_DE_CLINTES() As List(Of String)

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim SELECT_COMMAND As String
        Dim Depois_de_WHERE As String
        Dim COLUNA1 As String
        Dim Tabelas As String
        Dim Campos As String

        ' A client is listed once if any of their debts still has a positive stored ValorResidual.
        ' Annulled debts are excluded by this filter.
        Depois_de_WHERE = " WHERE C.CodigoCliente = K.CodigoCliente AND K.ValorResidual > 0 AND K.Anulado = False"
        ' The two tables are joined through the WHERE condition on CodigoCliente, and DISTINCT
        ' collapses a client's several rows into one name.
        Tabelas = "tb08KilapiDado as K, tb01Clientes as C"
        COLUNA1 = "C.Designacao"
        Campos = COLUNA1
        SELECT_COMMAND = "SELECT DISTINCT " & Campos & " FROM " & Tabelas & "" & Depois_de_WHERE & " ORDER BY C.Designacao"
        Comando.CommandText = SELECT_COMMAND
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim _leitor As OleDbDataReader = Comando.ExecuteReader
        Dim Texto_nome As String
        Dim Lista As New List(Of String)

        While _leitor.Read
            Texto_nome = _leitor.GetString(0)
            Lista.Add(Texto_nome)

        End While
        Conexao.Close()

        Return Lista
    End Function

    ''' <summary>
    ''' Expects the code to exist; the result of Read is not checked, so with no matching row the
    ''' column reads throw. When codes repeat, only the first row returned is used.
    ''' </summary>
    Public Function BUSCAR_UM_KILAPI_POR_CODIGO_KILAPI(ByVal IdkILAPI50 As String) As KilapiDado
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim SELECT_COMMAND As String
        Dim Colunas As String
        Dim COLUNA1 As String = "AnoEconomico, CodigoKilapiDado, Historico, CodigoCaeNata,"
        Dim COLUNA2 As String = "CodigoCliente, ValorKilapi, TaxaJuros, PrazoEmDias, DataRegistoDiario, CodigoVendaOuPS,"
        Dim COLUNA3 As String = "CodigoDocumentoAGT, Username, Anulado, ValorResidual, NumeroDaPrestacao"
        Colunas = COLUNA1 & COLUNA2 & COLUNA3
        Dim Depois_de_WHERE As String = " WHERE CodigoKilapiDado = ?"
        SELECT_COMMAND = "SELECT " & Colunas & " FROM " & "tb08KilapiDado" & Depois_de_WHERE & ""
        Comando.CommandText = SELECT_COMMAND
        Comando.Parameters.AddWithValue("?", If(IdkILAPI50, ""))
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader

        Dim Nov_Cliente As New KilapiDado(String_de_conexao_local80)
        Leitor.Read()

        Nov_Cliente.NumeroOrdem = 1
        Nov_Cliente.AnoFiscal = Leitor(0)
        Nov_Cliente.CodigoKilapi = Leitor(1)
        Nov_Cliente.Historico = Leitor(2)
        Nov_Cliente.CodigoCaeNata = Leitor(3)
        Nov_Cliente.CodigoCliente = Leitor(4)
        Nov_Cliente.ValorKilapi = Leitor(5)
        Nov_Cliente.TaxaJuros = Leitor(6)
        Nov_Cliente.PrazoEmDias = Leitor(7)
        Nov_Cliente.DataRegisto = Leitor(8)
        Nov_Cliente.IdVendaOuPS = Leitor(9)
        Nov_Cliente.IdDocumentoAGT = Leitor(10)
        Nov_Cliente.NomeDeUsuario = Leitor(11)
        Nov_Cliente.Anulado = Leitor(12)

        ' Only the recomputed balance below is stored on the object; Valor_residual_novo1 is
        ' ValorKilapi minus what KilapiDadoPgmto reports as paid.
        Dim Valor_residual_anterior As Double = Leitor(13)
        Nov_Cliente.NumeroDaPrestacao = Leitor(14)

        Dim pgmto As New KilapiDadoPgmto(String_de_conexao_local80)
        Nov_Cliente.Valor_residual_novo1 = Nov_Cliente.ValorKilapi - pgmto.QUANTO_JA_FOI_PAGO_DETA_DIVIDA(Nov_Cliente.CodigoKilapi)

        Conexao.Close()
        Return Nov_Cliente
    End Function

    ''' <summary>
    ''' Marks as annulled the rows that match both the sale code and the document code. It returns
    ''' True only when exactly one row changed, so zero matches, or two rows changed, both give
    ''' False.
    ''' </summary>
    Public Function ANULAR_ESTA_DIVIDA_POR_ANULAMENTA_DA_FACTURA(ByVal IdFacturaSIGE50 As String, ByVal IdFacturaAGT50 As String) As Boolean
        ANULAR_ESTA_DIVIDA_POR_ANULAMENTA_DA_FACTURA = False
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Depois_de_where As String
        Dim COLUMAS As String
        COLUMAS = "Anulado = True"
        Depois_de_where = " WHERE CodigoVendaOuPS = ? and CodigoDocumentoAGT = ?"
        Dim SELECT_COMMAND = "UPDATE " & "tb08KilapiDado" & " SET " & COLUMAS & "" & Depois_de_where & ""
        Comando.CommandText = SELECT_COMMAND
        Comando.Parameters.AddWithValue("?", If(IdFacturaSIGE50, ""))
        Comando.Parameters.AddWithValue("?", If(IdFacturaAGT50, ""))
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' The UPDATE runs through ExecuteReader, and RecordsAffected gives the number of changed
        ' rows.
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader
        Dim Registos_afectados = Leitor.RecordsAffected
        Conexao.Close()


        If Registos_afectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Lowers the stored ValorResidual by the amount paid, for example 3800 minus 800 leaves 3000.
    ''' It returns True only when exactly one row has that code.
    ''' </summary>
    Public Function DIMINUIR_VALOR_RESIDUAL1(ByVal Codigo_do_Kilapi50 As String, ByVal Valor_pago_agora50 As Double) As Boolean
        DIMINUIR_VALOR_RESIDUAL1 = False
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Depois_de_where As String
        Dim COLUMAS As String

        ' The amount is formatted with the current culture and quoted, and the database converts
        ' it back to a number in the subtraction.
        COLUMAS = "ValorResidual = ValorResidual - '" & Valor_pago_agora50 & "'"
        Depois_de_where = " WHERE CodigoKilapiDado = ?"
        Dim SELECT_COMMAND = "UPDATE " & "tb08KilapiDado" & " SET " & COLUMAS & "" & Depois_de_where & ""

        Comando.CommandText = SELECT_COMMAND
        Comando.Parameters.AddWithValue("?", If(Codigo_do_Kilapi50, ""))
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader
        Dim Registos_afectados = Leitor.RecordsAffected
        Conexao.Close()

        If Registos_afectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' When several rows share the sale code, the code of the first row the database returns is
    ''' used.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DO_ILAPI_DESTA_VENDA23(ByVal IdVendaOuPS50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim SELECT_COMMAND = "SELECT CodigoKilapiDado FROM tb08KilapiDado WHERE CodigoVendaOuPS = ?"
        Comando.CommandText = SELECT_COMMAND
        Comando.Parameters.AddWithValue("?", If(IdVendaOuPS50, ""))
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader
        ' A sale with no debt returns an empty string.
        Dim Codigo As String = ""
        If Leitor.Read() Then Codigo = Leitor.GetString(0)
        Conexao.Close()
        Return Codigo
    End Function

End Class
