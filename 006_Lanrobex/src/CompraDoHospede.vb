''' <summary>
''' Represents one guest purchase tied to a room occupation, and reads and writes rows of
''' tb17ComprasDohospede over OLE DB using the connection string passed to the constructor. The
''' single lookup joins a purchase with tb01Clientes to pick up the client's designation. The
''' listing gathers the codes of non-excluded purchases for an occupation and then calls the single
''' lookup once per code, so each listed purchase costs one more query and connection. The insert
''' builds the next number and a "CPR" code, stores the amount with discounts, tax and total at
''' zero, and returns that code. Each method with a body opens its connection inside Try and closes
''' it in Finally.
''' </summary>
Public Class CompraDoHospede

    Public Property NumeroOrdem As Integer
    Public Property CodigoOcupacaoQuarto As String
    Public Property CodigoCompraDoHospede As String
    Public Property DataRegisto As Date
    Public Property DataHoraRegisto As Date

    ''' <summary>
    ''' At insert, ValorCompra and ValorLiquido both receive the given amount, and the two
    ''' discounts, tax and total are stored as zero.
    ''' </summary>
    Public Property ValorCompra As Double
    Public Property ValorLiquido As Double
    Public Property CodigoVendaAGT As String
    Public Property EstadoDoDocumentoAGT As String
    Public Property EstadoDaCompraJalnevan As String
    Public Property CodigoCliente As String 'Codigo de um cliente registado
    ''' <summary>
    ''' The lookup fills this from C.Designacao through the client-code join. The insert does not
    ''' write it, since it is not a column of the purchase table.
    ''' </summary>
    Public Property NomeCliente As String 'Nome do cliente
    Public Property CodigoQuarto As String
    Public Property CodigoServicoDoQuarto As String
    Public Property UsernameAtendente As String
    ''' <summary>
    ''' Mapped from the Excluido column; the listing only returns rows where it is False.
    ''' </summary>
    Public Property FoiExcluido As Boolean

    ''' <summary>
    ''' Every instance created by the lookup and the listing receives this same string, so those
    ''' objects can run further queries.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Property DescontoFinanceiro As Double
    Public Property DescontoComercial As Double
    Public Property ValorImposto As Double
    Public Property ValorTotal As Double

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns Nothing when no row matches the code. Because the join is implicit, this also
    ''' happens when the purchase's CodigoCliente has no matching row in tb01Clientes.
    ''' </summary>
    Public Function BUSCAR_UMA_COMPRA_DO_HOSPEDE(ByVal IdCompra50 As String) As CompraDoHospede

        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Controle As New System.Data.OleDb.OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80

        Conexao.Open()
        Try

        ' The fragments join in the order A, B, C, D, E, F, G. E and F are empty, so C.Designacao
        ' follows D's trailing comma and becomes ordinal 18 of 19 columns.
        Dim A, B, C, D, E, F, G, I, J As String

        A = "S.CodigoOcupacaoQuarto, S.CodigoCompraDoHospede, S.DataRegisto, S.DataHoraRegisto,"
        B = "S.ValorCompra, S.ValorDescontoComercial, S.ValorImposto, S.ValorTotal,"
        C = "S.ValorDescontoFinanceiro, S.ValorLiquido, S.CodigoVendaAGT, S.EstadoDoDocumentoAGT, S.EstadoDaCompraJalnevan, S.CodigoCliente,"
        D = "S.CodigoQuarto, S.CodigoServicoDoQuarto, S.UsernameAtendente, S.Excluido,"
        E = ""
        G = "C.Designacao"
        F = ""

        I = A & B & C & D & E & F & G

        Dim Uma_string_1, Uma_string_2, Uma_string_3, Uma_string_4 As String

        Uma_string_2 = "S.CodigoCliente = C.CodigoCliente"
        Uma_string_3 = ""

        Uma_string_4 = " AND S.CodigoCompraDoHospede = ?"
        ' Produces " WHERE S.CodigoCliente = C.CodigoCliente AND S.CodigoCompraDoHospede = ?",
        ' with the join condition first and the code filter second.
        Uma_string_1 = " WHERE " & Uma_string_2 & Uma_string_3 & Uma_string_4

        J = "SELECT " & I & " FROM tb17ComprasDohospede AS S, tb01Clientes AS C" & Uma_string_1 & ""

        Controle.CommandText = J
        ' OLE DB binds "?" by position, not by name. A Nothing code is sent as an empty string,
        ' which matches no row and leads to Nothing.
        Controle.Parameters.AddWithValue("?", If(IdCompra50, ""))

        Controle.CommandType = CommandType.Text
        Controle.Connection = Conexao

        Dim Leitor As OleDb.OleDbDataReader = Controle.ExecuteReader()

        ' When no row matches the code, Nothing is returned.
        If Not Leitor.Read() Then Return Nothing

        Dim minha_compra As New CompraDoHospede(String_de_conexao_local80)

        ' Reads are by ordinal, so they must follow the SELECT order, not the property order; for
        ' example, ordinal 5 is ValorDescontoComercial and ordinal 8 is ValorDescontoFinanceiro.
        ' CStr, CDate and CDbl throw on DBNull, so a null column in a matched row fails the whole
        ' call.
        minha_compra.CodigoOcupacaoQuarto = CStr(Leitor(0))
        minha_compra.CodigoCompraDoHospede = CStr(Leitor(1))
        minha_compra.DataRegisto = CDate(Leitor(2))
        minha_compra.DataHoraRegisto = CDate(Leitor(3))
        minha_compra.ValorCompra = CDbl(Leitor(4))
        minha_compra.DescontoComercial = CDbl(Leitor(5))
        minha_compra.ValorImposto = CDbl(Leitor(6))
        minha_compra.ValorTotal = CDbl(Leitor(7))

        minha_compra.DescontoFinanceiro = CDbl(Leitor(8))
        minha_compra.ValorLiquido = CDbl(Leitor(9))
        minha_compra.CodigoVendaAGT = CStr(Leitor(10))
        minha_compra.EstadoDoDocumentoAGT = CStr(Leitor(11))
        minha_compra.EstadoDaCompraJalnevan = CStr(Leitor(12))
        minha_compra.CodigoCliente = CStr(Leitor(13))
        minha_compra.CodigoQuarto = CStr(Leitor(14))
        minha_compra.CodigoServicoDoQuarto = CStr(Leitor(15))
        minha_compra.UsernameAtendente = CStr(Leitor(16))
        minha_compra.FoiExcluido = CBool(Leitor(17))

        minha_compra.NomeCliente = CStr(Leitor(18))

        Return minha_compra
        Finally
            ' Also runs on the early Return Nothing and when a conversion throws, so the
            ' connection is closed in every case.
            Conexao.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns an empty list when the occupation has no non-excluded purchases. Each code's full
    ''' row is fetched by BUSCAR_UMA_COMPRA_DO_HOSPEDE on its own connection, so the list can be
    ''' shorter than the number of codes selected.
    ''' </summary>
    Public Function LISTAR_TODAS_COMPRAS(ByVal IdOcupacao50 As String) As List(Of CompraDoHospede)
        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Controle As New System.Data.OleDb.OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80

        Conexao.Open()
        Try

        Dim A, E, J As String

        Dim B, C, D, F, G, H, I, K As String

        B = " WHERE Excluido = False" & " AND CodigoOcupacaoQuarto = ?"
        C = ""
        A = "CodigoCompraDoHospede"

        D = B & C

        J = "SELECT " & A & " FROM tb17ComprasDohospede" & D & ""

        Controle.CommandText = J
        Controle.Parameters.AddWithValue("?", If(IdOcupacao50, ""))

        Controle.CommandType = CommandType.Text
        Controle.Connection = Conexao

        Dim Leitor As OleDb.OleDbDataReader = Controle.ExecuteReader()

        Dim L_ceitor As Integer = 1 'Declara a variável L_ceitor como Integer

        Dim Todas_compras As New List(Of CompraDoHospede)

        Dim Uma_compra As New CompraDoHospede(String_de_conexao_local80)

        ' Example: three non-excluded purchases, one of which has a client code missing from
        ' tb01Clientes, give a list of two.
        While Leitor.Read()
            Uma_compra = New CompraDoHospede(String_de_conexao_local80)

            ' GetString requires the column to hold text. The nested lookup runs while this reader
            ' is still open, using a separate connection opened inside that call.
            K = Leitor.GetString(0)
            Uma_compra = BUSCAR_UMA_COMPRA_DO_HOSPEDE(K)
            If Uma_compra IsNot Nothing Then Todas_compras.Add(Uma_compra)
        End While
        Return Todas_compras
        Finally
            Conexao.Close()
        End Try
    End Function

    Public Function ADICIONAR_UMA_COMPRA(ByVal IdOcupacao50 As String, ByVal ValorCompra50 As Double, ByVal IdCliente50 As String, ByVal IdQuarto50 As String, ByVal IdServicoQuarto50 As String, ByVal Username50 As String) As String

        Dim Comentario, A As String

        Dim Novo_Numero As Integer

        ' The numbering comes from Torvalor.Buscas for column Numeracao of this table, read before
        ' this method opens its own connection.
        Novo_Numero = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb17ComprasDohospede", "Numeracao")

        Dim Hora_Registo As Date
        Dim Data_Registo As Date
        Dim Hora_Completa_Registo As Date

        Hora_Registo = Now
        ' DataRegisto keeps only the date part of Now, while DataHoraRegisto receives the full Now
        ' read on the line above.
        Data_Registo = Now.Date
        Hora_Completa_Registo = Now

        Dim Novo_codigo As String

        Novo_codigo = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Novo_Numero, 6)
        ' The same string is written to CodigoCompraDoHospede and returned. It is the value
        ' BUSCAR_UMA_COMPRA_DO_HOSPEDE expects as its argument.
        Novo_codigo = "CPR" & Novo_codigo

        Dim B, C, D, E, F, G, H, I, J As String

        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Controle As New System.Data.OleDb.OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80

        Conexao.Open()
        Try

        Dim Elec As Integer = 1
        Dim Caixa As String = "Vazio"
        Dim N As String = "N"
        Dim EstadoDaCompraJalnevan50 As String = "Sem Comentario"
        ' Written to ValorDescontoComercial, ValorImposto, ValorTotal and ValorDescontoFinanceiro
        ' at insert.
        Dim ValorSemImposto50 As Double = 0.0

        B = "Numeracao, CodigoOcupacaoQuarto, CodigoCompraDoHospede, DataRegisto,"
        C = "DataHoraRegisto, ValorCompra, ValorDescontoComercial, ValorImposto,"
        D = "ValorTotal, ValorDescontoFinanceiro, ValorLiquido,"
        E = "CodigoVendaAGT, EstadoDoDocumentoAGT, EstadoDaCompraJalnevan, CodigoCliente, CodigoQuarto,"
        F = "CodigoServicoDoQuarto, UsernameAtendente, Excluido"

        ' Nineteen columns in this order. The values assembled below must follow the same order.
        J = B & C & D & E & F

        ' The number and code are written straight into the SQL text. The ids, username, date,
        ' time and amounts go in as parameters.
        G = "" & Novo_Numero & ", ?, '" & Novo_codigo & "', ?,"
        ' These four markers are DataHoraRegisto, ValorCompra, ValorDescontoComercial and
        ' ValorImposto. The next three are ValorTotal, ValorDescontoFinanceiro and ValorLiquido.
        H = "?, ?, ?, ?,"
        I = "?, ?, ?,"

        ' CodigoVendaAGT starts as "Vazio", and both EstadoDoDocumentoAGT and
        ' EstadoDaCompraJalnevan start as "N".
        E = "'" & Caixa & "', '" & N & "', '" & N & "', ?, ?,"
        ' Markers for CodigoServicoDoQuarto and UsernameAtendente, then Excluido is stored as the
        ' literal False.
        F = "?, ?, False"

        ' The marker counts are 2 in G, 4 in H, 3 in I, 2 in E and 2 in F, giving 13, which
        ' matches the 13 parameters added below.
        A = G & H & I & E & F

        Comentario = "INSERT INTO tb17ComprasDohospede (" & J & ") VALUES (" & A & ")"

        Controle.CommandText = Comentario
        ' These parameters must be added in this order to match the "?" marks: stay, date, time,
        ' amounts, client, room, room service, attendant.
        Controle.Parameters.AddWithValue("?", If(IdOcupacao50, ""))
        ' The date and time are given an explicit Date type instead of relying on AddWithValue to
        ' infer one.
        Controle.Parameters.Add("?", System.Data.OleDb.OleDbType.Date).Value = Data_Registo
        Controle.Parameters.Add("?", System.Data.OleDb.OleDbType.Date).Value = Hora_Registo
        ' Example: for an amount of 2500, ValorCompra gets 2500, the next four columns get 0, and
        ' ValorLiquido gets 2500.
        Controle.Parameters.AddWithValue("?", ValorCompra50)
        Controle.Parameters.AddWithValue("?", ValorSemImposto50)
        Controle.Parameters.AddWithValue("?", ValorSemImposto50)
        Controle.Parameters.AddWithValue("?", ValorSemImposto50)
        Controle.Parameters.AddWithValue("?", ValorSemImposto50)
        Controle.Parameters.AddWithValue("?", ValorCompra50)
        Controle.Parameters.AddWithValue("?", If(IdCliente50, ""))
        Controle.Parameters.AddWithValue("?", If(IdQuarto50, ""))
        Controle.Parameters.AddWithValue("?", If(IdServicoQuarto50, ""))
        Controle.Parameters.AddWithValue("?", If(Username50, ""))

        Controle.CommandType = CommandType.Text
        Controle.Connection = Conexao

        ' Executing the command performs the INSERT. If it throws, Finally still closes the
        ' connection and the new code is not returned.
        Dim Leitor As OleDb.OleDbDataReader = Controle.ExecuteReader()

        Finally
            Conexao.Close()
        End Try

        Return Novo_codigo ' retornar o codigo para uso posterior
    End Function

    Public Function ACTUALIZAR_AUTOCARRO(ByVal IdCatAutocarro50 As String, ByVal IdAutocarro50 As String, ByVal Designacao50 As String, ByVal NumeroAssentos50 As String, ByVal Barcode50 As String, ByVal Cor50 As String, ByVal Matricula50 As String, ByVal Comentario50 As String) As Boolean
    End Function

    Public Function EXCLUIR_PARA_RECICLAGEM(ByVal IdAutocarro50 As String) As Boolean
    End Function

    Public Function EXCLUIR_DEFINITIVAMENTE_POR_CODIGO(ByVal IdAutocarro50 As String) As Boolean
    End Function

    Public Function EXCLUIR_DEFINITIVAMENTE_TODOS() As Boolean
    End Function

    Public Function EXCLUIR_DEFINITIVAMENTE_TODOS_que_estao_na_reciclagem() As Boolean
    End Function

#Region "VERIFICAR A EXISTENCIA DE NOMES E CODIGO DE BARRAS"

    Public Function EXISTE_UM_AUTOCARRO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE(ByVal CodigoProduto50 As String, ByVal Codigo_de_Barras50 As String) As Boolean
    End Function
    Public Function JA_EXISTE_UM_AUTOCARRO_COM_ESTE_nome_Realmente1(ByVal NomeAutocarro50 As String) As String
    End Function
    Public Function BUSCAR_CODIGO_DE_UM_autocarro_POR_NOME(ByVal Nome_Produto50 As String) As String
    End Function
    Public Function BUSCAR_lotacao_DE_UM_autocarro(ByVal IdAutocarro50 As String) As Integer
    End Function

    Public Function QUANTOS_CARROS_TEM_ESTA_CATEGORIA(ByVal IdCategoria50 As String) As Integer
    End Function
    Public Function QUANTOS_autocarros_EXISTEM(ByVal IncluindoExcluidos50 As Integer) As Integer
    End Function
    Public Function QUANTOS_autocarros_EXISTEM_NA_RECICLAGEM() As Integer
    End Function
    Public Function EXISTE_UM_autocarro_COM_ESTE_NOME_ALEM_DESTE(ByVal NomeAutocarro50 As String, ByVal IdAutocarro50 As String) As Boolean
    End Function

    Public Function EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE(ByVal NomeAutocarro50 As String, ByVal IdAutocarro50 As String, ByVal IdCategoria50 As String) As Boolean
    End Function

    Public Function BUSCAR_NOME_DE_UM_autocarro(ByVal Codigo_Servico50 As String) As String
    End Function

    Public Function LISTAR_TODOS_NOMES_DO_autocarro() As List(Of String)
    End Function

    Public Function LISTAR_TODOS_CODIGOS_DOS_autocarro() As List(Of String)
    End Function
#End Region 'VERIFICAR A EXISTENCIA DE NOMES E CODIGO DE BARRAS
End Class
