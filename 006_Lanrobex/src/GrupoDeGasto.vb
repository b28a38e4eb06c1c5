' Reads and writes rows of the tb08GrupoDeGastos table through OleDb, each instance keeping the
' connection string it was built with for all its queries. ADICIONAR1 creates a group with zero
' operations and cleared flags and returns its generated code. ACTUALIZAR_VALORES later stores the
' summed values, and REGISTAR_GASTO_DESTE_GRUPO reads the group back with BUSCAR_UM_GRUPO and
' records it as one expense through Gastos. The other update methods set the treasury or
' accounting flag. Every update reports success only when exactly one row has the given group
' code.
Imports Torvalor

Public Class GrupoDeGasto

    ''' <summary>
    ''' Properties mirror columns of tb08GrupoDeGastos and are filled by BUSCAR_UM_GRUPO and
    ''' LISTAR_TODOS_GASTOS; Codigo_Grupo holds CodigoGrupoDeGasto and Data_Registo holds
    ''' DataRegistoDiario.
    ''' </summary>
    Public Property Numeracao As Integer
    Public Property Codigo_Grupo As String
    Public Property Valor_Total As Double
    Public Property Numero_de_operacoes As Integer
    Public Property Id_Actividade As String
    Public Property Comentario As String
    Public Property Data_Registo As Date
    Public Property Codigo_Caixa As String
    Public Property Esta_na_Tesouraria As Boolean
    Public Property Esta_na_Contabilidade As Boolean
    Public Property Valor_Caixa As Double
    Public Property Valor_Banco As Double
    Public Property Valor_Cliente As Double

#Region "Property da string de conexao... NB = recebe o valor da classe que chamar esta"
    ''' <summary>
    ''' Connection string given to the constructor; each database method opens a new OleDbConnection
    ''' from it and closes it before returning normally.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
#End Region

#Region "AdicionarNovo(NumRegisto,NomeDaCategoria)"
    ''' <summary>
    ''' Objects built by BUSCAR_UM_GRUPO and LISTAR_TODOS_GASTOS receive this same string, so they
    ''' can run the other methods against the same database.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

#End Region

#Region "Funcoes na Classe"

#Region "1-ADICIONAR UM NOVO GRUPO"


    ''' <summary>
    ''' Inserts one new group and returns its code. The number comes from
    ''' Buscas.BUSCAR_NOVA_NUMERACAO over the Numeracao column, and the code is that number prefixed
    ''' with "0", so numbering 12 gives "012". Total, date and text fields come from the arguments,
    ''' while the operation count, the three partial values and both posting flags start at 0 or
    ''' False until ACTUALIZAR_VALORES and the flag updates change them.
    ''' </summary>
    Public Function ADICIONAR1(ByVal Valor50 As Double,
                              ByVal Actividade50 As String,
                              ByVal Comentario50 As String,
                              ByVal Codigo_Caixa50 As String,
                              ByVal CodigoCaixaIndividual50 As String,
                              ByVal Data_Registo50 As Date) As String

        Dim Resultado As String = "Vazio"
        Dim SQL As String

        'gerar a nova numeracao
        Dim Nova_Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb08GrupoDeGastos", "Numeracao")

        'Gerar o nome do GRUPO
        Dim NomeDoGrupo As String = "0" & CStr(Nova_Numeracao)

        'Iniciar o sql para inserir dados ao nivel local
        Dim INSERT_tb08GrupoDeGastos As New OleDb.OleDbConnection
        Dim Comando_SQL_local = New OleDb.OleDbCommand

        'CONSTRUIR A SOMA DO COMENTARIO DESTE REGISTO
        Dim ComentarioDoGrupo As String = Comentario50 & "-" & "[Grupo nº " & NomeDoGrupo & "]"

        With INSERT_tb08GrupoDeGastos
            .ConnectionString = String_de_conexao_local80
            .Open()
        End With

#Region "Construir a instrucao SQL"

#Region "1ª parte da INSTRUCAO INSERT"

        ' Fourteen columns whose order must line up one to one with the fourteen values built
        ' below; n1 and n2 end in a comma so plain concatenation yields a valid list.
        Dim n1 As String = "Numeracao, CodigoGrupoDeGasto, ValorTotal, NumeroDeOperacoes, IdActividade, Comentario,"
        Dim n2 As String = "CodigoCaixa, EstaLancadoNaTesouraria, EstaLancadoNaContabilidade, DataRegistoDiario,"
        Dim n3 As String = "ValorCaixa, ValorBanco, ValorCliente, CodigoCaixaIndividual"

        Dim ValoresCampos As String = n1 & n2 & n3

#End Region

#Region "2ª parte do INSTRUCAO INSERT - VALORES"

        ' Numbering, code and total go straight into the SQL text, the total and later the date as
        ' quoted literals whose text follows the current culture's formatting, while the four text
        ' fields go through placeholders.
        Dim v1 As String = "" & Nova_Numeracao & ", '" & NomeDoGrupo & "', '" & Valor50 & "', 0,"
        ' These three placeholders take IdActividade, Comentario and CodigoCaixa; the last one in
        ' v3 takes CodigoCaixaIndividual.
        Dim v2 As String = "?, ?, ?,"
        Dim v3 As String = "False, False, '" & Data_Registo50 & "', 0, 0, 0, ?"

        Dim ValoresASInserir As String = v1 & v2 & v3

#End Region

#Region "Instrucao SQL final"

        SQL = "INSERT INTO tb08GrupoDeGastos (" & ValoresCampos & ") VALUES (" & ValoresASInserir & ")"

#End Region

#End Region

        'atribuir a sql ao comando a ser executado
        Comando_SQL_local.CommandText = SQL
        ' OleDb binds ? placeholders by position, not by name, so these four AddWithValue calls
        ' must stay in column order; If(x, "") turns a Nothing argument into an empty string
        ' before binding.
        Comando_SQL_local.Parameters.AddWithValue("@IdActividade", If(Actividade50, ""))
        ' With numbering 12 and Comentario50 "Luz", this binds "Luz-[Grupo nº 012]".
        Comando_SQL_local.Parameters.AddWithValue("@Comentario", ComentarioDoGrupo)
        Comando_SQL_local.Parameters.AddWithValue("@CodigoCaixa", If(Codigo_Caixa50, ""))
        Comando_SQL_local.Parameters.AddWithValue("@CodigoCaixaIndividual", If(CodigoCaixaIndividual50, ""))
        Comando_SQL_local.CommandType = CommandType.Text
        Comando_SQL_local.Connection = INSERT_tb08GrupoDeGastos
        ' The INSERT runs through ExecuteReader; a database error raises an exception here, so no
        ' code is returned for a row that was not written.
        Dim LerDados As OleDb.OleDbDataReader = Comando_SQL_local.ExecuteReader
        INSERT_tb08GrupoDeGastos.Close()

        Resultado = NomeDoGrupo
        Return Resultado

    End Function

#End Region

#Region "2-ACTUALIZAR VALOR TOTAL DE UM GRUPO"

    ''' <summary>
    ''' Overwrites the operation count and the total, cash, bank and client values of the group
    ''' whose CodigoGrupoDeGasto equals Codigo_Grupo50; the numbers are written into the SQL as
    ''' literals and only the code is a parameter.
    ''' </summary>
    Public Function ACTUALIZAR_VALORES(ByVal Codigo_Grupo50 As String,
                            ByVal Numero_de_Operacoes50 As Integer,
                            ByVal Valor_Caixa50 As Double,
                            ByVal Valor_Banco50 As Double,
                            ByVal Valor_Cliente50 As Double,
                            ByVal Valor_Total50 As Double) As Boolean

        Dim SQL As String
        Dim INSERT_tb08GrupoDeGastos As New OleDb.OleDbConnection
        Dim Comando_SQL_local = New OleDb.OleDbCommand

        With INSERT_tb08GrupoDeGastos
            .ConnectionString = String_de_conexao_local80
            .Open()
        End With

        Dim P1 As String = "NumeroDeOperacoes = " & Numero_de_Operacoes50 & ","
        Dim P2 As String = "ValorTotal = '" & Valor_Total50 & "', ValorCaixa = '" & Valor_Caixa50 & "',"
        Dim P3 As String = "ValorBanco = '" & Valor_Banco50 & "', ValorCliente = '" & Valor_Cliente50 & "'"

        Dim ValoresAACTUALIZAR As String = P1 & P2 & P3

        'Construir formula para filtrar o grupo
        Dim FORMULA_ELIMINAR As String = " WHERE CodigoGrupoDeGasto = ?"

        'Instrucao SQL final para actualizar o grupo
        SQL = "UPDATE tb08GrupoDeGastos SET " & ValoresAACTUALIZAR & "" & FORMULA_ELIMINAR & ""

        'atribuir a sql ao comando a ser executado
        Comando_SQL_local.CommandText = SQL
        Comando_SQL_local.Parameters.AddWithValue("@CodigoGrupoDeGasto", If(Codigo_Grupo50, ""))
        Comando_SQL_local.CommandType = CommandType.Text
        Comando_SQL_local.Connection = INSERT_tb08GrupoDeGastos
        Dim LerDados As OleDb.OleDbDataReader = Comando_SQL_local.ExecuteReader
        ' RecordsAffected counts the rows the UPDATE changed.
        Dim Resultado As Integer = LerDados.RecordsAffected
        INSERT_tb08GrupoDeGastos.Close()

        ' One matching row gives True; an unknown code (0 rows) gives False, and so does a code
        ' shared by two rows (2 rows, both updated).
        If Resultado = 1 Then

            Return True

        Else

            Return False

        End If

    End Function

#End Region

#Region "3-Actualizar a variavel estoa na tesouraria"

    ''' <summary>
    ''' Sets EstaLancadoNaTesouraria to True for one group with the same statement as
    ''' ACTIVAR_LANCAMENTO_NA_TESOURARIA, returning True only when exactly one row changed.
    ''' </summary>
    Public Function ACTUALIZAR_ESTADO_DE_LANCAMENTO_TESORICO(ByVal Codigo_Grupo50 As String) As Boolean

        Dim SQL As String
        Dim INSERT_tb08GrupoDeGastos As New OleDb.OleDbConnection
        Dim Comando_SQL_local = New OleDb.OleDbCommand

        With INSERT_tb08GrupoDeGastos
            .ConnectionString = String_de_conexao_local80
            .Open()
        End With

        Dim ValoresAACTUALIZAR As String = "EstaLancadoNaTesouraria = True"

        'Construir formula para filtrar o grupo
        Dim FORMULA_ELIMINAR As String = " WHERE CodigoGrupoDeGasto = ?"

        'Instrucao SQL final para actualizar o grupo
        SQL = "UPDATE tb08GrupoDeGastos SET " & ValoresAACTUALIZAR & "" & FORMULA_ELIMINAR & ""

        'atribuir a sql ao comando a ser executado
        Comando_SQL_local.CommandText = SQL
        Comando_SQL_local.Parameters.AddWithValue("@CodigoGrupoDeGasto", If(Codigo_Grupo50, ""))
        Comando_SQL_local.CommandType = CommandType.Text
        Comando_SQL_local.Connection = INSERT_tb08GrupoDeGastos
        Dim LerDados As OleDb.OleDbDataReader = Comando_SQL_local.ExecuteReader
        Dim Resultado As Integer = LerDados.RecordsAffected
        INSERT_tb08GrupoDeGastos.Close()

        If Resultado = 1 Then

            Return True

        Else

            Return False

        End If

    End Function

#End Region

#Region "4-REGISTAR GASTO DESTE GRUPO"

    ''' <summary>
    ''' Turns a stored group into a single expense: it reloads the group by code and passes its
    ''' comment, values, date, cash code and group code to Gastos.ADICIONAR, together with the
    ''' caller's individual cash code, category and username. The expense takes whatever values are
    ''' stored at this moment, so ACTUALIZAR_VALORES must have run first for the totals to be
    ''' current.
    ''' </summary>
    Public Function REGISTAR_GASTO_DESTE_GRUPO(ByVal CodigoCaixaInd50 As String,
                                               ByVal CodCatGasto50 As String,
                                               ByVal Codigo_Grupo50 As String,
                                               ByVal Username50 As String,
                                               ByVal UsuarioMesmo50 As String) As Boolean

        'Esta funcao pega num grupo e registar um gasto com este valor

        'PRIMEIRO PEGAR OS DADOS DO GRUPO QUE SERAO IGUALZADOS A ESTE REGISTO DE GASTO
        Dim GG As New GrupoDeGasto(String_de_conexao_local80)
        ' BUSCAR_UM_GRUPO throws when no row has this code, so an unknown group stops here before
        ' any expense is written.
        GG = BUSCAR_UM_GRUPO(Codigo_Grupo50)

        'SEGUNDO, CONSTRUIR TODA INORMACAO NECESSARIA PARA O OUTRO O ENTENDER

        Dim CodigoDoGasto As String = "0"
        ' Fixed values sent for every group; Gastos.ADICIONAR receives all arguments by position,
        ' so the call below must keep its order.
        Dim CodigoAreferencia As String = "Gp.Lanc"
        Dim carecequitacao As String = "Receita"
        Dim apagar As Boolean = False
        Dim ComentarioComGrupo As String = GG.Comentario
        Dim Valor_Total_Lancar As Double = GG.Valor_Total
        Dim Valor_Banco_lancar As Double = GG.Valor_Banco
        Dim Valor_Caixa_lancar As Double = GG.Valor_Caixa
        Dim Valor_Cliente_lancar As Double = GG.Valor_Cliente
        Dim Numero_de_Operacoes As Integer = GG.Numero_de_operacoes
        Dim IdActividadePeloGrupo As String = GG.Id_Actividade
        ' The Date becomes a String by implicit conversion, so its text follows the current
        ' culture's date format.
        Dim DataDeRegisto As String = GG.Data_Registo
        Dim CodigoDoGrupo As String = GG.Codigo_Grupo
        Dim CodCaixaPeloGrupo As String = GG.Codigo_Caixa
        Dim GASTO As New Gastos(String_de_conexao_local80)
        Dim esta_por_defenicao_na_caixa As Boolean = False
        Dim GaAdicionou As String

        'ENTAO REGISTO O GASTO DESTE GRUPO OU SEJA IGUALZAR TUDO COM ESTE GASTO
        GaAdicionou = GASTO.ADICIONAR(CodCaixaPeloGrupo,
                                      CodigoCaixaInd50,
                                      CodigoDoGasto,
                                      CodigoAreferencia,
                                      Valor_Total_Lancar,
                                      DataDeRegisto,
                                      Username50,
                                      Valor_Banco_lancar,
                                      Valor_Caixa_lancar,
                                      ComentarioComGrupo,
                                      CodCatGasto50,
                                      carecequitacao,
                                      apagar,
                                      esta_por_defenicao_na_caixa,
                                      CodigoDoGrupo)

        'VALIDAR A CRIACAO DO GASTO CORRESPONDENTE AO GRUPO
        If Not GaAdicionou = "Vazio" Then

            ' Gastos.ADICIONAR signals failure by returning "Vazio", the same marker ADICIONAR1
            ' starts from; any other returned text counts as success.
            Return True

        Else

            Return False

        End If

    End Function

#End Region

#Region "5-BUSCAR UM GRUPO"


    ''' <summary>
    ''' Returns the group whose CodigoGrupoDeGasto equals the argument, using only the first
    ''' matching row. The Finally block closes the connection whether the read succeeds or throws.
    ''' </summary>
    Public Function BUSCAR_UM_GRUPO(ByVal Codigo_Grupo50 As String) As GrupoDeGasto

        'Inicio da conexao com a tabela de grupos de gastos
        Dim LIGACAO_A_TABELA_CATEGORIAS_DE_GASTOS As New OleDb.OleDbConnection
        Dim BUSCA_CATEGORIA_COMANDO As New OleDb.OleDbCommand

        With LIGACAO_A_TABELA_CATEGORIAS_DE_GASTOS
            .ConnectionString = String_de_conexao_local80
            .Open()
        End With

        'Construir a pesquisa total para lista final
        Dim BuscarTodosCampos As String

        Dim p1 As String = "Numeracao, CodigoGrupoDeGasto, ValorTotal, NumeroDeOperacoes, IdActividade, Comentario,"
        Dim p2 As String = "CodigoCaixa, EstaLancadoNaTesouraria, EstaLancadoNaContabilidade, DataRegistoDiario,"
        Dim p3 As String = "ValorCaixa, ValorBanco, ValorCliente"

        BuscarTodosCampos = p1 & p2 & p3

        Dim FiltroDados As String = " where CodigoGrupoDeGasto = ?"

        With BUSCA_CATEGORIA_COMANDO
            ' Thirteen columns are read; CodigoCaixaIndividual, written by ADICIONAR1, is not
            ' among them, and the Item indexes 0 to 12 below depend on this order.
            .CommandText = "SELECT " & BuscarTodosCampos & " FROM tb08GrupoDeGastos" & FiltroDados & ""
            .Parameters.AddWithValue("@CodigoGrupoDeGasto", If(Codigo_Grupo50, ""))
            .CommandType = CommandType.Text
            .Connection = LIGACAO_A_TABELA_CATEGORIAS_DE_GASTOS
        End With

        Dim RESULTADO As OleDb.OleDbDataReader

        Try
        RESULTADO = BUSCA_CATEGORIA_COMANDO.ExecuteReader
        ' The result of Read is not checked: with no matching row the next Item access throws
        ' InvalidOperationException, and a NULL column fails conversion to its property type with
        ' InvalidCastException.
        RESULTADO.Read()

        Dim ListaNumeracao As New GrupoDeGasto(String_de_conexao_local80)

        ListaNumeracao.Numeracao = RESULTADO.Item(0)
        ListaNumeracao.Codigo_Grupo = RESULTADO.Item(1)
        ListaNumeracao.Valor_Total = RESULTADO.Item(2)
        ListaNumeracao.Numero_de_operacoes = RESULTADO.Item(3)
        ListaNumeracao.Id_Actividade = RESULTADO.Item(4)
        ListaNumeracao.Comentario = RESULTADO.Item(5)
        ListaNumeracao.Codigo_Caixa = RESULTADO.Item(6)
        ListaNumeracao.Esta_na_Tesouraria = RESULTADO.Item(7)
        ListaNumeracao.Esta_na_Contabilidade = RESULTADO.Item(8)
        ListaNumeracao.Data_Registo = RESULTADO.Item(9)
        ListaNumeracao.Valor_Caixa = RESULTADO.Item(10)
        ListaNumeracao.Valor_Banco = RESULTADO.Item(11)
        ListaNumeracao.Valor_Cliente = RESULTADO.Item(12)

        Return ListaNumeracao
        Finally
            LIGACAO_A_TABELA_CATEGORIAS_DE_GASTOS.Close()
        End Try

    End Function


#End Region

#Region "6-BUSCAR TODOS GRUPOS"

    ''' <summary>
    ''' Returns every row of tb08GrupoDeGastos, unfiltered and in the order the provider yields
    ''' them, mapped the same way as in BUSCAR_UM_GRUPO; an empty table gives an empty list.
    ''' </summary>
    Public Function LISTAR_TODOS_GASTOS() As List(Of GrupoDeGasto)

        'Inicio da conexao com a tabela de grupos de gastos
        Dim LIGACAO_A_TABELA_CATEGORIAS_DE_GASTOS As New OleDb.OleDbConnection
        Dim BUSCA_CATEGORIA_COMANDO As New OleDb.OleDbCommand

        With LIGACAO_A_TABELA_CATEGORIAS_DE_GASTOS
            .ConnectionString = String_de_conexao_local80
            .Open()
        End With

        'Construir a pesquisa total para lista final
        Dim BuscarTodosCampos As String

        Dim p1 As String = "Numeracao, CodigoGrupoDeGasto, ValorTotal, NumeroDeOperacoes, IdActividade, Comentario,"
        Dim p2 As String = "CodigoCaixa, EstaLancadoNaTesouraria, EstaLancadoNaContabilidade, DataRegistoDiario,"
        Dim p3 As String = "ValorCaixa, ValorBanco, ValorCliente"

        BuscarTodosCampos = p1 & p2 & p3

        With BUSCA_CATEGORIA_COMANDO
            .CommandText = "SELECT " & BuscarTodosCampos & " FROM tb08GrupoDeGastos"
            .CommandType = CommandType.Text
            .Connection = LIGACAO_A_TABELA_CATEGORIAS_DE_GASTOS
        End With

        Dim LISTA_DE_RESULTADOS As OleDb.OleDbDataReader

        LISTA_DE_RESULTADOS = BUSCA_CATEGORIA_COMANDO.ExecuteReader

        Dim LISTA As New List(Of GrupoDeGasto)
        Dim contal As Integer = 0
        ' Each row read adds one item; the same column order and index mapping as BUSCAR_UM_GRUPO
        ' apply, so a NULL column throws here as well.
        Do While LISTA_DE_RESULTADOS.Read = True

            Dim Item As New GrupoDeGasto(String_de_conexao_local80)
            Item.Numeracao = LISTA_DE_RESULTADOS.Item(0)
            Item.Codigo_Grupo = LISTA_DE_RESULTADOS.Item(1)
            Item.Valor_Total = LISTA_DE_RESULTADOS.Item(2)
            Item.Numero_de_operacoes = LISTA_DE_RESULTADOS.Item(3)
            Item.Id_Actividade = LISTA_DE_RESULTADOS.Item(4)
            Item.Comentario = LISTA_DE_RESULTADOS.Item(5)
            Item.Codigo_Caixa = LISTA_DE_RESULTADOS.Item(6)
            Item.Esta_na_Tesouraria = LISTA_DE_RESULTADOS.Item(7)
            Item.Esta_na_Contabilidade = LISTA_DE_RESULTADOS.Item(8)
            Item.Data_Registo = LISTA_DE_RESULTADOS.Item(9)
            Item.Valor_Caixa = LISTA_DE_RESULTADOS.Item(10)
            Item.Valor_Banco = LISTA_DE_RESULTADOS.Item(11)
            Item.Valor_Cliente = LISTA_DE_RESULTADOS.Item(12)
            LISTA.Add(Item)

        Loop

        LIGACAO_A_TABELA_CATEGORIAS_DE_GASTOS.Close()
        Return LISTA

    End Function


#End Region

#Region "7-Activar a variavel por lancar."

    ''' <summary>
    ''' Marks a group as posted to treasury with the same UPDATE as
    ''' ACTUALIZAR_ESTADO_DE_LANCAMENTO_TESORICO, returning True only when exactly one row changed.
    ''' </summary>
    Public Function ACTIVAR_LANCAMENTO_NA_TESOURARIA(ByVal Codigo_Grupo50 As String) As Boolean

        Dim SQL As String
        Dim LIGACAO_A_TABELA_CATEGORIAS_DE_GASTOS As New OleDb.OleDbConnection
        Dim BUSCA_CATEGORIA_COMANDO As New OleDb.OleDbCommand

        With LIGACAO_A_TABELA_CATEGORIAS_DE_GASTOS
            .ConnectionString = String_de_conexao_local80
            .Open()
        End With

        'Construir clausula para filtrar o grupo especificado
        Dim CodigoCaixaID As String = "CodigoGrupoDeGasto = ?"

        'Instrucao SQL final para actualizar o campo
        SQL = "UPDATE tb08GrupoDeGastos SET EstaLancadoNaTesouraria = True WHERE " & CodigoCaixaID & ""

        'Correr o comando
        BUSCA_CATEGORIA_COMANDO.CommandText = SQL
        BUSCA_CATEGORIA_COMANDO.Parameters.AddWithValue("@CodigoGrupoDeGasto", If(Codigo_Grupo50, ""))
        BUSCA_CATEGORIA_COMANDO.CommandType = CommandType.Text
        BUSCA_CATEGORIA_COMANDO.Connection = LIGACAO_A_TABELA_CATEGORIAS_DE_GASTOS
        Dim ApagarGasto As OleDb.OleDbDataReader = BUSCA_CATEGORIA_COMANDO.ExecuteReader

        'Verificar se ouve sucesso
        Dim RESULTADO As Integer = ApagarGasto.RecordsAffected

        'Retornar resultado se pode registrar ou nao
        LIGACAO_A_TABELA_CATEGORIAS_DE_GASTOS.Close()
        If RESULTADO = 1 Then

            Return True

        Else

            Return False

        End If

    End Function

#End Region

#Region "#Activar a variavel por lancar na contabilidade."

    ''' <summary>
    ''' Same pattern for EstaLancadoNaContabilidade: sets it to True for the matching group and
    ''' returns True only when exactly one row changed.
    ''' </summary>
    Public Function ACTIVAR_LANCAMENTO_NA_CONTABILIDADE(ByVal Codigo_Grupo50 As String) As Boolean

        Dim SQL As String
        Dim LIGACAO_A_TABELA_CATEGORIAS_DE_GASTOS As New OleDb.OleDbConnection
        Dim BUSCA_CATEGORIA_COMANDO As New OleDb.OleDbCommand

        With LIGACAO_A_TABELA_CATEGORIAS_DE_GASTOS
            .ConnectionString = String_de_conexao_local80
            .Open()
        End With

        'Construir clausula para filtrar o grupo especificado
        Dim CodigoCaixaID As String = "CodigoGrupoDeGasto = ?"

        'Instrucao SQL final para actualizar o campo
        SQL = "UPDATE tb08GrupoDeGastos SET EstaLancadoNaContabilidade = True WHERE " & CodigoCaixaID & ""

        'Correr o comando
        BUSCA_CATEGORIA_COMANDO.CommandText = SQL
        BUSCA_CATEGORIA_COMANDO.Parameters.AddWithValue("@CodigoGrupoDeGasto", If(Codigo_Grupo50, ""))
        BUSCA_CATEGORIA_COMANDO.CommandType = CommandType.Text
        BUSCA_CATEGORIA_COMANDO.Connection = LIGACAO_A_TABELA_CATEGORIAS_DE_GASTOS
        Dim ApagarGasto As OleDb.OleDbDataReader = BUSCA_CATEGORIA_COMANDO.ExecuteReader

        'Verificar se ouve sucesso
        Dim RESULTADO As Integer = ApagarGasto.RecordsAffected

        'Retornar resultado se pode registrar ou nao
        LIGACAO_A_TABELA_CATEGORIAS_DE_GASTOS.Close()
        If RESULTADO = 1 Then

            Return True

        Else

            Return False

        End If

    End Function

#End Region


#End Region

End Class
