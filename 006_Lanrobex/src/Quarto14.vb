' Stores and reads room records in the tb17Quartos table through OLE DB, each method opening its
' own connection from the string given to the constructor and closing it before it returns.
' Commands use "?" positional placeholders, which ADICIONAR_PARAMETRO fills in the order it is
' called. The public properties hold one row together with the category and client names that
' BUSCAR_UM_QUARTO_POR_CODIGO joins in, so one instance is both a data holder and the gateway for
' further queries. Removal has two stages: EXCLUIR_PARA_RECICLAGEM only sets Excluido, and the
' EXCLUIR_DEFINITIVAMENTE methods delete rows. The occupancy methods always write EstaOcupado,
' EstadoDoQuartoPT, DataHoraLivre and CodigoCliente together, and 'Livre' with client '0' marks a
' free room.
Imports System.Data.OleDb
Imports Torvalor
Public Class Quarto14
    Public Property CodigoCategoria As String
    Public Property NumeroOrdem As Integer
    Public Property CodigoQuarto As String
    Public Property CodigoCliente As String
    Public Property Designacao As String
    Public Property NomeCategoria As String
    Public Property NomeCliente As String
    Public Property Comentario As String
    Public Property NumeroCamas As Integer
    Public Property CodigoDeBarras As String
    Public Property EstadoPT As String
    Public Property DataHoraLivre As Date
    Public Property EstaOcupado As Boolean
    Public Property FoiExcluido As Boolean
    ''' <summary>
    ''' Only keeps the connection string; nothing touches the database until a method is called.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Read by every query method and handed to each Quarto14 built by this class, so returned
    ''' records can run queries themselves.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' OLE DB binds parameters by position, not by name, so each caller must call this in exactly
    ''' the order its "?" marks appear in the SQL text. Every value goes in as a string, and Nothing
    ''' is sent as "" instead.
    ''' </summary>
    Private Sub ADICIONAR_PARAMETRO(ByVal Comando50 As OleDbCommand, ByVal Valor50 As String)
        Comando50.Parameters.AddWithValue("?", If(Valor50, ""))
    End Sub
    ''' <summary>
    ''' Returns one fully filled record for a room code, including rows already marked Excluido,
    ''' since no filter on that column is applied.
    ''' </summary>
    Function BUSCAR_UM_QUARTO_POR_CODIGO(ByVal IdAutocarro50 As String) As Quarto14
        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim CampoSc As String = "S.CodigoCategoriaQuarto, S.CodigoQuarto, S.CodigoDeBarras, S.Designacao,"
        Dim CampoSs As String = "S.NumeroDeCamas, S.EstaOcupado, S.EstadoDoQuartoPT, S.DataHoraLivre,"
        Dim CampoSf As String = "S.CodigoCliente, S.Comentario, S.Excluido,"
        Dim CampoCc As String = "C.Designacao,"
        Dim CampoCf As String = "D.Designacao"
        ' Each piece ends in a comma except the last, so concatenation gives one list of 13
        ' columns; the reader indices 0 to 12 below follow this order exactly.
        Dim Campos As String = CampoSc & CampoSs & CampoSf & CampoCc & CampoCf
        ' The comma joins act as inner joins: a room appears only if its category exists in
        ' tb17CategoriaQuartos and its CodigoCliente exists in tb01Clientes. A free room carries
        ' CodigoCliente '0', so it is found only if tb01Clientes holds a row with that code.
        Dim Condicao As String = "S.CodigoCategoriaQuarto = C.CodigoCategoriaQuarto AND S.CodigoCliente = D.CodigoCliente and S.CodigoQuarto = ?"
        Dim Texto_do_SQL As String = "SELECT " & Campos & " FROM tb17Quartos AS S, tb17CategoriaQuartos AS C, tb01Clientes AS D where " & Condicao & ""
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, IdAutocarro50)
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        ' The result of Read is not tested; when no row matches, the first field access below
        ' raises an exception rather than returning an empty record.
        Registro.Read()
        ' The new record gets the same connection string so the caller can run further queries
        ' through it.
        Dim UmQuarto50 As New Quarto14(String_de_conexao_local80)
        With UmQuarto50
            ' Values come out of the reader as Object and are converted on assignment; NumeroOrdem
            ' is not read here and stays 0.
            .CodigoCategoria = Registro(0)
            .CodigoQuarto = Registro(1)
            .CodigoDeBarras = Registro(2)
            .Designacao = Registro(3)
            .NumeroCamas = Registro(4)
            .EstaOcupado = Registro(5)
            .EstadoPT = Registro(6)
            .DataHoraLivre = Registro(7)
            .CodigoCliente = Registro(8)
            .Comentario = Registro(9)
            .FoiExcluido = Registro(10)
            .NomeCategoria = Registro(11)
            .NomeCliente = Registro(12)
        End With
        ' The Using block also disposes the connection on the way out, which covers the case where
        ' an exception is thrown before this Close.
        Conexao.Close()
        Return UmQuarto50
        End Using

    End Function
    ''' <summary>
    ''' Creates a free, non-excluded room and returns its new code, built as "QT" followed by the
    ''' number from Buscas.BUSCAR_NOVA_NUMERACAO; for example, 57 gives "QT57", and the same number
    ''' is stored in the Numeracao column.
    ''' </summary>
    Function ADICIONAR_AUTOCARRO(ByVal IdCategoria50 As String, ByVal Designacao50 As String, ByVal BarCode50 As String, ByVal NumCamas50 As Integer, ByVal Comentario50 As String) As String
        Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb17Quartos", "Numeracao")
        Dim IdAutocarro50 As String = "QT" & Numeracao
        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim CodigoCliente As String = "0"
        Dim NumeroDeOrdem As Integer = 1    'ESTE NÚMERO QUANDO FOI PARA PRODUÇÃO, FICOU FIXO EM 1
        Dim DataHoraLivre As Date = Now.Date
        ' This full date and time, not the date-only value above it, is what the INSERT writes
        ' into DataHoraLivre, as a quoted text literal the database must parse.
        Dim ContadordeocupacaoDesteAutocarro50 As Date = Now
        Dim EstadoDoquartoPT As String = "Livre"

        Dim CampoSc As String = "Numeracao, CodigoCategoriaQuarto, CodigoQuarto, CodigoDeBarras,"
        Dim CampoSs As String = "Designacao, NumeroDeCamas, EstaOcupado, EstadoDoQuartoPT, DataHoraLivre, CodigoCliente,"
        Dim CampoSf As String = "Comentario, Excluido"
        Dim Campos As String = CampoSc & CampoSs & CampoSf
        ' Numeracao, the generated code and NumCamas50 are written into the text directly;
        ' NumCamas50 goes in quoted, for example '4'. The four "?" marks stand, in order, for
        ' category, barcode, designation and comment, matching the parameter calls below.
        Dim ValSc As String = "" & Numeracao & ", ?, '" & IdAutocarro50 & "', ?,"
        Dim ValSs As String = "?, '" & NumCamas50 & "', False, '" & EstadoDoquartoPT & "', '" & ContadordeocupacaoDesteAutocarro50 & "',"
        Dim ValSf As String = "'" & CodigoCliente & "', ?, False"
        Dim Valores As String = ValSc & ValSs & ValSf
        Dim Texto_do_SQL As String = "INSERT INTO tb17Quartos (" & Campos & ") VALUES (" & Valores & ")"
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, IdCategoria50)
        ADICIONAR_PARAMETRO(Comando, BarCode50)
        ADICIONAR_PARAMETRO(Comando, Designacao50)
        ADICIONAR_PARAMETRO(Comando, Comentario50)
        Dim Registro As OleDb.OleDbDataReader
        ' An INSERT returns no rows; the reader only runs the statement, and a failed insert
        ' surfaces as an exception.
        Registro = Comando.ExecuteReader
        Conexao.Close()
        Return IdAutocarro50
        End Using

    End Function
    ''' <summary>
    ''' Changes only the editable fields (category, barcode, designation, bed count, comment) and
    ''' leaves occupancy and Excluido as they are. Returns True only when exactly one row changed,
    ''' so an unknown room code gives False.
    ''' </summary>
    Function ACTUALIZAR_AUTOCARRO(ByVal IdQuarto50 As String, ByVal IdCategoria50 As String, ByVal Designacao50 As String, ByVal BarCode50 As String, ByVal NumCamas50 As Integer, ByVal Comentario50 As String) As Boolean

        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim AssignacaoSc As String = "CodigoCategoriaQuarto = ?, CodigoDeBarras = ?,"
        Dim AssignacaoSs As String = "Designacao = ?, NumeroDeCamas = " & NumCamas50 & ","
        Dim AssignacaoSf As String = "Comentario = ?"
        Dim AssignacaoAx As String = ""
        Dim Assignacao As String = AssignacaoSc & AssignacaoSs & AssignacaoSf & AssignacaoAx
        Dim Texto_do_SQL As String = "UPDATE tb17Quartos SET " & Assignacao & " WHERE CodigoQuarto = ?"
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' Four SET placeholders first, then the WHERE code, in the same order as they appear in
        ' the SQL text.
        ADICIONAR_PARAMETRO(Comando, IdCategoria50)
        ADICIONAR_PARAMETRO(Comando, BarCode50)
        ADICIONAR_PARAMETRO(Comando, Designacao50)
        ADICIONAR_PARAMETRO(Comando, Comentario50)
        ADICIONAR_PARAMETRO(Comando, IdQuarto50)
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        ' For an UPDATE the reader's RecordsAffected holds the number of changed rows, which
        ' drives the result below.
        Dim Numero_de_registos_Afectados As Integer = Registro.RecordsAffected
        Conexao.Close()
        If Numero_de_registos_Afectados = 1 Then
            Return True
        Else
            Return False
        End If
        End Using
    End Function
    ''' <summary>
    ''' Marks a room as taken by a client until a given date and time. Only the state text
    ''' "OCUPADO", compared case-insensitively, sets EstaOcupado to True; any other text, such as
    ''' "Reservado", leaves it False. The state text itself is stored as passed, so "ocupado" gives
    ''' EstaOcupado True and EstadoDoQuartoPT "ocupado". Returns True only when exactly one row was
    ''' updated.
    ''' </summary>
    Function ASSINALAR_OCUPACAO1(ByVal IdQuarto50 As String, ByVal IdCliente50 As String, ByVal DataHoraFim_da_Ocupacao50 As Date, ByVal Estado_Livre__Ocupado_ou_Reservado50 As String) As Boolean
        Dim EstaOcupadoeSimOuNao As Boolean
        If UCase(Estado_Livre__Ocupado_ou_Reservado50) = "OCUPADO" Then
            EstaOcupadoeSimOuNao = True
        Else
            EstaOcupadoeSimOuNao = False
        End If
        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        ' Concatenating a Boolean yields the text True or False, so the SQL reads, for example,
        ' "EstaOcupado = True".
        Dim AssignacoSc As String = "EstaOcupado = " & EstaOcupadoeSimOuNao & ", EstadoDoQuartoPT = ?,"
        Dim AssignacoSs As String = "DataHoraLivre = '" & DataHoraFim_da_Ocupacao50 & "', CodigoCliente = ?"
        Dim Assignacoes As String = AssignacoSc & AssignacoSs
        Dim Texto_do_SQL As String = "UPDATE tb17Quartos SET " & Assignacoes & " WHERE CodigoQuarto = ?"
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' Order must stay state, client, room code to match the three "?" marks.
        ADICIONAR_PARAMETRO(Comando, Estado_Livre__Ocupado_ou_Reservado50)
        ADICIONAR_PARAMETRO(Comando, IdCliente50)
        ADICIONAR_PARAMETRO(Comando, IdQuarto50)
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Dim Numero_de_registos_Afectados As Integer = Registro.RecordsAffected
        Conexao.Close()
        If Numero_de_registos_Afectados = 1 Then
            Return True
        Else
            Return False
        End If
        End Using
    End Function
    ''' <summary>
    ''' Puts a room back into the same free state that ADICIONAR_AUTOCARRO writes: not occupied,
    ''' 'Livre', client '0', with DataHoraLivre set to the current time. Returns True only when
    ''' exactly one row matched.
    ''' </summary>
    Function ASSINALAR_DESOCUPACAO(ByVal IdQuarto50 As String) As Boolean
        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim DataHoraFim_da_Ocupacao50 As Date = Now
        Dim AssignacoSc As String = "EstaOcupado = False, EstadoDoQuartoPT = 'Livre',"
        Dim AssignacoSs As String = "DataHoraLivre = '" & DataHoraFim_da_Ocupacao50 & "', CodigoCliente = '0'"
        Dim Assignacoes As String = AssignacoSc & AssignacoSs
        Dim Texto_do_SQL As String = "UPDATE tb17Quartos SET " & Assignacoes & " WHERE CodigoQuarto = ?"
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, IdQuarto50)
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Dim Numero_de_registos_Afectados As Integer = Registro.RecordsAffected
        Conexao.Close()
        If Numero_de_registos_Afectados = 1 Then
            Return True
        Else
            Return False
        End If
        End Using
    End Function
    ''' <summary>
    ''' Soft delete: the row stays in the table with Excluido set, so LISTAR_TODOS_QUARTOS skips it
    ''' while lookups by code still find it. Calling it again on an already excluded room still
    ''' returns True, because the row still matches the code.
    ''' </summary>
    Function EXCLUIR_PARA_RECICLAGEM(ByVal IdAutocarro50 As String) As Boolean

        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Texto_do_SQL As String = "UPDATE tb17Quartos SET Excluido = True WHERE CodigoQuarto = ?"
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, IdAutocarro50)
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Dim Numero_de_registos_Afectados As Integer = Registro.RecordsAffected
        Conexao.Close()
        If Numero_de_registos_Afectados = 1 Then
            Return True
        Else
            Return False
        End If
        End Using

    End Function
    ''' <summary>
    ''' Removes the row for good, whether or not it was excluded first; True only when exactly one
    ''' row was deleted.
    ''' </summary>
    Function EXCLUIR_DEFINITIVAMENTE_POR_CODIGO(ByVal IdAutocarro50 As String) As Boolean

        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Texto_do_SQL As String = "DELETE FROM tb17Quartos WHERE CodigoQuarto = ?"
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, IdAutocarro50)
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Dim Numero_de_registos_Afectados As Integer = Registro.RecordsAffected
        Conexao.Close()
        If Numero_de_registos_Afectados = 1 Then
            Return True
        Else
            Return False
        End If
        End Using

    End Function
    ''' <summary>
    ''' Deletes every row and returns True when the number deleted equals the count taken just
    ''' before. The count and the delete run on separate connections, so a row added or removed
    ''' between them makes the result False.
    ''' </summary>
    Function EXCLUIR_DEFINITIVAMENTE_TODOS() As Boolean
        Dim Numero_de_Produtos_validos_fora_da_reciclagem As Integer
        ' The count passes -1 so that recycled rows are included; with 5 active and 2 excluded
        ' rows the count is 7, the DELETE removes 7, and the method returns True.
        Numero_de_Produtos_validos_fora_da_reciclagem = QUANTOS_autocarros_EXISTEM(-1) ' O PARAMATROS DEVE SER  -1 QUER DIZER VERDADEIRO, MAS PARA QUE FIQUE MAIS CLARO FOI MELHOR USAR UM INTEIRO

        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Texto_do_SQL As String = "DELETE FROM tb17Quartos"
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Dim Numero_de_registos_Afectados As Integer = Registro.RecordsAffected
        Conexao.Close()
        If Numero_de_registos_Afectados = Numero_de_Produtos_validos_fora_da_reciclagem Then
            Return True
        Else
            Return False
        End If
        End Using

    End Function
    ''' <summary>
    ''' Same check as above, limited to excluded rows: the number of rows with Excluido = True,
    ''' counted before the delete, must equal the number deleted.
    ''' </summary>
    Function EXCLUIR_DEFINITIVAMENTE_TODOS_que_estao_na_reciclagem() As Boolean
        Dim Numero_de_Produtos_reciclados As Integer
        Numero_de_Produtos_reciclados = QUANTOS_autocarros_EXISTEM_NA_RECICLAGEM()

        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Texto_do_SQL As String = "DELETE FROM tb17Quartos WHERE Excluido = True"
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Dim Numero_de_registos_Afectados As Integer = Registro.RecordsAffected
        Conexao.Close()
        If Numero_de_registos_Afectados = Numero_de_Produtos_reciclados Then
            Return True
        Else
            Return False
        End If
        End Using

    End Function

    ''' <summary>
    ''' Tells whether some other room already uses this barcode, with the given room code left out
    ''' of the count. Excluded rows are counted too. Parameters go barcode first, then code,
    ''' following the placeholders.
    ''' </summary>
    Function EXISTE_UM_AUTOCARRO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE(ByVal CodigoProduto50 As String, ByVal Codigo_de_Barras50 As String) As Boolean

        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim SqlCCl As String = " WHERE CodigoDeBarras = ? AND CodigoQuarto <> ?"
        Dim Texto_do_SQL As String = "SELECT COUNT(CodigoQuarto) FROM tb17Quartos" & SqlCCl & ""
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, Codigo_de_Barras50)
        ADICIONAR_PARAMETRO(Comando, CodigoProduto50)
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Registro.Read()
        Dim Numero_de_registos_Encontrados As Integer = Registro.GetInt32(0)
        Conexao.Close()
        Return Numero_de_registos_Encontrados > 0
        End Using

    End Function
    ''' <summary>
    ''' Counts every row with this exact designation, excluded ones included, and no code is left
    ''' out. The function is declared As String, so the Boolean comparison reaches the caller as the
    ''' text "True" or "False".
    ''' </summary>
    Function JA_EXISTE_UM_AUTOCARRO_COM_ESTE_nome_Realmente1(ByVal NomeAutocarro50 As String) As String
        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim SqlCCl As String = " WHERE Designacao = ?"
        Dim Texto_do_SQL As String = "SELECT COUNT(CodigoQuarto) FROM tb17Quartos" & SqlCCl & ""
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, NomeAutocarro50)
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Registro.Read()
        Dim Numero_de_registos_Encontrados As Integer = Registro.GetInt32(0)
        Conexao.Close()
        Return Numero_de_registos_Encontrados > 0
        End Using

    End Function


    ''' <summary>
    ''' Takes the first row the reader yields; with no ORDER BY, which code comes back when several
    ''' rooms share a name is not fixed, and when none matches, GetString raises an exception.
    ''' </summary>
    Function BUSCAR_CODIGO_DE_UM_QUARTO_POR_NOME(ByVal Nome_Produto50 As String) As String
        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Texto_do_SQL As String = "SELECT CodigoQuarto FROM tb17Quartos WHERE Designacao = ?"
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, Nome_Produto50)
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Registro.Read()
        Dim Codigo_Servico_encontrado50 As String = Registro.GetString(0)
        Conexao.Close()
        Return Codigo_Servico_encontrado50
        End Using

    End Function
    ''' <summary>
    ''' Reads only the category code column; a missing room code raises an exception at GetString
    ''' because Read found no row.
    ''' </summary>
    Function BUSCAR_CODIGO_CATEGORIA_DE_UM_QUARTO_POR_CODIGO(ByVal IdQuarto50 As String) As String
        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Texto_do_SQL As String = "SELECT CodigoCategoriaQuarto FROM tb17Quartos WHERE CodigoQuarto = ?"
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, IdQuarto50)
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Registro.Read()
        Dim CodigoCategoria_encontrado50 As String = Registro.GetString(0)
        Conexao.Close()
        Return CodigoCategoria_encontrado50
        End Using

    End Function
    ''' <summary>
    ''' Lists non-excluded rooms as full records. The first argument is appended raw after
    ''' "S.Excluido = False", so it must start with a space and AND and use the alias S, for example
    ''' " AND S.EstaOcupado = False". The second is appended after it, for example " ORDER BY
    ''' S.Designacao"; pass "" for either to leave it out.
    ''' </summary>
    Function LISTAR_TODOS_QUARTOS(ByVal Filtro_Estatico_Aliase_S_com_espaco_e_AND50 As String, ByVal Ordenaca50 As String) As List(Of Quarto14)
        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Campos As String = "S.CodigoQuarto"
        ' The join to C drops rooms whose category is missing from tb17CategoriaQuartos before any
        ' per-row lookup is made.
        Dim Condições As String = "S.CodigoCategoriaQuarto = C.CodigoCategoriaQuarto AND S.Excluido = False" & Filtro_Estatico_Aliase_S_com_espaco_e_AND50 & Ordenaca50
        Dim Texto_do_SQL As String = "SELECT " & Campos & " FROM tb17Quartos AS S, tb17CategoriaQuartos AS C where " & Condições & ""
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Dim Lista_de_Autocarros50 As New List(Of Quarto14)
        Dim Numeroautocarro As Integer = 1
        Dim Codigo_autocarro_nesta_Linha As String
        Dim Autocarro_nesta_Linha As Quarto14
        ' Used only to call BUSCAR_UM_QUARTO_POR_CODIGO for each code found.
        Dim UmQuarto50 As New Quarto14(String_de_conexao_local80)

        With UmQuarto50

            While Registro.Read = True
                Codigo_autocarro_nesta_Linha = Registro.GetString(0)
                ' Each code opens a second connection for its full lookup while this reader is
                ' still open, so listing N rooms runs N + 1 queries. That lookup also needs a
                ' matching client row, or it raises an exception and the whole list fails.
                Autocarro_nesta_Linha = UmQuarto50.BUSCAR_UM_QUARTO_POR_CODIGO(Codigo_autocarro_nesta_Linha)
                Lista_de_Autocarros50.Add(Autocarro_nesta_Linha)
                Autocarro_nesta_Linha = New Quarto14(String_de_conexao_local80)
            End While
        End With

        Conexao.Close()

        Return Lista_de_Autocarros50
        End Using
    End Function

    ''' <summary>
    ''' Returns the bed count of the room; the value is converted from Object on assignment.
    ''' </summary>
    Function BUSCAR_lotacao_DE_UM_autocarro(ByVal IdAutocarro50 As String) As Integer
        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Texto_do_SQL As String = "SELECT NumeroDeCamas FROM tb17Quartos WHERE CodigoQuarto = ?"
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, IdAutocarro50)
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Registro.Read()
        Dim Lotacao_Encontrado50 As Integer = Registro(0)
        Conexao.Close()
        Return Lotacao_Encontrado50
        End Using
    End Function
    ''' <summary>
    ''' Counts rooms. When the argument equals True, which VB converts to -1, all rows are counted;
    ''' any other value, such as 0, counts only rows with Excluido = False.
    ''' </summary>
    Function QUANTOS_autocarros_EXISTEM(ByVal IncluindoExcluidos50 As Integer) As Integer
        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim ExclusaoSS As String = " where Excluido = False"
        ' The Integer is compared with a Boolean, so only -1 matches; 1 does not and still counts
        ' non-excluded rows only.
        If IncluindoExcluidos50 = True Then
            ExclusaoSS = ""
        End If
        Dim Texto_do_SQL As String = "SELECT Count(CodigoCategoriaQuarto) FROM tb17Quartos" & ExclusaoSS & ""
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Registro.Read()
        Dim Numero_de_registos_Encontrados As Integer = Registro.GetInt32(0)
        Conexao.Close()
        Return Numero_de_registos_Encontrados
        End Using
    End Function
    ''' <summary>
    ''' Counts only rows marked Excluido, which
    ''' EXCLUIR_DEFINITIVAMENTE_TODOS_que_estao_na_reciclagem compares with its delete count.
    ''' </summary>
    Function QUANTOS_autocarros_EXISTEM_NA_RECICLAGEM() As Integer
        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim ExclusaoSS As String = " where Excluido = True"
        Dim Texto_do_SQL As String = "SELECT Count(CodigoQuarto) FROM tb17Quartos" & ExclusaoSS & ""
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Registro.Read()
        Dim Numero_de_registos_Encontrados As Integer = Registro.GetInt32(0)
        Conexao.Close()
        Return Numero_de_registos_Encontrados
        End Using
    End Function

    ''' <summary>
    ''' Tells whether another room, excluded ones included, already uses this designation; the given
    ''' room code is left out so a record can keep its own name when edited.
    ''' </summary>
    Function EXISTE_UM_autocarro_COM_ESTE_NOME_ALEM_DESTE(ByVal NomeAutocarro50 As String, ByVal IdAutocarro50 As String) As Boolean

        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim SqlCCl As String = " WHERE Designacao = ? AND CodigoQuarto <> ?"
        Dim Texto_do_SQL As String = "SELECT COUNT(CodigoQuarto) FROM tb17Quartos" & SqlCCl & ""
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, NomeAutocarro50)
        ADICIONAR_PARAMETRO(Comando, IdAutocarro50)
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Registro.Read()
        Dim Numero_de_registos_Encontrados As Integer = Registro.GetInt32(0)
        Conexao.Close()
        Return Numero_de_registos_Encontrados > 0
        End Using

    End Function
    ''' <summary>
    ''' Runs the same query, with the same parameter order, as
    ''' EXISTE_UM_autocarro_COM_ESTE_NOME_ALEM_DESTE and returns the same answer.
    ''' </summary>
    Function EXISTE_UM_QUARTO_COM_ESTE_NOME_MAS_NAO_EH_ESTE(ByVal NomeQUarto50 As String, ByVal IdQuarto50 As String) As Boolean
        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Texto_do_SQL As String = "SELECT COUNT(CodigoQuarto) FROM tb17Quartos WHERE Designacao = ? AND CodigoQuarto <> ?"
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, NomeQUarto50)
        ADICIONAR_PARAMETRO(Comando, IdQuarto50)
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Registro.Read()
        Dim Numero_de_registos_Encontrados As Integer = Registro.GetInt32(0)
        Conexao.Close()
        Return Numero_de_registos_Encontrados > 0
        End Using
    End Function
    ''' <summary>
    ''' Returns the designation for a room code; an unknown code raises an exception at GetString
    ''' because Read found no row.
    ''' </summary>
    Function BUSCAR_NOME_DE_UM_autocarro(ByVal Codigo_Servico50 As String) As String

        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Texto_do_SQL As String = "SELECT Designacao FROM tb17Quartos WHERE CodigoQuarto = ?"
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, Codigo_Servico50)
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Registro.Read()
        Dim Codigo_Servico_encontrado50 As String = Registro.GetString(0)
        Conexao.Close()
        Return Codigo_Servico_encontrado50
        End Using

    End Function

    ''' <summary>
    ''' Returns every designation, excluded rooms included, in whatever order the provider yields,
    ''' since there is no ORDER BY.
    ''' </summary>
    Function LISTAR_TODOS_NOMES_DE_QUARTOS() As List(Of String)

        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Texto_do_SQL As String = "SELECT Designacao FROM tb17Quartos"
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Dim Lista50 As New List(Of String)
        Dim Numeroautocarro As Integer = 1
        Dim Codigo_autocarro_nesta_Linha As String
        While Registro.Read = True
            Codigo_autocarro_nesta_Linha = Registro.GetString(0)
            Lista50.Add(Codigo_autocarro_nesta_Linha)
        End While
        Conexao.Close()

        Return Lista50
        End Using
    End Function


    ''' <summary>
    ''' Returns every room code, excluded rooms included, with no ordering and no join, so rooms
    ''' whose category or client is missing are listed too.
    ''' </summary>
    Function LISTAR_TODOS_CODIGOS_DOS_autocarro() As List(Of String)

        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Texto_do_SQL As String = "SELECT CodigoQuarto FROM tb17Quartos"
        Comando.CommandText = Texto_do_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Registro As OleDb.OleDbDataReader
        Registro = Comando.ExecuteReader
        Dim Lista50 As New List(Of String)
        Dim Numeroautocarro As Integer = 1
        Dim Codigo_autocarro_nesta_Linha As String
        While Registro.Read = True
            Codigo_autocarro_nesta_Linha = Registro.GetString(0)
            Lista50.Add(Codigo_autocarro_nesta_Linha)
        End While
        Conexao.Close()

        Return Lista50
        End Using
    End Function

End Class
