''' <summary>
''' Resolves an expense group to the client and document details of the sale, service, order or
''' receipt it was recorded against, using an OleDb database reached through a shared connection
''' string. BUSCAR_DADOS_DO_GRUPO reads the group's detail row, takes its activity code and invoice
''' number, and passes that number to one of four lookup functions, each querying its own table and
''' filling a new instance with client code, client name, registration date, document code and a
''' fixed activity label. BUSCAR_CODIGO_GRUPO_DE_GASTO_POR_CODIGO_GASTO maps a single expense code
''' to its group code, which can then be given to BUSCAR_DADOS_DO_GRUPO. Every function opens and
''' closes its own connection, so no connection state is shared between calls.
''' </summary>
Public Class GrupoDeGastoAJUDA
    Public Property CodigoDocumentoAGT As String
    Public Property NomeActividade As String
    Public Property NomeCliente As String
    Public Property CodigoCliente As String
    Public Property DataRegisto As Date
    Function BUSCAR_DADOS_DO_GRUPO(ByVal CodigoGrupo50 As String, ByVal NumFacturaOuRecibo50 As String) As GrupoDeGastoAJUDA
        Dim MoedaLocal As String = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda
        Dim variavelTemporaria As String
        '   -----------------------------------------------------------------------------
        Dim comando As String
        '   -----------------------------------------------------------------------------
        Dim conex As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        '   Abrir conexão
        conex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conex.Open()
        '   -----------------------------------------------------------------------------
        '   12-01-2016: Buscar os dados da factura do Grupo
        Dim camposAserIngressados As String = "CodigoGrupoDeGasto, NumeroFactura, IdActividade"
        Dim filtro As String
        Dim fonte As String = ""
        ' The group code and invoice number must match the same detail row; OleDb binds the ?
        ' markers by position, not by name.
        filtro = " WHERE CodigoGrupoDeGasto = ? and NumeroFactura = ?"
        comando = "SELECT " & camposAserIngressados & " FROM tb08DetalhesGrupoGasto" & filtro & fonte
        cmd.CommandText = comando
        cmd.CommandType = CommandType.Text
        cmd.Connection = conex
        ' Nothing becomes an empty string so the parameter always carries a value; the two
        ' AddWithValue calls must stay in the same order as the ? markers in the filter, because
        ' the "@" names are not used to match them.
        cmd.Parameters.AddWithValue("@CodigoGrupoDeGasto", If(CodigoGrupo50, ""))
        cmd.Parameters.AddWithValue("@NumeroFactura", If(NumFacturaOuRecibo50, ""))
        Dim reader As OleDb.OleDbDataReader
        reader = cmd.ExecuteReader
        ' The first matching detail row is used; Read's return value is not checked, so when no
        ' row matches, the Item calls below raise an exception and the connection is left open.
        reader.Read()
        ' This blank instance is what the caller gets back when the activity code is not
        ' recognised, with every property left at its default.
        Dim DadosDoGrupo As New GrupoDeGastoAJUDA
        Dim codigoGrupoDeGasto As String = reader.Item(0)
        ' The invoice or receipt number from the detail row, not the parameter passed in, becomes
        ' the key for the per-activity lookup.
        Dim NUMERO_FACTURA_RECIBO_VENDA As String = reader.Item(1)
        ' Upper-casing makes the match case-insensitive: an activity stored as "vd" becomes "VD"
        ' and goes to BUSCAR_DE_VENDA, and "Recibo" becomes "RECIBO" and goes to
        ' BUSCAR_DE_RECIBO1.
        variavelTemporaria = UCase(reader.Item(2))
        Select Case variavelTemporaria
            Case "VENDA", "VD"
                DadosDoGrupo = BUSCAR_DE_VENDA(NUMERO_FACTURA_RECIBO_VENDA)
            Case "PS", "SERVICO"
                DadosDoGrupo = BUSCAR_DE_PS00(NUMERO_FACTURA_RECIBO_VENDA)
            Case "ENCO", "ENCOMENDA"
                DadosDoGrupo = BUSCAR_DE_ENCOMENDA(NUMERO_FACTURA_RECIBO_VENDA)
            Case "PGMTO", "RECIBO"
                DadosDoGrupo = BUSCAR_DE_RECIBO1(NUMERO_FACTURA_RECIBO_VENDA)
            ' An unknown activity only shows a message box; execution continues and the blank
            ' instance is returned rather than an error being raised.
            Case Else
                Dim msg As String = "A actividade [" & variavelTemporaria & "] não foi encontrada!"
                MessageBox.Show(msg)
        End Select
        '   -----------------------------------------------------------------------------
        '   Fechar ligação
        conex.Close()
        '   -----------------------------------------------------------------------------
        Return DadosDoGrupo
        '   -----------------------------------------------------------------------------
    End Function
    ''' <summary>
    ''' Looks up an order by its sale code and labels the result "Encomenda"; it opens its own
    ''' connection, independent of the caller's.
    ''' </summary>
    Function BUSCAR_DE_ENCOMENDA(ByVal CodigoVenda50 As String) As GrupoDeGastoAJUDA
        '   -----------------------------------------------------------------------------
        Dim comando As String
        '   -----------------------------------------------------------------------------
        Dim conex As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        '   Abrir conexão
        conex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conex.Open()
        '   -----------------------------------------------------------------------------
        '   Instrução SQL1
        '   Criar parâmetros do comando
        Dim camposAserIngressados As String = "CodigoCliente, NomeCliente, DataRegistoDiario, CodigoDoDocumentoNoSaft"
        Dim filtro As String
        Dim fonte As String = ""
        ' Orders are keyed by the CodigoVenda column, the same column name the merchandise-sale
        ' lookup uses in its own table.
        filtro = " WHERE CodigoVenda = ?"
        comando = "SELECT " & camposAserIngressados & " FROM tb03Encomendas" & filtro & fonte
        '   -----------------------------------------------------------------------------
        '   Estabelecer o comando
        cmd.CommandText = comando
        cmd.CommandType = CommandType.Text
        cmd.Connection = conex
        cmd.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))
        '   -----------------------------------------------------------------------------
        Dim reader As OleDb.OleDbDataReader
        reader = cmd.ExecuteReader
        ' Expects a matching row; with none, reading Item fails before Close is reached.
        reader.Read()
        Dim FACTURA As New GrupoDeGastoAJUDA
        ' Columns are copied by position in the order of the field list above, so reordering that
        ' list changes which property each value lands in.
        FACTURA.CodigoCliente = reader.Item(0)
        FACTURA.NomeCliente = reader.Item(1)
        ' DataRegisto is a Date, so the third column must hold a value convertible to a date; a
        ' null there fails the assignment.
        FACTURA.DataRegisto = reader.Item(2)
        FACTURA.CodigoDocumentoAGT = reader.Item(3)
        FACTURA.NomeActividade = "Encomenda"
        '   -----------------------------------------------------------------------------
        '   Fechar conexão
        conex.Close()
        Return FACTURA
    End Function

    ''' <summary>
    ''' Same lookup as the order version but against the merchandise-sale table, labelled
    ''' "Venda/Mercadoria".
    ''' </summary>
    Function BUSCAR_DE_VENDA(ByVal CodigoVenda50 As String) As GrupoDeGastoAJUDA
        '   -----------------------------------------------------------------------------
        Dim comando As String
        '   -----------------------------------------------------------------------------
        Dim conex As New OleDb.OleDbConnection
        '   -----------------------------------------------------------------------------
        Dim cmd As New OleDb.OleDbCommand
        '   Abrir conexão
        conex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conex.Open()
        '   -----------------------------------------------------------------------------
        '   Instrução SQL
        '   Criar parâmetros do comando
        Dim camposAserIngressados As String = "CodigoCliente, NomeCliente, DataRegistoDiario, CodigoDoDocumentoNoSaft"
        Dim filtro As String
        Dim fonte As String = ""
        filtro = " WHERE CodigoVenda = ?"
        comando = "SELECT " & camposAserIngressados & " FROM tb03VendasMercadoria" & filtro & fonte
        '   -----------------------------------------------------------------------------
        '   Estabelecer o comando
        cmd.CommandText = comando
        cmd.CommandType = CommandType.Text
        cmd.Connection = conex
        ' The parameter name is only descriptive; the single ? marker receives this value.
        cmd.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))
        '   -----------------------------------------------------------------------------
        Dim reader As OleDb.OleDbDataReader
        reader = cmd.ExecuteReader
        reader.Read()
        Dim FACTURA As New GrupoDeGastoAJUDA
        ' Positions 0 to 3 follow the field list: client code, client name, daily registration
        ' date, document code.
        FACTURA.CodigoCliente = reader.Item(0)
        FACTURA.NomeCliente = reader.Item(1)
        FACTURA.DataRegisto = reader.Item(2)
        FACTURA.CodigoDocumentoAGT = reader.Item(3)
        FACTURA.NomeActividade = "Venda/Mercadoria"
        '   -----------------------------------------------------------------------------
        '   Fechar conexão
        conex.Close()
        Return FACTURA
    End Function

    ''' <summary>
    ''' Service-sale lookup; its table keys rows by CodigoVendaServico rather than CodigoVenda, and
    ''' the result is labelled "Prest. Serviço".
    ''' </summary>
    Function BUSCAR_DE_PS00(ByVal CodigoVenda50 As String) As GrupoDeGastoAJUDA
        '   -----------------------------------------------------------------------------
        Dim comando As String
        '   -----------------------------------------------------------------------------
        Dim conex As New OleDb.OleDbConnection
        '   -----------------------------------------------------------------------------
        Dim cmd As New OleDb.OleDbCommand
        '   Abrir conexão
        conex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conex.Open()
        '   -----------------------------------------------------------------------------
        '   Instrução SQL
        '   Criar parâmetros do comando
        Dim camposAserIngressados As String = "CodigoCliente, NomeCliente, DataRegistoDiario, CodigoDoDocumentoNoSaft"
        Dim filtro As String
        Dim fonte As String = ""
        filtro = " WHERE CodigoVendaServico = ?"
        comando = "SELECT " & camposAserIngressados & " FROM tb011VendasServicos" & filtro & fonte
        '   -----------------------------------------------------------------------------
        '   Estabelecer o comando
        cmd.CommandText = comando
        cmd.CommandType = CommandType.Text
        cmd.Connection = conex
        ' A Nothing code is sent as an empty string, which would normally match no row.
        cmd.Parameters.AddWithValue("@CodigoVendaServico", If(CodigoVenda50, ""))
        '   -----------------------------------------------------------------------------
        Dim reader As OleDb.OleDbDataReader
        reader = cmd.ExecuteReader
        reader.Read()
        Dim FACTURA As New GrupoDeGastoAJUDA
        FACTURA.CodigoCliente = reader.Item(0)
        FACTURA.NomeCliente = reader.Item(1)
        ' The registration date is converted from the third column; a non-date value there raises
        ' an exception.
        FACTURA.DataRegisto = reader.Item(2)
        FACTURA.CodigoDocumentoAGT = reader.Item(3)
        FACTURA.NomeActividade = "Prest. Serviço"
        '   -----------------------------------------------------------------------------
        '   Fechar conexão
        conex.Close()
        Return FACTURA
    End Function

    ''' <summary>
    ''' Receipt lookup; the receipt table names its columns NomeDoCliente and CodigoDocAGT, but
    ''' reading by position places them in the same NomeCliente and CodigoDocumentoAGT properties
    ''' the other lookups fill.
    ''' </summary>
    Function BUSCAR_DE_RECIBO1(ByVal CodigoDoRecibo50 As String) As GrupoDeGastoAJUDA
        '   -----------------------------------------------------------------------------
        Dim comando As String
        '   -----------------------------------------------------------------------------
        Dim conex As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        '   Abrir conexão
        conex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conex.Open()
        '   -----------------------------------------------------------------------------
        '   Instrução SQL1
        '   Criar parâmetros do comando
        Dim camposAserIngressados As String = "CodigoCliente, NomeDoCliente, DataRegistoDiario, CodigoDocAGT"
        Dim filtro As String
        Dim fonte As String = ""
        filtro = " WHERE CodigoRecibo = ?"
        comando = "SELECT " & camposAserIngressados & " FROM tb100RecibosDePagamento" & filtro & fonte
        '   -----------------------------------------------------------------------------
        '   Estabelecer o comando
        cmd.CommandText = comando
        cmd.CommandType = CommandType.Text
        cmd.Connection = conex
        cmd.Parameters.AddWithValue("@CodigoRecibo", If(CodigoDoRecibo50, ""))
        '   -----------------------------------------------------------------------------
        Dim reader As OleDb.OleDbDataReader
        reader = cmd.ExecuteReader
        reader.Read()
        Dim FACTURA As New GrupoDeGastoAJUDA
        FACTURA.CodigoCliente = reader.Item(0)
        FACTURA.NomeCliente = reader.Item(1)
        FACTURA.DataRegisto = reader.Item(2)
        FACTURA.CodigoDocumentoAGT = reader.Item(3)
        ' The label identifies the source table to whoever displays the result, since all four
        ' lookups return the same type.
        FACTURA.NomeActividade = "Recibo de Pag."
        '   -----------------------------------------------------------------------------
        '   Fechar conexão
        conex.Close()
        Return FACTURA
    End Function

    ''' <summary>
    ''' Returns the group code of one expense, usable as the first argument of
    ''' BUSCAR_DADOS_DO_GRUPO.
    ''' </summary>
    Function BUSCAR_CODIGO_GRUPO_DE_GASTO_POR_CODIGO_GASTO(ByVal CodigoGasto50 As String) As String
        '   -----------------------------------------------------------------------------
        Dim comando As String
        '   -----------------------------------------------------------------------------
        Dim conex As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        '   Abrir conexão
        conex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conex.Open()
        '   -----------------------------------------------------------------------------
        '   Instrução SQL1
        '   Criar parâmetros do comando
        Dim camposAserIngressados As String = ""
        Dim filtro As String
        Dim fonte As String = ""
        filtro = " WHERE CodigoGasto = ?"
        ' With the empty field prefix the statement becomes "SELECT CodigoGrupoDeGasto FROM
        ' tb08Gastos WHERE CodigoGasto = ?"; any text put in the prefix needs a trailing comma and
        ' space to stay valid.
        comando = "SELECT " & camposAserIngressados & "CodigoGrupoDeGasto FROM tb08Gastos" & filtro & fonte
        '   -----------------------------------------------------------------------------
        '   Estabelecer o comando
        cmd.CommandText = comando
        cmd.CommandType = CommandType.Text
        cmd.Connection = conex
        cmd.Parameters.AddWithValue("@CodigoGasto", If(CodigoGasto50, ""))
        '   -----------------------------------------------------------------------------
        Dim reader As OleDb.OleDbDataReader
        reader = cmd.ExecuteReader
        ' Only the first matching expense row is read, so if several rows share a code, the group
        ' of whichever the database returns first wins.
        reader.Read()
        ' A null group code in the database cannot be assigned to the String this way and raises
        ' an exception.
        Dim Codigo As String = reader.Item(0)
        '   -----------------------------------------------------------------------------
        '   Fechar conexão
        conex.Close()
        Return Codigo
    End Function

End Class
