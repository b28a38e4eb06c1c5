' Reads and writes rows of the tb08KilapiRecebido table through OleDb, and maps each row onto an
' instance of this same class, which also serves as the data-access object. Every method opens its
' own connection from the string given to the constructor, builds the SQL text, runs it and closes
' the connection, so no connection is shared between calls. Lookups by entry code, by document id,
' by sale code and by date range return entities or flags. ADICIONAR122 inserts an entry,
' DIMINUIR_VALOR_RESIDUAL1 lowers its residual value and ANULAR_POR_CODIGO_AGT marks entries
' annulled. Names come from a separate Cliente lookup chosen by the category code, and full
' listings also take their payment status from KIlapiRecebidoTodosDetalhesKKKKKK222.
Imports System.Data.OleDb
Imports Lanrobex.Cliente
Imports System.Math
Imports Torvalor

Public Class KilapiRecebido222
    Public Property NumeroOrdem As Integer
    Public Property AnoFiscal As Integer
    Public Property CodigoKilapi As String
    Public Property Historico As String
    Public Property CodigoFornecedor As String
    Public Property NomeFornecedor As String
    Public Property ValorKilapi As Double
    ''' <summary>
    ''' Kept as String, while ADICIONAR122 takes the rate as Double and writes it into the INSERT as
    ''' quoted text.
    ''' </summary>
    Public Property TaxaJuros As String
    Public Property PrazoEmDias As Integer
    Public Property DataRegisto As Date
    Public Property IdDocumentoAGT As String
    Public Property NomeDeUsuario As String
    Public Property Anulado As Boolean
    ''' <summary>
    ''' Set only in LISTAR_TODOS_KILAPI_DADOS, where it is a plain copy of ValorResidualEstatico. No
    ''' calculation happens in this class.
    ''' </summary>
    Public Property ValorResidualCalculado As Double
    ''' <summary>
    ''' Holds the ValorResidual column as stored. The stored value starts equal to ValorKilapi on
    ''' insert and is lowered by DIMINUIR_VALOR_RESIDUAL1.
    ''' </summary>
    Public Property ValorResidualEstatico As Double
    Public Property CodigoCategoria As String
    Public Property NomeCategoria As String
    Public Property LancamentoManual As Boolean
    ''' <summary>
    ''' ValorJaPago, Estado and PercentagemPaga are filled only by LISTAR_TODOS_KILAPI_DADOS.
    ''' Entities from the other methods leave them at their defaults.
    ''' </summary>
    Public Property ValorJaPago As Double
    Public Property Estado As String
    Public Property PercentagemPaga As Double
    ''' <summary>
    ''' Each method opens a new connection from this string, and each entity built by a method
    ''' receives the same string, so the entity can run queries too.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Maps only the first row read for the code, with NumeroOrdem fixed at 1. It then fills
    ''' NomeFornecedor through a second lookup before returning.
    ''' </summary>
    Function BUSCAR_UM_KILAPI_POR_CODIGO_KILAPI(ByVal IdkILAPI50 As String) As Lanrobex.KilapiRecebido222
        Dim Conn As New OleDbConnection
        Dim Comm As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim Colunas_9 As String
        Dim Colunas_1 As String
        Dim Colunas_2 As String
        Dim Colunas_3 As String
        ' Each piece ends with a comma and the pieces are joined with no space, giving for example
        ' "K.Historico,K.CodigoFornecedor", which is still a valid column list.
        Colunas_1 = "K.AnoEconomico, K.CodigoKilapiRecebido, K.Historico,"
        Colunas_2 = "K.CodigoFornecedor, K.ValorKilapi, K.TaxaJuros, K.PrazoEmDias, K.DataRegistoDiario,"
        Colunas_3 = "K.CodigoDocumentoAGT, K.Anulado, K.ValorResidual, K.UsuarioMesmo, K.Codigocategoria"
        Colunas_9 = Colunas_1 & Colunas_2 & Colunas_3

        Dim Criterio As String
        Criterio = " WHERE K.CodigoKilapiRecebido = ?"
        Dim Tabela As String
        Tabela = "tb08KilapiRecebido as K"

        Dim ComandoTotal As String
        ComandoTotal = "SELECT " & Colunas_9 & " FROM " & Tabela & "" & Criterio & ""
        Comm.CommandText = ComandoTotal
        Comm.CommandType = CommandType.Text
        Comm.Connection = Conn
        ' OleDb binds parameters by position, not by name, so this value fills the single ? in the
        ' WHERE clause. A Nothing code is sent as an empty string.
        Comm.Parameters.AddWithValue("@IdKilapi", If(IdkILAPI50, ""))
        Dim Leitor As OleDbDataReader
        Leitor = Comm.ExecuteReader
        Dim Entidade As New KilapiRecebido222(String_de_conexao_local80)
        Try
        Leitor.Read()
        Entidade.NumeroOrdem = 1
        ' The reader indexes follow the SELECT order, from 0 AnoEconomico through 12
        ' Codigocategoria. Each value is converted implicitly, so a DBNull in a String or numeric
        ' column throws here.
        Entidade.AnoFiscal = Leitor(0)
        Entidade.CodigoKilapi = Leitor(1)
        Entidade.Historico = Leitor(2)
        Entidade.CodigoFornecedor = Leitor(3)
        Entidade.ValorKilapi = Leitor(4)
        Entidade.TaxaJuros = Leitor(5)
        Entidade.PrazoEmDias = Leitor(6)
        Entidade.DataRegisto = Leitor(7)
        Entidade.IdDocumentoAGT = Leitor(8)
        Entidade.Anulado = Leitor(9)
        Entidade.ValorResidualEstatico = Leitor(10)
        Entidade.NomeDeUsuario = Leitor(11)
        Entidade.CodigoCategoria = Leitor(12)
        ' Placeholder name. Both branches below overwrite it with the lookup result.
        Entidade.NomeFornecedor = "---"

        ' Category "NC" looks the name up with the "Cliente" argument. Any other category,
        ' including an empty one, uses "Fornecedor".
        If Entidade.CodigoCategoria <> "NC" Then
            Dim ClienteAccess As New Cliente(String_de_conexao_local80, "Fornecedor")
            Entidade.NomeFornecedor = ClienteAccess.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(Entidade.CodigoFornecedor)
        Else
            Dim ClienteAccess As New Cliente(String_de_conexao_local80, "Cliente")
            Entidade.NomeFornecedor = ClienteAccess.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(Entidade.CodigoFornecedor)
        End If

        Finally
            ' The Finally closes the connection even when a mapping or the name lookup throws, and
            ' the open reader goes with it.
            Conn.Close()
        End Try

        Return Entidade

    End Function
    ''' <summary>
    ''' Builds one entity per row, with a name lookup and a status lookup for each row. Every row
    ''' therefore costs at least two further calls.
    ''' </summary>
    Function LISTAR_TODOS_KILAPI_DADOS(ByVal Username50 As String) As List(Of Lanrobex.KilapiRecebido222)
        Dim Conn As New OleDbConnection
        Dim Comm As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim Colunas_9 As String
        Dim Colunas_1 As String
        Dim Colunas_2 As String
        Dim Colunas_3 As String
        Colunas_1 = "AnoEconomico, CodigoKilapiRecebido, CodigoCategoria, Historico,"
        Colunas_2 = "CodigoFornecedor, ValorKilapi, TaxaJuros, PrazoEmDias,"
        Colunas_3 = "DataRegistoDiario, CodigoDocumentoAGT, Anulado, ValorResidual, UsuarioMesmo, LancamentoManual"
        Colunas_9 = Colunas_1 & Colunas_2 & Colunas_3

        Dim Criterio As String = ""
        If UCase(Username50) <> "TODOS" Then
            Criterio = " WHERE Username = ?"
            Comm.Parameters.AddWithValue("@Username", If(Username50, ""))
        End If

        Dim ComandoTotal As String
        ComandoTotal = "SELECT " & Colunas_9 & " FROM tb08KilapiRecebido" & Criterio & ""
        Comm.CommandText = ComandoTotal
        Comm.CommandType = CommandType.Text
        Comm.Connection = Conn
        Dim Leitor As OleDbDataReader
        Leitor = Comm.ExecuteReader
        Dim Lista As New List(Of Lanrobex.KilapiRecebido222)
        Dim Numero_Ordem As Integer
        Numero_Ordem = 0
        Try
        While Leitor.Read
            ' Gives a running number in read order, 1, 2, 3 and so on. The SQL has no ORDER BY, so
            ' the order is the one the database returns.
            Numero_Ordem += 1
            Dim Entidade As New KilapiRecebido222(String_de_conexao_local80)
            Entidade.NumeroOrdem = Numero_Ordem
            Entidade.AnoFiscal = Leitor(0)
            Entidade.CodigoKilapi = Leitor(1)
            Entidade.CodigoCategoria = Leitor(2)
            Entidade.Historico = Leitor(3)
            Entidade.CodigoFornecedor = Leitor(4)
            Entidade.ValorKilapi = Leitor(5)
            Entidade.TaxaJuros = Leitor(6)
            Entidade.PrazoEmDias = Leitor(7)
            Entidade.DataRegisto = Leitor(8)
            Entidade.IdDocumentoAGT = Leitor(9)
            Entidade.Anulado = Leitor(10)
            Entidade.ValorResidualEstatico = Leitor(11)
            Entidade.NomeDeUsuario = Leitor(12)
            ' Only this listing reads LancamentoManual. The other methods leave it False.
            Entidade.LancamentoManual = Leitor(13)
            ' The payment status comes from BUSCAR_ESTADO_DE_UM_KILAPI, keyed by the entry code.
            ' The object it returns replaces the one constructed on the next line.
            Dim KilApi_AcESS As New KIlapiRecebidoTodosDetalhesKKKKKK222(String_de_conexao_local80)
            If Entidade.CodigoCategoria <> "NC" Then
                Dim ClienteAccess As New Cliente(String_de_conexao_local80, "Fornecedor")
                Entidade.NomeFornecedor = ClienteAccess.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(Entidade.CodigoFornecedor)
            Else
                Dim ClienteAccess As New Cliente(String_de_conexao_local80, "Cliente")
                Entidade.NomeFornecedor = ClienteAccess.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(Entidade.CodigoFornecedor)
            End If
            Dim KilApi_Estado As New KIlapiRecebidoTodosDetalhesKKKKKK222(String_de_conexao_local80)
            KilApi_Estado = KilApi_AcESS.BUSCAR_ESTADO_DE_UM_KILAPI(Entidade.CodigoKilapi)
            Entidade.ValorJaPago = KilApi_Estado.Valor_ja_Pago
            Entidade.Estado = KilApi_Estado.Estado
            Entidade.PercentagemPaga = KilApi_Estado.Percentagem_ja_Paga
            ' ValorResidualCalculado receives the stored residual unchanged. For example, a stored
            ' value of 400 sets both fields to 400.
            Entidade.ValorResidualCalculado = Entidade.ValorResidualEstatico
            Lista.Add(Entidade)
        End While
        Finally
            Conn.Close()
        End Try
        Return Lista
    End Function
    ''' <summary>
    ''' Sums ValorResidual over the supplier's rows that are not annulled. For example, rows of 100
    ''' and 50 plus an annulled 30 give 150.
    ''' </summary>
    Function QUANTO_DEVEMOS_NESTE_FORNECEDOR(ByVal Codigo_Cliente50 As String) As Double
        Dim conn As New OleDbConnection
        Dim comm As New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Dim Criterio As String = " WHERE CodigoFornecedor = ? and Anulado = False"
        Dim SQLtotal As String
        SQLtotal = "SELECT SUM(ValorResidual) FROM tb08KilapiRecebido" & Criterio & ""
        comm.CommandText = SQLtotal
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        comm.Parameters.AddWithValue("@CodigoFornecedor", If(Codigo_Cliente50, ""))
        Dim dr As OleDbDataReader
        dr = comm.ExecuteReader
        dr.Read()
        Dim v1 As Double
        ' With no matching rows, SUM yields NULL and GetDouble throws, so the Catch turns that
        ' case into 0.
        Try
            v1 = dr.GetDouble(0)
        Catch ex As Exception
            v1 = 0
        End Try

        conn.Close()
        Return v1
    End Function
    ''' <summary>
    ''' Inserts a new entry only when the value is above zero. Zero or a negative value returns
    ''' False without opening a connection. Any database error is raised rather than returned as
    ''' False.
    ''' </summary>
    Function ADICIONAR122(ByVal CodigoCaixaIndividual50 As String, ByVal Historico50 As String, ByVal CodigoCategoria50 As String, ByVal CodigoCliente50 As String, ByVal Valor_do_Kilapi50 As Double, ByVal Taxa_Juros50 As Double, ByVal Prazo_em_Dias50 As Integer, ByVal Data_Registo50 As Date, ByVal Data_Pagamento50 As Date, ByVal IdDocAGT50 As String, ByVal Ano_Fiscal50 As Integer, ByVal Username50 As String, ByVal UsuarioMesmo50 As String) As Boolean
        ' VALIDACOES
        Dim Adicionado As Boolean = False
        If Valor_do_Kilapi50 > 0 Then
            ' The next number comes from Buscas.BUSCAR_NOVA_NUMERACAO on the Numeracao column. The
            ' code is "Kp0" followed by that number, so 17 gives "Kp017".
            Dim Numero_Novo As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb08KilapiRecebido", "Numeracao")
            Dim Id_Novo As String = "Kp0" & Numero_Novo
            Dim Conn As New OleDbConnection
            Dim Comm As New OleDbCommand
            Conn.ConnectionString = String_de_conexao_local80
            Conn.Open()

            Dim Colunas_1 As String
            Dim Colunas_2 As String
            Dim Colunas_3 As String
            Dim Colunas_9 As String
            Colunas_1 = "Numeracao, AnoEconomico, CodigoKilapiRecebido, CodigoCategoria, Historico,"
            Colunas_2 = "CodigoFornecedor, ValorKilapi, TaxaJuros, PrazoEmDias, DataRegistoDiario,"
            Colunas_3 = "CodigoDocumentoAGT, Username, Anulado, ValorResidual, UsuarioMesmo, MotivoDaAnulacao, CodigoCaixaIndividual"
            Colunas_9 = Colunas_1 + Colunas_2 + Colunas_3

            Dim Criterio_a, Criterio_b, Criterio_c, Criterio_d As String
            ' Numbers and the date are written straight into the SQL text, while the text fields
            ' go through ? placeholders. Of the 17 columns, 7 are placeholders, and their order
            ' here fixes the order of the AddWithValue calls below.
            Criterio_a = "" & Numero_Novo & ", " & Ano_Fiscal50 & ", '" & Id_Novo & "', ?, ?,"
            Criterio_b = "?, '" & Valor_do_Kilapi50 & "',"
            Criterio_c = "'" & Taxa_Juros50 & "', " & Prazo_em_Dias50 & ", cdate('" & Data_Registo50 & "'),"
            ' ValorResidual gets the same amount as ValorKilapi, so a new entry starts fully owed.
            ' MotivoDaAnulacao starts as 'Sem motivo' and Anulado as False.
            Criterio_d = "?, ?, False, '" & Valor_do_Kilapi50 & "', ?, 'Sem motivo', ?"
            Dim Parte_2_SQL As String
            Parte_2_SQL = Criterio_a & Criterio_b & Criterio_c & Criterio_d

            Dim ComandoTotal As String
            ComandoTotal = "INSERT INTO tb08KilapiRecebido (" + Colunas_9 + ") VALUES (" + Parte_2_SQL + ")"
            Comm.CommandText = ComandoTotal
            Comm.CommandType = CommandType.Text
            Comm.Connection = Conn
            ' These seven calls must follow the order of the ? marks: category, history, supplier,
            ' document id, Username, UsuarioMesmo, cash code. Swapping two calls would store
            ' values in the wrong columns.
            Comm.Parameters.AddWithValue("@CodigoCategoria", If(CodigoCategoria50, ""))
            Comm.Parameters.AddWithValue("@Historico", If(Historico50, ""))
            Comm.Parameters.AddWithValue("@CodigoFornecedor", If(CodigoCliente50, ""))
            Comm.Parameters.AddWithValue("@CodigoDocumentoAGT", If(IdDocAGT50, ""))
            Comm.Parameters.AddWithValue("@Username", If(Username50, ""))
            Comm.Parameters.AddWithValue("@UsuarioMesmo", If(UsuarioMesmo50, ""))
            Comm.Parameters.AddWithValue("@CodigoCaixaIndividual", If(CodigoCaixaIndividual50, ""))
            Dim Leitor As OleDbDataReader
            ' ExecuteReader runs the INSERT. Reaching the next lines means the statement ran, and
            ' the method then reports True.
            Leitor = Comm.ExecuteReader
            Conn.Close()
            Adicionado = True
        Else
            Adicionado = False
        End If
        Return Adicionado
    End Function
    ''' <summary>
    ''' Lists entries registered between the two dates. No name or status lookup is done, so
    ''' NomeFornecedor and the payment fields keep their defaults.
    ''' </summary>
    Function LISTAR_TODAS_PRESTACOES(ByVal Data_Inicio50 As DateTime, ByVal Data_Fim50 As DateTime) As List(Of Lanrobex.KilapiRecebido222)
        ' The time is dropped from the end date, so an end of 18:30 on a day becomes midnight of
        ' that day before the comparison.
        Dim Data_Fim50_sem_hora As DateTime = Data_Fim50.Date
        Dim Conn As New OleDbConnection
        Dim Comm As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Dim Colunas_1, Colunas_2, Colunas_3, Colunas_9 As String
        Dim ComandoTotal As String
        Conn.Open()
        Colunas_1 = "Numeracao, AnoEconomico, CodigoKilapiRecebido, Historico,"
        Colunas_2 = "CodigoFornecedor, ValorKilapi, TaxaJuros, PrazoEmDias, DataRegistoDiario,"
        Colunas_3 = "CodigoVendaOuPS, CodigoDocumentoAGT, Username, Anulado, ValorResidual, NumeroDaPrestacao"
        Colunas_9 = Colunas_1 & Colunas_2 & Colunas_3
        Dim Criterio As String
        ' Both dates are embedded as text inside CDATE rather than sent as parameters. BETWEEN
        ' includes both limits.
        Criterio = " WHERE CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50_sem_hora & "')"
        ComandoTotal = "SELECT " & Colunas_9 & " FROM tb08KilapiRecebido" & Criterio & ""
        Comm.CommandText = ComandoTotal
        Comm.CommandType = CommandType.Text
        Comm.Connection = Conn
        Dim Leitor As OleDbDataReader
        Leitor = Comm.ExecuteReader
        Dim Lista As New List(Of Lanrobex.KilapiRecebido222)
        While Leitor.Read
            Dim Entidade As New KilapiRecebido222(String_de_conexao_local80)
            ' Every entity in this list gets NumeroOrdem 1, unlike the running count in
            ' LISTAR_TODOS_KILAPI_DADOS.
            Entidade.NumeroOrdem = 1
            ' Index 0 (Numeracao) is selected but not mapped. The mapping starts at 1 because the
            ' indexes follow the SELECT order.
            Entidade.AnoFiscal = Leitor(1)
            Entidade.CodigoKilapi = Leitor(2)
            Entidade.Historico = Leitor(3)
            Entidade.CodigoFornecedor = Leitor(4)
            Entidade.ValorKilapi = Leitor(5)
            Entidade.TaxaJuros = Leitor(6)
            Entidade.PrazoEmDias = Leitor(7)
            Entidade.DataRegisto = Leitor(8)
            ' Index 9 (CodigoVendaOuPS) is skipped, so IdDocumentoAGT reads index 10 and the later
            ' fields shift by one.
            Entidade.IdDocumentoAGT = Leitor(10)
            Entidade.NomeDeUsuario = Leitor(11)
            Entidade.Anulado = Leitor(12)
            Entidade.ValorResidualEstatico = Leitor(13)
            Lista.Add(Entidade)
        End While
        Conn.Close()
        Return Lista
    End Function

    ''' <summary>
    ''' Returns names only, with no codes. The join between the two tables is written as a WHERE
    ''' condition over a comma-separated FROM.
    ''' </summary>
    Function LISTAR_NOMES_DE_CLINTES() As List(Of String)
        Dim Conn As New OleDbConnection
        Dim Comm As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Dim Criterio As String
        ' This joins tb08KilapiDado, not tb08KilapiRecebido. Only clients with a positive
        ' ValorResidual on a debt not annulled there are listed, once each by DISTINCT, in name order.
        Criterio = " WHERE C.CodigoFornecedor = K.CodigoFornecedor AND K.ValorResidual > 0 AND K.Anulado = False"
        Dim Tabela, Colunas_1, SQLTotal As String
        Tabela = "tb08KilapiDado as K, tb01Clientes as C"
        Colunas_1 = "C.Designacao"
        SQLTotal = "SELECT DISTINCT " & Colunas_1 & " FROM " & Tabela & "" & Criterio & " ORDER BY C.Designacao"
        Comm.CommandText = SQLTotal
        Comm.CommandType = CommandType.Text
        Comm.Connection = Conn
        Dim ler1 As OleDbDataReader
        ler1 = Comm.ExecuteReader
        Dim Lista As New List(Of String)
        While ler1.Read
            Dim nome As String
            nome = ler1.GetString(0)
            Lista.Add(nome)
        End While
        Conn.Close()
        Return Lista
    End Function
    ''' <summary>
    ''' Subtracts the paid amount from the stored residual of one entry. For example, 1000 minus 250
    ''' leaves 750.
    ''' </summary>
    Function DIMINUIR_VALOR_RESIDUAL1(ByVal Codigo_do_Kilapi50 As String, ByVal Valor_pago_agora50 As Double) As Boolean
        Dim Parte_1 As String
        Dim ComandoTotal As String
        Dim conn As New OleDbConnection
        Dim comm As New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        ' The amount is concatenated into the SET clause as quoted text. Only the entry code goes
        ' as a parameter.
        Parte_1 = "ValorResidual = ValorResidual - '" & Valor_pago_agora50 & "'"
        ComandoTotal = "UPDATE tb08KilapiRecebido SET " & Parte_1 & " WHERE CodigoKilapiRecebido = ?"
        comm.CommandText = ComandoTotal
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        comm.Parameters.AddWithValue("@CodigoKilapi", If(Codigo_do_Kilapi50, ""))
        Dim Ler1 As OleDbDataReader
        Ler1 = comm.ExecuteReader
        Dim Modificados As Integer
        ' For an UPDATE run through ExecuteReader, RecordsAffected gives the number of rows
        ' changed.
        Modificados = Ler1.RecordsAffected
        conn.Close()
        ' Zero rows (an unknown code) returns False. Several rows sharing the code also return
        ' False, even though all of them were already updated.
        If Modificados = 1 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Returns True when the first row for the document has a residual below its original value,
    ''' meaning some amount was paid. For example, 1000 and 600 give True, while 1000 and 1000 give
    ''' False.
    ''' </summary>
    Function ESTE_KILAPI_JA_FOI_PAGO_PELO_MENOS_UMA_PARCELA_POR_IDDOC_ORIGEM_AGT(ByVal IdDocGerador_Exemplo_NC50 As String) As Boolean
        Dim Conn As New OleDbConnection
        Dim Comm As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Dim Criterio As String
        Dim Colunas_1 As String
        Colunas_1 = "ValorKilapi, ValorResidual"
        Criterio = " WHERE CodigoDocumentoAGT = ?"
        Dim ComandoTotal As String
        ComandoTotal = "SELECT " & Colunas_1 & " FROM tb08KilapiRecebido" & Criterio & ""
        Comm.CommandText = ComandoTotal
        Comm.CommandType = CommandType.Text
        Comm.Connection = Conn
        Comm.Parameters.AddWithValue("@CodigoDocumentoAGT", If(IdDocGerador_Exemplo_NC50, ""))
        Dim Leitor As OleDbDataReader
        Leitor = Comm.ExecuteReader
        ' The Finally closes the connection after the Return value is computed, and also when the
        ' read or a conversion throws.
        Try
        Leitor.Read()
        Dim Resultado As Boolean
        Dim VKilapi, VResidual As Double
        VKilapi = Leitor(0)
        VResidual = Leitor(1)
        If VKilapi > VResidual Then Resultado = True Else Resultado = False
        Return Resultado
        Finally
            Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Counts the rows with this document id, annulled ones included. Any count of one or more
    ''' returns True.
    ''' </summary>
    Function EXISTE_UM_KILAPI_ORIINADO_POR_ESTE_DOCUMENTO_AGT(ByVal IdDocGerador_Exemplo_NC50 As String) As Boolean
        Dim Conn As New OleDbConnection
        Dim Comm As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Dim Criterio As String
        Criterio = " WHERE CodigoDocumentoAGT = ?"
        Dim ComandoTotal As String
        ComandoTotal = "SELECT COUNT(CodigoDocumentoAGT) FROM tb08KilapiRecebido" & Criterio & ""
        Comm.CommandText = ComandoTotal
        Comm.CommandType = CommandType.Text
        Comm.Connection = Conn
        Comm.Parameters.AddWithValue("@CodigoDocumentoAGT", If(IdDocGerador_Exemplo_NC50, ""))
        Dim Leitor As OleDbDataReader
        Leitor = Comm.ExecuteReader
        Leitor.Read()
        Dim Resultado As Boolean
        Dim Encontrados As Integer
        Encontrados = Leitor(0)
        If Encontrados > 0 Then Resultado = True Else Resultado = False
        Conn.Close()
        Return Resultado
    End Function
    ''' <summary>
    ''' Marks every row with this document id as annulled and stores the reason. It returns True
    ''' only when exactly one row changed.
    ''' </summary>
    Function ANULAR_POR_CODIGO_AGT(ByVal IdDocGerador_Exemplo_NC50 As String, ByVal Motivo50 As String) As Boolean
        Dim ComandoTotal As String
        Dim Conn As New OleDbConnection
        Dim Comm As New OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Dim Criterio As String
        Criterio = " WHERE CodigoDocumentoAGT = ?"
        Dim Colunas1 As String
        Colunas1 = "Anulado = True, MotivoDaAnulacao = ?"
        ComandoTotal = "UPDATE tb08KilapiRecebido SET " & Colunas1 & "" & Criterio & ""
        Comm.CommandText = ComandoTotal
        Comm.CommandType = CommandType.Text
        Comm.Connection = Conn
        ' The reason is added first because its ? sits in the SET clause before the ? in the WHERE
        ' clause. OleDb matches them by position.
        Comm.Parameters.AddWithValue("@Motivo", If(Motivo50, ""))
        Comm.Parameters.AddWithValue("@CodigoDocumentoAGT", If(IdDocGerador_Exemplo_NC50, ""))
        Dim Leitor As OleDbDataReader
        Leitor = Comm.ExecuteReader
        Dim Atualizados As Integer
        Atualizados = Leitor.RecordsAffected
        Conn.Close()
        If Atualizados = 1 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Looks the entry up by its CodigoVendaOuPS column, the same column LISTAR_TODAS_PRESTACOES
    ''' selects at index 9.
    ''' </summary>
    Function BUSCAR_CODIGO_DO_ILAPI_DESTA_VENDA(ByVal IdVendaOuPS50 As String) As String
        Dim Conn As New OleDbConnection
        Dim Comm As New OleDbCommand
        Dim ComandoTotal As String
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        ComandoTotal = "SELECT CodigoKilapiRecebido FROM tb08KilapiRecebido WHERE CodigoVendaOuPS = ?"
        Comm.CommandText = ComandoTotal
        Comm.CommandType = CommandType.Text
        Comm.Connection = Conn
        Comm.Parameters.AddWithValue("@CodigoVendaOuPS", If(IdVendaOuPS50, ""))
        Dim Leitor As OleDbDataReader
        Leitor = Comm.ExecuteReader
        Try
        ' Only the first matching entry's code is returned. With no match, an empty string.
        Dim Codigo As String = ""
        If Leitor.Read() Then Codigo = Leitor.GetString(0)
        Return Codigo
        Finally
            ' The Finally closes the connection whether a code was found, none was found or
            ' GetString threw.
            Conn.Close()
        End Try
    End Function


End Class
