Imports System.Data.OleDb


Public Class TiposDeDocumentos444
    ''' <summary>
    ''' Numero is not filled by any lookup here and stays 0 on returned objects. Codigo_Tipo holds
    ''' the CodigoTipoDocumento column and Nome holds the Designacao column.
    ''' </summary>
    Public Property Numero As Integer
    Public Property Codigo_Tipo As String
    Public Property Nome As String
    Public Property Apelido As String
    Public Property Modulo As String
    Public Property Comentario As String

    ''' <summary>
    ''' These hold CodigoSerieAplicacao, CodigoSerieManual and CodigoSerieIntegrado, the series used
    ''' for origins P, M and I.
    ''' </summary>
    Public Property Codigo_da_serie_Aplicacao As String
    Public Property Codigo_da_serie_Manual As String
    Public Property Codigo_da_serie_Integrado As String

    ''' <summary>
    ''' Each method opens a fresh OleDbConnection from this string, and objects built by the lookups
    ''' are given the same string so they can run queries of their own.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' No connection is opened here; the string is only stored until a method needs it.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' BUSCAR_CODIGO_DA_SERIE_POR_CODIGO_TIPO_DOCUMENTO
    ''' </summary>
    ''' <param name="CodigoTipoDocumento50"></param>
    ''' <param name="Origem_P_ou_M_ou_I50"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function BUSCAR_CODIGO_DA_SERIE_POR_CODIGO_TIPO_DOCUMENTO(ByVal CodigoTipoDocumento50 As String, ByVal Origem_P_ou_M_ou_I50 As String) As String

        ' This connection belongs to this call only and is closed in the Finally block below,
        ' including when reading the row throws.
        Dim Conexao_local As New OleDbConnection
        Dim Comando_local As New OleDbCommand
        Conexao_local.ConnectionString = String_de_conexao_local80
        Conexao_local.Open()

        'DETERMINA O ATRIBUTO QUE VAI SER BUSCADO
        Dim Sugestao_de_Serie_a_Buscar_ As String = ""

        ' The origin is upper-cased first, as in ACTUALIZAR_UMA_SERIE, so "m" matches "M". Any
        ' other value falls to the application series.
        Origem_P_ou_M_ou_I50 = UCase(Origem_P_ou_M_ou_I50)
        If (Origem_P_ou_M_ou_I50 = "P") Then
            Sugestao_de_Serie_a_Buscar_ = "CodigoSerieAplicacao"
        ElseIf (Origem_P_ou_M_ou_I50 = "M") Then
            Sugestao_de_Serie_a_Buscar_ = "CodigoSerieManual"
        ElseIf (Origem_P_ou_M_ou_I50 = "I") Then
            Sugestao_de_Serie_a_Buscar_ = "CodigoSerieIntegrado"
        Else
            Sugestao_de_Serie_a_Buscar_ = "CodigoSerieAplicacao"

        End If

        ' The column name in the SQL text is always one of the three fixed names chosen above and
        ' never caller text; only the type code is passed as a parameter.
        Dim Instrucao_SQL_A_UTILIZAR As String = "SELECT " & Sugestao_de_Serie_a_Buscar_ & " FROM tb100TiposDocAGT " & "WHERE CodigoTipoDocumento = ?"
        Comando_local.CommandText = Instrucao_SQL_A_UTILIZAR
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_local
        ' If() turns a Nothing code into an empty string, so a missing code is looked up as ""
        ' rather than sent as a null parameter.
        Comando_local.Parameters.AddWithValue("?", If(CodigoTipoDocumento50, ""))
        Dim Resultados_ As OleDbDataReader = Comando_local.ExecuteReader()
        Try
            ' The Boolean from Read() is ignored. When no row matches, or the column is NULL,
            ' GetString throws, the exception reaches the caller, and the connection is still
            ' closed by Finally.
            Resultados_.Read()
            Dim Codigo_Encontrado As String = Resultados_.GetString(0)
            Return Codigo_Encontrado
        Finally
            Conexao_local.Close()
        End Try
    End Function
    ''' <summary>
    ''' ACTUALIZAR_SO_O_CODIGO_DA_SERIE_DO_TIPO_DE_DOCUMENTO
    ''' </summary>
    ''' <param name="CodigoTipoDocumento50"></param>
    ''' <param name="Serie_Aplicacao50"></param>
    ''' <param name="Serie_Manual50"></param>
    ''' <param name="Serie_Integrado50"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ACTUALIZAR_SO_O_CODIGO_DA_SERIE_DO_TIPO_DE_DOCUMENTO(ByVal CodigoTipoDocumento50 As String, ByVal Serie_Aplicacao50 As String, ByVal Serie_Manual50 As String, ByVal Serie_Integrado50 As String) As Boolean

        Dim Conexao_local As New OleDbConnection
        Dim Comando_local As New OleDbCommand
        Conexao_local.ConnectionString = String_de_conexao_local80
        Conexao_local.Open()

        ' OLE DB matches "?" placeholders by position, not by name, so the parameters below must
        ' be added in the order SET values first, then the WHERE key.
        Dim Instrucao_Where = " WHERE CodigoTipoDocumento = ?"
        Dim Instrucao_SQL_A_UTILIZAR As String = "UPDATE tb100TiposDocAGT SET CodigoSerieAplicacao = ?, " &
        "CodigoSerieManual = ?, CodigoSerieIntegrado = ?" & Instrucao_Where & ""
        Comando_local.CommandText = Instrucao_SQL_A_UTILIZAR
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_local
        Comando_local.Parameters.AddWithValue("?", If(Serie_Aplicacao50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Serie_Manual50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Serie_Integrado50, ""))
        Comando_local.Parameters.AddWithValue("?", If(CodigoTipoDocumento50, ""))
        ' The UPDATE runs through ExecuteReader, and RecordsAffected on that reader gives the
        ' number of rows the statement changed.
        Dim Resultados_ As OleDbDataReader = Comando_local.ExecuteReader()
        Dim Numero_de_Registos_alterados As Integer = Resultados_.RecordsAffected
        Conexao_local.Close()

        ' Success means exactly one row changed. An unknown code gives 0 and returns False, and so
        ' would a code shared by two rows, even though both rows were updated.
        If Numero_de_Registos_alterados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' ADICIONAR
    ''' </summary>
    ''' <param name="Serie_Aplicacao50"></param>
    ''' <param name="Serie_Manual50"></param>
    ''' <param name="Serie_Integrado50"></param>
    ''' <param name="Designacao50"></param>
    ''' <param name="Apelido50"></param>
    ''' <param name="Modulo50"></param>
    ''' <param name="Comentario50"></param>
    ''' <param name="Modelo_da_Factura50"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ADICIONAR(ByVal Serie_Aplicacao50 As String,
                              ByVal Serie_Manual50 As String,
                              ByVal Serie_Integrado50 As String,
                              ByVal Designacao50 As String,
                              ByVal Apelido50 As String,
                              ByVal Modulo50 As String,
                              ByVal Comentario50 As String,
                              ByVal Modelo_da_Factura50 As String) As String

        ' Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO gives the number for the new row from the
        ' Numeracao column, and the type code is built from it. For example, 12 gives the code
        ' "td12".
        Dim Numeracao_Nova As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb100TiposDocAGT", "Numeracao")
        ' The returned code is "td" plus the number with no padding. So 7 gives "td7" and 12 gives
        ' "td12".
        Dim Novo_Codigo_de_Tipo_de_Doc As String = "td" & Numeracao_Nova

        '                           CONTRUINDO A FRASE 
        Dim Conexao_local As New OleDbConnection
        Dim Comando_local As New OleDbCommand
        Conexao_local.ConnectionString = String_de_conexao_local80
        Conexao_local.Open()

        'CONTRUINDO A FRASE 

        Dim Arributos_ As String = "Numeracao, CodigoTipoDocumento, Designacao, Apelido, Modulo, Comentario, Excluido, " &
            "CodigoSerieAplicacao, CodigoSerieManual, CodigoSerieIntegrado, ModeloDaFactura"

        ' The number and the generated code go straight into the SQL text, with the code in
        ' quotes. For 12 this part reads 12, 'td12', ?, ?, and is followed by the Designacao and
        ' Apelido placeholders.
        Dim Valores_1 As String = "" & Numeracao_Nova & ", '" & Novo_Codigo_de_Tipo_de_Doc & "', ?, ?,"
        ' Excluido is written as the literal False, so every new type starts out active. The
        ' remaining five placeholders are Modulo, Comentario, the three series codes and
        ' ModeloDaFactura.
        Dim Valores_2 As String = "?, ?, False, ?, " &
            "?, ?, ?"
        Dim Valores_3 As String = ""

        Dim Valores_Todos_ As String = Valores_1 & Valores_2 & Valores_3

        Dim Instrucao_SQL_A_UTILIZAR As String = "INSERT INTO tb100TiposDocAGT (" & Arributos_ & ") VALUES (" & Valores_Todos_ & ")"

        Comando_local.CommandText = Instrucao_SQL_A_UTILIZAR
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_local
        ' The eight parameters must follow the placeholder order in the column list: Designacao,
        ' Apelido, Modulo, Comentario, the application, manual and integrated series, then
        ' ModeloDaFactura.
        Comando_local.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Apelido50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Modulo50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Comentario50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Serie_Aplicacao50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Serie_Manual50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Serie_Integrado50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Modelo_da_Factura50, ""))
        Dim Resultados_ As OleDbDataReader = Comando_local.ExecuteReader()
        Conexao_local.Close()
        ' The caller gets the generated code, such as "td12", which is the key that the update,
        ' lookup and EXCLUIR methods expect.
        Return Novo_Codigo_de_Tipo_de_Doc

    End Function
    ''' <summary>
    ''' Actualiar
    ''' </summary>
    ''' <param name="Serie_Aplicacao50"></param>
    ''' <param name="Serie_Manual50"></param>
    ''' <param name="Serie_Integrado50"></param>
    ''' <param name="Codigo_Tipo50"></param>
    ''' <param name="Designacao50"></param>
    ''' <param name="Apelido50"></param>
    ''' <param name="Modulo50"></param>
    ''' <param name="Comentario50"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Actualiar(ByVal Serie_Aplicacao50 As String,
                              ByVal Serie_Manual50 As String,
                              ByVal Serie_Integrado50 As String,
                              ByVal Codigo_Tipo50 As String, ByVal Designacao50 As String, ByVal Apelido50 As String, ByVal Modulo50 As String, ByVal Comentario50 As String, ByVal Modelo_da_Factura50 As String) As Boolean

        '                           CONTRUINDO A FRASE 
        Dim Conexao_local As New OleDbConnection
        Dim Comando_local As New OleDbCommand
        Conexao_local.ConnectionString = String_de_conexao_local80
        Conexao_local.Open()

        'CONTRUINDO A FRASE 

        Dim Novos_Valores_1 = "Designacao = ?, Apelido = ?,"
        Dim Novos_Valores_2 = "Modulo = ?, Comentario = ?, CodigoSerieAplicacao = ?, " &
            "CodigoSerieManual = ?, CodigoSerieIntegrado = ?, ModeloDaFactura = ?"

        Dim Novos_Valores_Todos As String = Novos_Valores_1 & Novos_Valores_2

        ' Every editable column, including all three series and ModeloDaFactura, is overwritten.
        ' So a caller changing one field must pass the current values of the other fields.
        Dim Instrucao_SQL_A_UTILIZAR As String = "UPDATE tb100TiposDocAGT SET " & Novos_Valores_Todos & " WHERE CodigoTipoDocumento = ?"

        Comando_local.CommandText = Instrucao_SQL_A_UTILIZAR
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_local
        ' Parameter order mirrors the SET list, with the type code added last for the WHERE
        ' clause. Adding them in any other order would write values into the wrong columns.
        Comando_local.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Apelido50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Modulo50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Comentario50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Serie_Aplicacao50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Serie_Manual50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Serie_Integrado50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Modelo_da_Factura50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Codigo_Tipo50, ""))
        Dim Resultados_ As OleDbDataReader = Comando_local.ExecuteReader()
        Dim NumeroDE_Registos_Alterados As Integer = Resultados_.RecordsAffected
        Conexao_local.Close()
        ' As in the series-only update, only a change to exactly one row counts as success.
        If NumeroDE_Registos_Alterados = 1 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' ACTUALIZAR_UMA_SERIE
    ''' </summary>
    ''' <param name="IdTipoDoc50"></param>
    ''' <param name="Origem_P_M_I50"></param>
    ''' <param name="ValorSerie50"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ACTUALIZAR_UMA_SERIE(ByVal IdTipoDoc50 As String, ByVal Origem_P_M_I50 As String, ByVal ValorSerie50 As String) As Boolean

        'Conexoes
        Dim Conexao_local As New OleDbConnection
        Dim Comando_local As New OleDbCommand
        Dim Instrucao_SQL_A_UTILIZAR As String

        'DETERMINA O ATRIBUTO SERIE QUE VAI SER ACTUALIZADO

        Dim Serie_a_utilizar_ As String = ""

        ' As in BUSCAR_CODIGO_DA_SERIE_POR_CODIGO_TIPO_DOCUMENTO, the origin is compared
        ' case-insensitively here, so "m" selects the manual series.
        If UCase(Origem_P_M_I50) = "P" Then
            Serie_a_utilizar_ = "CodigoSerieAplicacao"
        ElseIf UCase(Origem_P_M_I50) = "M" Then
            Serie_a_utilizar_ = "CodigoSerieManual"
        ElseIf UCase(Origem_P_M_I50) = "I" Then
            Serie_a_utilizar_ = "CodigoSerieIntegrado"
        Else
            ' For an unrecognised origin, a message box is shown before the connection opens, and
            ' the application series is then updated anyway. So "X" changes CodigoSerieAplicacao
            ' after the user dismisses the box.
            Serie_a_utilizar_ = "CodigoSerieAplicacao"
            Dim Mensagem_ As String = "A origem (Aplicação/Manual/Integrado) não foi definida" & vbCrLf & "Contacte o desenvolvedor da aplicação!"
            MessageBox.Show(Mensagem_, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Conexao_local.ConnectionString = String_de_conexao_local80
        Conexao_local.Open()
        Dim Instrucao_Where_ As String = " WHERE CodigoTipoDocumento = ?"

        Dim Atributos_a_actualizar As String

        ' Only the chosen series column is set, and the other two series columns keep their
        ' values.
        Atributos_a_actualizar = "" & Serie_a_utilizar_ & " = ?"

        Instrucao_SQL_A_UTILIZAR = "UPDATE tb100TiposDocAGT SET " & Atributos_a_actualizar & "" & Instrucao_Where_ & ""
        Comando_local.CommandText = Instrucao_SQL_A_UTILIZAR
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_local
        ' The series value comes first and the document type code second, matching the SET
        ' placeholder before the WHERE placeholder.
        Comando_local.Parameters.AddWithValue("?", If(ValorSerie50, ""))
        Comando_local.Parameters.AddWithValue("?", If(IdTipoDoc50, ""))

        'ACTUALIZA A BD 
        Dim Resultados_ As OleDbDataReader = Comando_local.ExecuteReader()
        Dim Numero_de_Registos_Alterados_ As Integer = Resultados_.RecordsAffected
        Conexao_local.Close()

        ' Returns True only when exactly one row was changed.
        If Numero_de_Registos_Alterados_ = 1 Then
            Return True
        Else
            Return False
        End If

    End Function


    Public Function ATRIBUIR_SERIE_A_TODOS_DOCUMENTOS_so_P(ByVal Serie_Aplicacao50 As String) As Boolean
        Dim Conexao_local As New OleDbConnection
        Dim Comando_local As New OleDbCommand
        Dim Resultados_ As OleDbDataReader
        Dim Numero_de_Registos_Alterados As Integer
        ' The manual and integrated series of every type are set to the string "0", which is
        ' written into the SQL text and not passed as a parameter.
        Dim Serie_Manual_e_Integrado As String = "0"

        'preparar as conexoes
        Conexao_local.ConnectionString = String_de_conexao_local80
        Conexao_local.Open()

        'criar a lista de atributos que vao ser actualizados
        Dim Nomes_De_Atributos As String = "CodigoSerieAplicacao = ?, CodigoSerieManual = '" & Serie_Manual_e_Integrado & "',"
        Dim Nomes_De_Atributos2 As String = "CodigoSerieIntegrado = '" & Serie_Manual_e_Integrado & "'"
        Dim Nomes_De_Atributos_A_UTILIZAR As String = Nomes_De_Atributos & Nomes_De_Atributos2
        ' The statement has no WHERE clause, so every row of the table is changed, including types
        ' flagged as excluded.
        Dim Instrucao_SQL_A_UTILIZAR As String = "UPDATE tb100TiposDocAGT SET " & Nomes_De_Atributos_A_UTILIZAR & ""
        Comando_local.CommandText = Instrucao_SQL_A_UTILIZAR
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_local
        Comando_local.Parameters.AddWithValue("?", If(Serie_Aplicacao50, ""))

        'ACTUALIZA A BD 
        Resultados_ = Comando_local.ExecuteReader()
        Numero_de_Registos_Alterados = Resultados_.RecordsAffected
        Conexao_local.Close()
        ' Because the update covers the whole table, success is any row changed rather than
        ' exactly one. An empty table returns False.
        If Numero_de_Registos_Alterados > 0 Then
            Return True
        Else

            Return False

        End If
    End Function

    ''' <summary>
    ''' EXCLUIR
    ''' Change the Mode of Use of the Record as "Desactivated" from "Activaded"
    ''' </summary>
    ''' <param name="Codigo_Tipo50"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function EXCLUIR(ByVal Codigo_Tipo50 As String) As Boolean
        Dim Conexao_local As New OleDbConnection
        Dim Comando_local As New OleDbCommand

        'preparar as conexoes
        Conexao_local.ConnectionString = String_de_conexao_local80
        Conexao_local.Open()
        ' Deletion only sets Excluido, and the row stays in the table.
        ' LISTAR_TODOS_TIPOS_DE_DOCUMENTO then skips it, but the lookups by code or name and
        ' LISTAR_UM_ATRIBUTO_STRING still find it.
        Dim Instrucao_SQL_A_UTILIZAR As String = "UPDATE tb100TiposDocAGT SET Excluido = True WHERE CodigoTipoDocumento = ?"

        Comando_local.CommandText = Instrucao_SQL_A_UTILIZAR
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_local
        Comando_local.Parameters.AddWithValue("?", If(Codigo_Tipo50, ""))

        Dim Resultados_ As OleDbDataReader = Comando_local.ExecuteReader()
        Dim Numero_de_Registos_Alterados As Integer = Resultados_.RecordsAffected
        Conexao_local.Close()
        ' Returns True only if exactly one row was flagged, so an unknown code gives False.
        If Numero_de_Registos_Alterados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function BUSCAR_CODIGO_DE_UM_SERVICO_POR_NOME(ByVal Nome_Produto50 As String) As String
        Dim Conexao_local As New OleDbConnection
        Dim Comando_local As New OleDbCommand
        Dim Instrucao_SQL_A_UTILIZAR As String

        Conexao_local.ConnectionString = String_de_conexao_local80
        Conexao_local.Open()
        ' The lookup goes by Designacao, the same value that BUSCAR_NOME_DE_UM_SERVICO returns for
        ' a code. With no ORDER BY, if two types share a name, whichever row the provider yields
        ' first is returned.
        Instrucao_SQL_A_UTILIZAR = "SELECT CodigoTipoDocumento FROM tb100TiposDocAGT WHERE Designacao = ?"

        Comando_local.CommandText = Instrucao_SQL_A_UTILIZAR
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_local
        Comando_local.Parameters.AddWithValue("?", If(Nome_Produto50, ""))
        Dim Resultados_ As OleDbDataReader = Comando_local.ExecuteReader()

        Try
            ' Read() is not checked, so when no type has that name, GetString throws. The Finally
            ' block still closes the connection.
            Resultados_.Read()
            Dim Codigo_de_Tipo_Doc As String = Resultados_.GetString(0)
            Return Codigo_de_Tipo_Doc
        Finally
            Conexao_local.Close()
        End Try

    End Function
    ''' <summary>
    ''' Builds a new object from the row with the given code, filling all fields except Numero.
    ''' Excluded types are found too, because the WHERE clause tests only the code.
    ''' </summary>
    Public Function BUSCAR_UM_SERVICO_POR_CODIGO(ByVal Codigo_do_Servico50 As String) As TiposDeDocumentos444


        Dim Conexao_local As New OleDbConnection
        Dim Comando_local As New OleDbCommand
        Conexao_local.ConnectionString = String_de_conexao_local80
        Conexao_local.Open()

        Dim Atributos_BD1 As String = "TD.CodigoTipoDocumento, TD.Designacao, TD.Apelido,"
        Dim Atributos_BD2 As String = "TD.Modulo, TD.Comentario, TD.CodigoSerieAplicacao, TD.CodigoSerieManual, TD.CodigoSerieIntegrado"
        Dim Atributos_BD_TodosOsAtributos As String = Atributos_BD1 & Atributos_BD2
        Dim Instrucao_where_limitar As String
        Instrucao_where_limitar = "TD.CodigoTipoDocumento = ?"

        Dim Instrucao_where_extender_join As String = ""

        Dim Tabelas_A_Utilizar As String

        Tabelas_A_Utilizar = "tb100TiposDocAGT AS TD"

        Dim Instrucao_SQL_A_UTILIZAR As String = "SELECT " & Atributos_BD_TodosOsAtributos &
                                                    " FROM " & Tabelas_A_Utilizar & " where " & Instrucao_where_limitar & "" & Instrucao_where_extender_join & ""
        Comando_local.CommandText = Instrucao_SQL_A_UTILIZAR
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_local
        Comando_local.Parameters.AddWithValue("?", If(Codigo_do_Servico50, ""))
        Dim Resultados_ As OleDbDataReader = Comando_local.ExecuteReader()
        Try
        Resultados_.Read()
        ' The result is a separate instance carrying the same connection string, so the caller can
        ' run further queries on it.
        Dim Um_Tipo_doc As New TiposDeDocumentos444(String_de_conexao_local80)

        ' Column positions 0 to 7 follow the SELECT list order. A NULL in any of these columns
        ' makes GetString throw before the object is returned.
        Um_Tipo_doc.Codigo_Tipo = Resultados_.GetString(0)
        Um_Tipo_doc.Nome = Resultados_.GetString(1)
        Um_Tipo_doc.Apelido = Resultados_.GetString(2)
        Um_Tipo_doc.Modulo = Resultados_.GetString(3)
        Um_Tipo_doc.Comentario = Resultados_.GetString(4)

        Um_Tipo_doc.Codigo_da_serie_Aplicacao = Resultados_.GetString(5)
        Um_Tipo_doc.Codigo_da_serie_Manual = Resultados_.GetString(6)
        Um_Tipo_doc.Codigo_da_serie_Integrado = Resultados_.GetString(7)

        Return Um_Tipo_doc
        Finally
            Conexao_local.Close()
        End Try
    End Function
    ''' <summary>
    ''' LISTAR_TODOS_TIPOS_DE_DOCUMENTO
    ''' </summary>
    ''' <param name="UsaManual50"></param>
    ''' <param name="UsaIntegrado50"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function LISTAR_TODOS_TIPOS_DE_DOCUMENTO(So_quero_ver_os_sem_serie_em_dia50 As Boolean, UsaManual50 As Boolean, UsaIntegrado50 As Boolean) As List(Of TiposDeDocumentos444)
        ' Este_Documento_Esta_bem_ is recomputed for every row, and Objecto_TD_ is a helper
        ' instance used only to run that check.
        Dim Este_Documento_Esta_bem_ As Boolean
        Dim Objecto_TD_ As New TiposDeDocumentos444(String_de_conexao_local80)

        Dim Conexao_local As New OleDbConnection
        Dim Comando_local As New OleDbCommand
        Conexao_local.ConnectionString = String_de_conexao_local80
        Conexao_local.Open()

        Dim Atributos_BD1 As String = "TD.CodigoTipoDocumento, TD.Designacao, TD.Apelido,"
        Dim Atributos_BD2 As String = "TD.Modulo, TD.Comentario, TD.CodigoSerieAplicacao, TD.CodigoSerieManual, TD.CodigoSerieIntegrado"
        Dim Atributos_BD_TodosOsAtributos As String = Atributos_BD1 & Atributos_BD2
        ' Only types not flagged by EXCLUIR are read.
        Dim Instrucao_where_limitar = ("TD.Excluido = False" & "")

        Dim Tabelas_A_Utilizar As String

        Tabelas_A_Utilizar = "tb100TiposDocAGT AS TD"
        Dim Instrucao_SQL_A_UTILIZAR As String = ("SELECT " & Atributos_BD_TodosOsAtributos &
                                                    " FROM " & Tabelas_A_Utilizar & " where " & Instrucao_where_limitar & "" & "")

        Comando_local.CommandText = Instrucao_SQL_A_UTILIZAR
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_local
        Dim Resultados_ As OleDbDataReader = Comando_local.ExecuteReader()

        Dim ListaResultante As New List(Of TiposDeDocumentos444)
        Dim N = 0
        Try
        ' The loop adds one object per qualifying row. With no qualifying rows, the list is
        ' returned empty.
        While Resultados_.Read()
            N = N + 1
            Dim Um_Tipo_doc As New TiposDeDocumentos444(String_de_conexao_local80)
            Um_Tipo_doc.Codigo_Tipo = Resultados_.GetString(0)
            Um_Tipo_doc.Nome = Resultados_.GetString(1)
            Um_Tipo_doc.Apelido = Resultados_.GetString(2)
            Um_Tipo_doc.Modulo = Resultados_.GetString(3)
            Um_Tipo_doc.Comentario = Resultados_.GetString(4)
            Um_Tipo_doc.Codigo_da_serie_Aplicacao = Resultados_.GetString(5)
            Um_Tipo_doc.Codigo_da_serie_Manual = Resultados_.GetString(6)
            Um_Tipo_doc.Codigo_da_serie_Integrado = Resultados_.GetString(7)
            ' Each row triggers a further query through ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA on
            ' its own connection. The check runs even when the flag below means every row is kept
            ' anyway.
            Este_Documento_Esta_bem_ = Objecto_TD_.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA(Um_Tipo_doc.Codigo_Tipo, UsaManual50, UsaIntegrado50)

            ' With the flag False, every active type is returned. With it True, only types whose
            ' series check failed are kept, for example a type whose application series is not up
            ' to date.
            If So_quero_ver_os_sem_serie_em_dia50 = False Then
                ListaResultante.Add(Um_Tipo_doc)
            Else
                If Este_Documento_Esta_bem_ = False Then
                    ListaResultante.Add(Um_Tipo_doc)
                End If
            End If
        End While
        Finally
            Conexao_local.Close()
        End Try
        Return ListaResultante
    End Function
    ''' <summary>
    ''' BUSCAR_NOME_DE_UM_SERVICO
    ''' </summary>
    ''' <param name="Codigo_Tipo50"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function BUSCAR_NOME_DE_UM_SERVICO(ByVal Codigo_Tipo50 As String) As String

        Dim Conexao_local As New OleDbConnection
        Dim Comando_local As New OleDbCommand
        Dim Instrucao_SQL_A_UTILIZAR As String


        Conexao_local.ConnectionString = String_de_conexao_local80
        Conexao_local.Open()
        ' Returns the Designacao of the type with the given code. Excluded types are not filtered
        ' out.
        Instrucao_SQL_A_UTILIZAR = "SELECT Designacao FROM tb100TiposDocAGT WHERE CodigoTipoDocumento = ?"

        Comando_local.CommandText = Instrucao_SQL_A_UTILIZAR
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_local
        Comando_local.Parameters.AddWithValue("?", If(Codigo_Tipo50, ""))
        Dim Resultados_ As OleDbDataReader = Comando_local.ExecuteReader()

        Try
            ' As in the other single-value lookups, a missing code or a NULL name makes GetString
            ' throw, and Finally still closes the connection.
            Resultados_.Read()
            Dim Nome_do_Produto_Encontrado As String = Resultados_.GetString(0)
            Return Nome_do_Produto_Encontrado
        Finally
            Conexao_local.Close()
        End Try
    End Function
    ''' <summary>
    ''' ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA 
    ''' </summary>
    ''' <param name="Id_tipo_Doc50"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA(ByVal Id_tipo_Doc50 As String, UsaSerieManual50 As Boolean, UsaSerieIntegral50 As Boolean) As Boolean

        'COMPETE UMA SERIE POR ANO (SEM EXCEPÇãO)

        Dim ESTA_SERIE_P_EM_DIA_ As Boolean
        Dim ESTA_SERIE_M_EM_DIA_ As Boolean
        Dim ESTA_SERIE_I_EM_DIA_ As Boolean


        ' SerieDeDocumento is given the same connection string and answers, for each series code,
        ' whether that series is up to date.
        Dim oSerie_ As New SerieDeDocumento(String_de_conexao_local80)
        Dim CodigoSerieP As String
        Dim CodigoSerieM As String
        Dim CodigoSerieI As String

        Dim Conexao_local As New OleDbConnection
        Dim Comando_local As New OleDbCommand
        Dim Instrucao_SQL_A_UTILIZAR As String
        Conexao_local.ConnectionString = String_de_conexao_local80
        Conexao_local.Open()

        Dim Atributos_BD1 As String = "CodigoSerieAplicacao, CodigoSerieManual, CodigoSerieIntegrado"

        Dim Instrucao_where As String = "CodigoTipoDocumento = ?"

        Dim Tabelas_A_Utilizar As String = "tb100TiposDocAGT"


        Instrucao_SQL_A_UTILIZAR = "SELECT " & Atributos_BD1 &
            " FROM " & Tabelas_A_Utilizar &
            " where " & Instrucao_where & ""

        Comando_local.CommandText = Instrucao_SQL_A_UTILIZAR
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_local
        Comando_local.Parameters.AddWithValue("?", If(Id_tipo_Doc50, ""))
        Dim Resultados_ As OleDbDataReader = Comando_local.ExecuteReader()
        Try
        ' Read() is not checked. If the code is missing, GetString throws and the series checks
        ' below never run.
        Resultados_.Read()

        CodigoSerieP = Resultados_.GetString(0)
        CodigoSerieM = Resultados_.GetString(1)
        CodigoSerieI = Resultados_.GetString(2)
        Finally


        ' The connection is closed before the three series checks, so those checks do not share
        ' this connection.
        Conexao_local.Close()
        End Try
        ' The application series always counts, whatever the two flags say.
        ESTA_SERIE_P_EM_DIA_ = (oSerie_.ESTA_SERIE_ESTA_EM_DIA(CodigoSerieP))

        ESTA_SERIE_M_EM_DIA_ = (oSerie_.ESTA_SERIE_ESTA_EM_DIA(CodigoSerieM))
        ' A manual series that is out of date is forgiven when manual series are not in use. For
        ' example, if the check returns False and UsaSerieManual50 is False, the result is True.
        ESTA_SERIE_M_EM_DIA_ = (ESTA_SERIE_M_EM_DIA_ Or (UsaSerieManual50 = False))

        ESTA_SERIE_I_EM_DIA_ = (oSerie_.ESTA_SERIE_ESTA_EM_DIA(CodigoSerieI))
        ' The integrated series follows the same rule, using the UsaSerieIntegral50 flag.
        ESTA_SERIE_I_EM_DIA_ = ESTA_SERIE_I_EM_DIA_ Or (UsaSerieIntegral50 = False)

        ' The type is up to date only if all three results are True. So with both flags False, the
        ' answer depends only on the application series.
        Dim Este_tipo_doc_tem_todos_os_atributos_em_dia_ As Boolean = (ESTA_SERIE_P_EM_DIA_ And ESTA_SERIE_M_EM_DIA_ And ESTA_SERIE_I_EM_DIA_)

        Return Este_tipo_doc_tem_todos_os_atributos_em_dia_


    End Function

    ''' <summary>
    ''' LISTAR_UM_ATRIBUTO_STRING
    ''' Usado nos dropdownlist
    ''' </summary>
    ''' <param name="Atributo50"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function LISTAR_UM_ATRIBUTO_STRING(ByVal Atributo50 As String) As List(Of String)

        Dim Conexao_local As New OleDbConnection
        Dim Comando_local As New OleDbCommand
        Dim Instrucao_SQL_A_UTILIZAR As String


        Conexao_local.ConnectionString = String_de_conexao_local80
        Conexao_local.Open()
        ' Atributo50 goes into the SQL text as is, so it must be a column name of
        ' tb100TiposDocAGT. Excluded types are included, and DISTINCT removes repeated values.
        Instrucao_SQL_A_UTILIZAR = "SELECT distiNct " & Atributo50 & " FROM tb100TiposDocAGT"

        Comando_local.CommandText = Instrucao_SQL_A_UTILIZAR
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_local
        Dim Resultados_ As OleDbDataReader = Comando_local.ExecuteReader()

        Dim ListaResultante As New List(Of String)

        While Resultados_.Read()
            ' CStr turns each value of the requested column into text, so a numeric column also
            ' produces a list of strings.
            Dim Valor_ As String = CStr(Resultados_.Item(0))
            ListaResultante.Add(Valor_)
        End While

        ' The list is built in the order the provider returns the distinct values, because the
        ' query has no ORDER BY.
        Conexao_local.Close()
        Return ListaResultante

    End Function

End Class
