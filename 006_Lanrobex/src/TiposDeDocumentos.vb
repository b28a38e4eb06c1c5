' Stores and retrieves document types in tb100TiposDocAGT over OLE DB. Each type has three series
' codes, chosen by the origin letter P, M or I. Every method follows the same path: it builds the
' SQL text, opens a fresh connection from the string given to the constructor, binds values to the
' ? placeholders in order, runs the command and closes the connection. Instances returned by the
' lookup and list methods get the same connection string, so they can call these methods in turn.
' Single-row updates report success only when exactly one row changed, while the whole-table
' updates accept any positive count.
Imports System.Data.OleDb
Imports System.Windows.Forms

''' <summary>
''' Reads and writes the rows of tb100TiposDocAGT. Each instance also serves as a data holder filled
''' by the BUSCAR and LISTAR methods.
''' </summary>
Public Class TiposDeDocumentos
    Public Property Numero As Integer
    ''' <summary>
    ''' Holds the CodigoTipoDocumento column, the key used in every single-row WHERE clause;
    ''' ADICIONAR generates it as "td" plus the new number.
    ''' </summary>
    Public Property Codigo_Tipo As String
    ''' <summary>
    ''' Holds the Designacao column. The lookup by name searches that same column.
    ''' </summary>
    Public Property Nome As String
    Public Property Apelido As String
    Public Property Modulo As String
    Public Property Comentario As String
    '---------------------------------------
    'CONFIGURAÇ×O DE SERIES PARA NÃO DEPRECIAR OU OUTROS ANULAMENTOS OU SUBSTITUIÇ×O
    Public Property Codigo_da_serie_Aplicacao As String 's em De aplicação
    Public Property Codigo_da_serie_Manual As String 's em manual
    Public Property Codigo_da_serie_Integrado As String 's em Integrado
    '----------------------------------------------------------------- 
    Private Property String_de_conexao_local80 As String
    '--------------
    Public Sub New(String_de_conexao_local50 As String)
        ' Every method opens its own connection from this string and closes it before returning,
        ' so an instance holds no open connection between calls.
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    '--------------
    Public Function BUSCAR_CODIGO_DA_SERIE_POR_CODIGO_TIPO_DOCUMENTO(CodigoTipoDocumento50 As String,
                                                                     Origem_P_ou_M_ou_I50 As String) As String

        ' Result of reading the chosen series column of the type.
        Dim Codigo_da_serie As String
        '------------
        Dim objConexao As New OleDbConnection
        ' The connection is opened before the Try block, so a failure to open throws before there
        ' is anything to close.
        Dim objCmd As New OleDbCommand
        objConexao.ConnectionString = String_de_conexao_local80
        objConexao.Open()
        '---
        Dim Campo_a_buscar As String = ""
        ' The origin is upper-cased first, as in ACTUALIZAR_UMA_SERIE, so "m" matches "M". Any
        ' other value falls back to the application series.
        Origem_P_ou_M_ou_I50 = UCase(Origem_P_ou_M_ou_I50)
        If Origem_P_ou_M_ou_I50 = "P" Then
            Campo_a_buscar = "CodigoSerieAplicacao"
        ElseIf Origem_P_ou_M_ou_I50 = "M" Then
            Campo_a_buscar = "CodigoSerieManual"
        ElseIf Origem_P_ou_M_ou_I50 = "I" Then
            Campo_a_buscar = "CodigoSerieIntegrado"
        Else
            Campo_a_buscar = "CodigoSerieAplicacao"
        End If

        '---------------
        Dim Comando_a_executar As String = "SELECT " & Campo_a_buscar & " " &
                                           "FROM tb100TiposDocAGT " &
                                           "WHERE CodigoTipoDocumento = ?"
        ' The column name is concatenated into the SQL because a placeholder can only carry a
        ' value, not a column name. It is always one of the three fixed names chosen above, so
        ' only the type code travels through a ? parameter.
        objCmd.CommandText = Comando_a_executar
        objCmd.CommandType = CommandType.Text
        objCmd.Connection = objConexao
        ' A Nothing code is sent as an empty string rather than as a missing value.
        objCmd.Parameters.AddWithValue("@CodigoTipoDocumento", If(CodigoTipoDocumento50, ""))
        Try
        Dim Resultado As System.Data.OleDb.OleDbDataReader = objCmd.ExecuteReader()
        '----------
        Resultado.Read()
        ' If no row has this code, Read returns False and GetString throws, so the caller must
        ' pass an existing code.
        Codigo_da_serie = Resultado.GetString(0)
        Finally
        ' The Finally closes the connection even when GetString throws on a missing code; the
        ' exception still reaches the caller.
        objConexao.Close()
        End Try
        '-------------
        Return Codigo_da_serie
    End Function
    ''' <summary>
    ''' Overwrites all three series codes of one type in a single UPDATE and leaves the name,
    ''' module, comment and deletion flag untouched. Nothing arguments are stored as empty strings,
    ''' not as NULL.
    ''' </summary>
    Public Function ACTUALIZAR_SO_O_CODIGO_DA_SERIE_DO_TIPO_DE_DOCUMENTO(CodigoTipoDocumento50 As String,
                                                                     Serie_Aplicacao50 As String,
                                                                     Serie_Manual50 As String,
                                                                     Serie_Integrado50 As String) As Boolean
        '---------------
        Dim objConexao As New OleDbConnection
        Dim objCmd As New OleDbCommand
        '-----------------
        objConexao.ConnectionString = String_de_conexao_local80
        objConexao.Open()
        '----------
        Dim Criterio As String = " WHERE CodigoTipoDocumento = ?"
        ' Four placeholders in this order: the three series in the SET list, then the code in the
        ' WHERE clause. The parameters below are added in exactly that order.
        Dim Comando_a_ser_executado As String = "UPDATE tb100TiposDocAGT " &
                                     "SET CodigoSerieAplicacao = ?, " &
                                     "CodigoSerieManual = ?, " &
                                     "CodigoSerieIntegrado = ?" &
                                     "" & Criterio & ""
        objCmd.CommandText = Comando_a_ser_executado
        objCmd.CommandType = CommandType.Text
        objCmd.Connection = objConexao
        objCmd.Parameters.AddWithValue("@CodigoSerieAplicacao", If(Serie_Aplicacao50, ""))
        objCmd.Parameters.AddWithValue("@CodigoSerieManual", If(Serie_Manual50, ""))
        objCmd.Parameters.AddWithValue("@CodigoSerieIntegrado", If(Serie_Integrado50, ""))
        objCmd.Parameters.AddWithValue("@CodigoTipoDocumento", If(CodigoTipoDocumento50, ""))
        ' ExecuteReader is used for an UPDATE here. The reader returns no rows, and only its
        ' RecordsAffected count is read afterwards.
        Dim Resultado As System.Data.OleDb.OleDbDataReader = objCmd.ExecuteReader()
        Dim Quantos As Integer
        ' For an UPDATE, RecordsAffected counts the changed rows. Only exactly one counts as
        ' success, so a code held by two rows updates both and still returns False, and an unknown
        ' code returns False.
        Quantos = Resultado.RecordsAffected
        objConexao.Close()
        If Quantos = 1 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Inserts a new document type and returns its generated code. The caller needs that code for
    ''' later lookups, since every other single-row method finds types by CodigoTipoDocumento.
    ''' </summary>
    Public Function ADICIONAR(Serie_Aplicacao50 As String, Serie_Manual50 As String, Serie_Integrado50 As String,
                              Designacao50 As String,
                              Apelido50 As String,
                              Modulo50 As String,
                              Comentario50 As String,
                              Modelo_da_Factura50 As String) As String
        '--------------
        Dim Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb100TiposDocAGT", "Numeracao")
        ' The type code is "td" followed by the new number, so Numeracao 7 gives "td7"; ADICIONAR
        ' returns this code to the caller.
        Dim CodigoTD As String = "td" & Numeracao
        '--------------
        Dim objConexao As New OleDbConnection
        Dim objCmd As New OleDbCommand
        '-----------------
        objConexao.ConnectionString = String_de_conexao_local80
        objConexao.Open()
        '----------
        Dim Atributos As String = "Numeracao, CodigoTipoDocumento, Designacao, Apelido, Modulo, " &
                                  "Comentario, Excluido, CodigoSerieAplicacao, CodigoSerieManual, " &
                                  "CodigoSerieIntegrado, ModeloDaFactura"
        ' Built from two pieces. Valores_A ends with a comma, so Valores_B continues the list
        ' without adding one, and Valores_C adds nothing.
        Dim Valores As String
        ' Numeracao, the generated code and Excluido go into the SQL text itself, Excluido as the
        ' text of False, so new types start not deleted and only eight placeholders remain. With
        ' Numeracao 7 the values read: 7, 'td7', ?, ?,?, ?, False, ?, ?, ?, ?.
        Dim Valores_A As String = "" & Numeracao & ", '" & CodigoTD & "', ?, ?,"
        ' Concatenating the Boolean puts its string form "False" into the SQL text, which the
        ' database reads as a Boolean literal for Excluido.
        Dim Valores_B As String = "?, ?, " & False & ", ?, " & _
                                  "?, ?, ?"
        Dim Valores_C As String = "" '-- Não há
        Valores = Valores_A & Valores_B & Valores_C
        '----------
        Dim Comando_a_ser_executado As String = "INSERT INTO tb100TiposDocAGT" &
                                                " (" & Atributos & ") VALUES (" & Valores & ")"
        objCmd.CommandText = Comando_a_ser_executado
        objCmd.CommandType = CommandType.Text
        objCmd.Connection = objConexao
        ' OLE DB binds each ? by position and ignores these names, so the eight values must follow
        ' the column order: Designacao, Apelido, Modulo, Comentario, the three series, then
        ' ModeloDaFactura.
        objCmd.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        objCmd.Parameters.AddWithValue("@Apelido", If(Apelido50, ""))
        objCmd.Parameters.AddWithValue("@Modulo", If(Modulo50, ""))
        objCmd.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        objCmd.Parameters.AddWithValue("@CodigoSerieAplicacao", If(Serie_Aplicacao50, ""))
        objCmd.Parameters.AddWithValue("@CodigoSerieManual", If(Serie_Manual50, ""))
        objCmd.Parameters.AddWithValue("@CodigoSerieIntegrado", If(Serie_Integrado50, ""))
        objCmd.Parameters.AddWithValue("@ModeloDaFactura", If(Modelo_da_Factura50, ""))
        ' No row count is checked after the INSERT. The method returns the generated code whenever
        ' the command does not throw.
        Dim Resultado As System.Data.OleDb.OleDbDataReader = objCmd.ExecuteReader()
        objConexao.Close()
        '----------------------
        Return CodigoTD
    End Function

    ''' <summary>
    ''' Rewrites every editable column of one type, found by Codigo_Tipo50. Numeracao, the code
    ''' itself and Excluido are not touched, so a soft-deleted type stays deleted after this update.
    ''' </summary>
    Public Function Actualiar(Serie_Aplicacao50 As String, Serie_Manual50 As String, Serie_Integrado50 As String,
                              Codigo_Tipo50 As String,
                              Designacao50 As String,
                              Apelido50 As String,
                              Modulo50 As String,
                              Comentario50 As String,
                              Modelo_da_Factura50 As String) As Boolean
        '------------
        Dim Valores_A As String = "Designacao = ?, Apelido = ?,"
        ' Valores_A ends with a comma, so joining it with this string gives eight comma-separated
        ' assignments, from Designacao = ? through ModeloDaFactura = ?.
        Dim Valores_B As String = "Modulo = ?, Comentario = ?, " & _
                                  "CodigoSerieAplicacao = ?, " & _
                                  "CodigoSerieManual = ?, " & _
                                  "CodigoSerieIntegrado = ?, " & _
                                  "ModeloDaFactura = ?"
        Dim Valores_C As String = "" '----Não há
        '--------------
        Dim Todos_os_valores As String = Valores_A & Valores_B & Valores_C
        '--------------
        Dim objConexao As New OleDbConnection
        Dim objCmd As New OleDbCommand
        '-----------------
        objConexao.ConnectionString = String_de_conexao_local80
        objConexao.Open()
        '----------
        Dim Comando_a_ser_executado As String = "UPDATE tb100TiposDocAGT SET " & Todos_os_valores & _
                                                " WHERE CodigoTipoDocumento = ?"
        objCmd.CommandText = Comando_a_ser_executado
        objCmd.CommandType = CommandType.Text
        objCmd.Connection = objConexao
        ' Positional binding again: the eight SET values in SET order, and the type code last
        ' because its ? is in the WHERE clause.
        objCmd.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        objCmd.Parameters.AddWithValue("@Apelido", If(Apelido50, ""))
        objCmd.Parameters.AddWithValue("@Modulo", If(Modulo50, ""))
        objCmd.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        objCmd.Parameters.AddWithValue("@CodigoSerieAplicacao", If(Serie_Aplicacao50, ""))
        objCmd.Parameters.AddWithValue("@CodigoSerieManual", If(Serie_Manual50, ""))
        objCmd.Parameters.AddWithValue("@CodigoSerieIntegrado", If(Serie_Integrado50, ""))
        objCmd.Parameters.AddWithValue("@ModeloDaFactura", If(Modelo_da_Factura50, ""))
        objCmd.Parameters.AddWithValue("@CodigoTipoDocumento", If(Codigo_Tipo50, ""))
        Dim Resultado As System.Data.OleDb.OleDbDataReader = objCmd.ExecuteReader()
        Dim Quantos As Integer
        Quantos = Resultado.RecordsAffected
        objConexao.Close()
        ' As in the other single-row updates, an unknown code, or one held by several rows, gives
        ' False.
        If Quantos = 1 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Sets just one series column of one type. For example, ("td7", "m", "X") runs UPDATE
    ''' tb100TiposDocAGT SET CodigoSerieManual = ? WHERE CodigoTipoDocumento = ? with "X" and "td7".
    ''' </summary>
    Public Function ACTUALIZAR_UMA_SERIE(IdTipoDoc50 As String, Origem_P_M_I50 As String, ValorSerie50 As String) As Boolean
        Dim Campo As String = ""
        ' UCase accepts lowercase origins. On an unknown origin the dialog is shown, and after it
        ' closes the application series is still updated.
        If UCase(Origem_P_M_I50) = "P" Then
            Campo = "CodigoSerieAplicacao"
        ElseIf UCase(Origem_P_M_I50) = "M" Then
            Campo = "CodigoSerieManual"
        ElseIf UCase(Origem_P_M_I50) = "I" Then
            Campo = "CodigoSerieIntegrado"
        Else
            Campo = "CodigoSerieAplicacao"
            Dim MSG As String = "A origem (Aplicação/Manual/Integrado) não foi definida" & vbNewLine &
                "Contacte o desenvolvedor da aplicação!"
            MessageBox.Show(MSG, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        '------------------ - Criar Comando
        Dim Valores As String = "" & Campo & " = ?"
        ' Empty, so the command holds exactly one assignment followed by the WHERE clause.
        Dim Atributos As String = ""
        Dim Criterio As String = " WHERE CodigoTipoDocumento = ?"
        '---- - Criar a Instrução
        Dim objConexao As New OleDbConnection
        Dim objCmd As New OleDbCommand
        objConexao.ConnectionString = String_de_conexao_local80
        objConexao.Open()
        '----------
        Dim Comando_a_ser_executado As String = "UPDATE tb100TiposDocAGT SET " & _
                                                Valores & Atributos & Criterio & ""
        objCmd.CommandText = Comando_a_ser_executado
        objCmd.CommandType = CommandType.Text
        objCmd.Connection = objConexao
        ' The value goes first and the type code second, matching the SET placeholder and then the
        ' WHERE placeholder.
        objCmd.Parameters.AddWithValue("@ValorSerie", If(ValorSerie50, ""))
        objCmd.Parameters.AddWithValue("@CodigoTipoDocumento", If(IdTipoDoc50, ""))
        Dim Resultado As System.Data.OleDb.OleDbDataReader = objCmd.ExecuteReader()
        Dim Quantos As Integer
        Quantos = Resultado.RecordsAffected
        objConexao.Close()
        If Quantos = 1 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Writes NovaSerie50 into all three series columns of every row, soft-deleted types included,
    ''' because the UPDATE has no WHERE clause.
    ''' </summary>
    Public Function ATRIBUIR_SERIE_A_TODOS_DOCUMENTOS_so_P(NovaSerie50 As String) As Boolean
        '------------
        Dim Valores_P As String = NovaSerie50
        Dim Valores_M As String = NovaSerie50
        Dim Valores_I As String = NovaSerie50
        '------------
        Dim Valores_A As String = "CodigoSerieAplicacao = ?, " & _
                                  "CodigoSerieManual = ?,"
        ' Valores_A ends with a comma, so the joined text is three assignments separated by
        ' commas.
        Dim Valores_B As String = "CodigoSerieIntegrado = ?"
        Dim Valores As String = Valores_A & Valores_B
        '---------------
        Dim objConexao As New OleDbConnection
        Dim objCmd As New OleDbCommand
        '-----------------
        objConexao.ConnectionString = String_de_conexao_local80
        objConexao.Open()
        '----------
        Dim Comando_a_ser_executado As String = "UPDATE tb100TiposDocAGT SET " & Valores & ""
        objCmd.CommandText = Comando_a_ser_executado
        objCmd.CommandType = CommandType.Text
        objCmd.Connection = objConexao
        ' All three variables hold NovaSerie50, so which one feeds which placeholder does not
        ' change the result.
        objCmd.Parameters.AddWithValue("@CodigoSerieAplicacao", If(Valores_M, ""))
        objCmd.Parameters.AddWithValue("@CodigoSerieManual", If(Valores_P, ""))
        objCmd.Parameters.AddWithValue("@CodigoSerieIntegrado", If(Valores_I, ""))
        Dim Resultado As System.Data.OleDb.OleDbDataReader = objCmd.ExecuteReader()
        Dim Quantos As Integer
        Quantos = Resultado.RecordsAffected
        objConexao.Close()
        ' Any positive count counts as success, so an empty table gives False.
        If Quantos > 0 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Soft delete: sets Excluido to True and keeps the row. LISTAR_TODOS_TIPOS_DE_DOCUMENTO then
    ''' leaves the type out, but the lookups by code and by name still find it.
    ''' </summary>
    Public Function EXCLUIR(Codigo_Tipo50 As String) As Boolean
        '---------------
        Dim objConexao As New OleDbConnection
        Dim objCmd As New OleDbCommand
        '-----------------
        objConexao.ConnectionString = String_de_conexao_local80
        objConexao.Open()
        '----------
        Dim Comando_a_ser_executado As String = "UPDATE tb100TiposDocAGT SET Excluido = True" & _
                                                " WHERE CodigoTipoDocumento = ?"
        objCmd.CommandText = Comando_a_ser_executado
        objCmd.CommandType = CommandType.Text
        objCmd.Connection = objConexao
        objCmd.Parameters.AddWithValue("@CodigoTipoDocumento", If(Codigo_Tipo50, ""))
        Dim Resultado As System.Data.OleDb.OleDbDataReader = objCmd.ExecuteReader()
        Dim Quantos As Integer
        Quantos = Resultado.RecordsAffected
        objConexao.Close()
        If Quantos = 1 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Replaces all three series of one type with the literal text 'Vazio'. After this,
    ''' BUSCAR_CODIGO_DA_SERIE_POR_CODIGO_TIPO_DOCUMENTO returns "Vazio" for any origin of that
    ''' type.
    ''' </summary>
    Public Function DEPRECIAR_SERIE_ACTUAL_DESTE_DOCUMENTO(Codigo_Tipo50 As String) As Boolean
        '---------------
        Dim objConexao As New OleDbConnection
        Dim objCmd As New OleDbCommand
        '-----------------
        objConexao.ConnectionString = String_de_conexao_local80
        objConexao.Open()
        '----------
        Dim Atributos As String = "CodigoSerieAplicacao = 'Vazio', CodigoSerieManual = 'Vazio', " & _
                                  "CodigoSerieIntegrado = 'Vazio'"
        ' Only the type code is a parameter; the 'Vazio' values are fixed text in the SQL.
        Dim Criterio As String = " WHERE CodigoTipoDocumento = ?"
        '--------------
        Dim Comando_a_ser_executado As String = "UPDATE tb100TiposDocAGT SET " & _
                                                "" & Atributos & "" & _
                                                "" & Criterio & ""
        objCmd.CommandText = Comando_a_ser_executado
        objCmd.CommandType = CommandType.Text
        objCmd.Connection = objConexao
        objCmd.Parameters.AddWithValue("@CodigoTipoDocumento", If(Codigo_Tipo50, ""))
        Dim Resultado As System.Data.OleDb.OleDbDataReader = objCmd.ExecuteReader()
        Dim Quantos As Integer
        Quantos = Resultado.RecordsAffected
        objConexao.Close()
        If Quantos = 1 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Performs the same reset as DEPRECIAR_SERIE_ACTUAL_DESTE_DOCUMENTO, but for every row and
    ''' with no parameters.
    ''' </summary>
    Public Function DEPRECIAR_SERIE_ACTUAL_DE_TODOS_DOCUMENTO() As Boolean
        '---------------
        Dim objConexao As New OleDbConnection
        Dim objCmd As New OleDbCommand
        '-----------------
        objConexao.ConnectionString = String_de_conexao_local80
        objConexao.Open()
        '----------
        Dim Atributos As String = "CodigoSerieAplicacao = 'Vazio', CodigoSerieManual = 'Vazio', " & _
                                  "CodigoSerieIntegrado = 'Vazio'"
        ' An empty criterion makes this UPDATE apply to every row, deleted types included; any
        ' change counts as success.
        Dim Criterio As String = ""
        '--------------
        Dim Comando_a_ser_executado As String = "UPDATE tb100TiposDocAGT SET " & _
                                                "" & Atributos & "" & _
                                                "" & Criterio & ""
        objCmd.CommandText = Comando_a_ser_executado
        objCmd.CommandType = CommandType.Text
        objCmd.Connection = objConexao
        Dim Resultado As System.Data.OleDb.OleDbDataReader = objCmd.ExecuteReader()
        Dim Quantos As Integer
        Quantos = Resultado.RecordsAffected
        objConexao.Close()
        If Quantos > 0 Then Return True Else Return False
    End Function

    '--------------------------------------------------------------
    Public Function BUSCAR_CODIGO_DE_UM_SERVICO_POR_NOME(Nome_Produto50 As String) As String
        ' Finds a type's code by exact Designacao. If several types share the name, the first row
        ' the reader returns is used. If none matches, Read is False and GetString throws; the
        ' Finally closes the connection and the exception continues to the caller.
        Dim Codigo_Produto As String
        '------------
        Dim objConexao As New OleDbConnection
        Dim objCmd As New OleDbCommand
        objConexao.ConnectionString = String_de_conexao_local80
        objConexao.Open()
        '---------------
        Dim Comando_a_ser_executado As String = "SELECT CodigoTipoDocumento FROM tb100TiposDocAGT " & _
                                                "WHERE Designacao = ?"
        objCmd.CommandText = Comando_a_ser_executado
        objCmd.CommandType = CommandType.Text
        objCmd.Connection = objConexao
        objCmd.Parameters.AddWithValue("@Designacao", If(Nome_Produto50, ""))
        Try
        Dim Resultado As System.Data.OleDb.OleDbDataReader = objCmd.ExecuteReader()
        '----------
        Resultado.Read()
        Codigo_Produto = Resultado.GetString(0)
        Finally
        objConexao.Close()
        End Try
        '-------------
        Return Codigo_Produto
    End Function

    ''' <summary>
    ''' Only the eight selected columns are filled. Numero is not selected and stays 0, and a
    ''' soft-deleted type is returned like any other.
    ''' </summary>
    Public Function BUSCAR_UM_SERVICO_POR_CODIGO(Codigo_do_Servico50 As String) As TiposDeDocumentos
        '-- Atributo
        Dim Atributos_A As String = "TD.CodigoTipoDocumento, TD.Designacao, TD.Apelido,"
        Dim Atributos_B As String = "TD.Modulo, TD.Comentario, TD.CodigoSerieAplicacao, TD.CodigoSerieManual, TD.CodigoSerieIntegrado"
        Dim Atributos As String = Atributos_A & Atributos_B
        '--------------
        Dim Criterio_A As String = "TD.CodigoTipoDocumento = ?"
        ' Criterio and Ordenar_por are empty, so the command reduces to SELECT the eight columns
        ' FROM tb100TiposDocAGT AS TD where TD.CodigoTipoDocumento = ?.
        Dim Criterio As String = "" '-- Não há
        '--------------
        Dim Tabela As String = "tb100TiposDocAGT AS TD"
        Dim Ordenar_por As String = ""
        '------------
        Dim objConexao As New OleDbConnection
        Dim objCmd As New OleDbCommand
        objConexao.ConnectionString = String_de_conexao_local80
        objConexao.Open()
        '---------------
        Dim Comando_a_ser_executado As String = "SELECT " & Atributos & " FROM " & Tabela & _
                                                " where " & Criterio_A & "" & Criterio & "" & Ordenar_por & ""
        objCmd.CommandText = Comando_a_ser_executado
        objCmd.CommandType = CommandType.Text
        objCmd.Connection = objConexao
        objCmd.Parameters.AddWithValue("@CodigoTipoDocumento", If(Codigo_do_Servico50, ""))
        ' The result is a new instance carrying the same connection string, so the caller can run
        ' further methods on it.
        Dim TD As New TiposDeDocumentos(String_de_conexao_local80)
        Try
        Dim Resultado As System.Data.OleDb.OleDbDataReader = objCmd.ExecuteReader()
        '----------
        Resultado.Read()
        ' The GetString indexes must follow the column order in Atributos; reordering the SELECT
        ' list without changing these reads would put values into the wrong properties.
        TD.Codigo_Tipo = Resultado.GetString(0)
        TD.Nome = Resultado.GetString(1)
        TD.Apelido = Resultado.GetString(2)
        TD.Modulo = Resultado.GetString(3)
        TD.Comentario = Resultado.GetString(4)
        TD.Codigo_da_serie_Aplicacao = Resultado.GetString(5)
        TD.Codigo_da_serie_Manual = Resultado.GetString(6)
        TD.Codigo_da_serie_Integrado = Resultado.GetString(7)
        '----------
        Finally
        objConexao.Close()
        End Try
        '-------------
        Return TD
    End Function
    '-------------------------------------------------------------------------------------------------
    Public Function LISTAR_TODOS_TIPOS_DE_DOCUMENTO(So_quero_ver_os_sem_serie_em_dia50 As Boolean, UsaManual50 As Boolean, UsaIntegrado50 As Boolean) As List(Of TiposDeDocumentos)
        Dim TD_modelo As New TiposDeDocumentos(String_de_conexao_local80)
        '--------------
        Dim Atributos_A As String = "TD.CodigoTipoDocumento, TD.Designacao, TD.Apelido,"
        Dim Atributos_B As String = "TD.Modulo, TD.Comentario, TD.CodigoSerieAplicacao, TD.CodigoSerieManual, TD.CodigoSerieIntegrado"
        Dim Atributos As String = Atributos_A & Atributos_B
        '--------------
        Dim Criterio_A As String = "TD.Excluido = False"
        ' Criterio_A keeps only rows with Excluido = False, so soft-deleted types never appear in
        ' this list.
        Dim Criterio As String = "" '-- Não há
        '--------------
        Dim Tabela As String = "tb100TiposDocAGT AS TD"
        Dim Ordenar_por As String = ""
        '------------
        Dim objConexao As New OleDbConnection
        Dim objCmd As New OleDbCommand
        objConexao.ConnectionString = String_de_conexao_local80
        objConexao.Open()
        '---------------
        Dim Comando_a_ser_executado As String = "SELECT " & Atributos & " FROM " & Tabela & _
                                                " where " & Criterio_A & "" & Criterio & "" & Ordenar_por & ""
        objCmd.CommandText = Comando_a_ser_executado
        objCmd.CommandType = CommandType.Text
        objCmd.Connection = objConexao
        ' No ORDER BY is added, so the list follows whatever order the database returns.
        Dim Resultado As System.Data.OleDb.OleDbDataReader = objCmd.ExecuteReader()
        '----------
        Dim Lista_de_TDs_filtrada As New List(Of TiposDeDocumentos) '-- Temp 
        Dim i As Integer = 0
        '------------
        Try
        While Resultado.Read = True
            i = i + 1
            ' Each row becomes its own instance with the shared connection string. Only the eight
            ' read columns are filled, as in the single lookup.
            Dim TD As New TiposDeDocumentos(String_de_conexao_local80)
            TD.Codigo_Tipo = Resultado.GetString(0)
            TD.Nome = Resultado.GetString(1)
            TD.Apelido = Resultado.GetString(2)
            TD.Modulo = Resultado.GetString(3)
            TD.Comentario = Resultado.GetString(4)
            TD.Codigo_da_serie_Aplicacao = Resultado.GetString(5)
            TD.Codigo_da_serie_Manual = Resultado.GetString(6)
            TD.Codigo_da_serie_Integrado = Resultado.GetString(7)

            '23/05/2016
            '***********************************
            '02/10/2017
            Dim Tudo_em_dia_se_sim_ja_com_a_serie As Boolean = Seriedor.TODAS_AS_SERIES_DESTE_DOCUMENTO_ESTAO_EM_DIAS(String_de_conexao_local80,
                                                                                                                       TD.Codigo_Tipo)
            '------------------
            If So_quero_ver_os_sem_serie_em_dia50 = False Then
                ' With the flag False, every non-deleted type is kept. The series check above
                ' still runs for each row, while this reader holds its connection open.
                Lista_de_TDs_filtrada.Add(TD)
            Else
                ' With the flag True, a type is kept only when the check returned False. For
                ' example, of three types where only the second is not up to date, the list holds
                ' just the second.
                If Tudo_em_dia_se_sim_ja_com_a_serie = False Then
                    Lista_de_TDs_filtrada.Add(TD)
                End If
            End If
            '*************************
            '--------------
        End While
        Finally
        ' Closing the connection here also ends the reader. If a GetString throws partway through,
        ' the list built so far is dropped and the exception propagates.
        objConexao.Close()
        End Try
        '---------
        Return Lista_de_TDs_filtrada
    End Function

    ''' <summary>
    ''' Returns the Designacao of one type by its code. Soft-deleted types are found too, since
    ''' there is no Excluido filter.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UM_SERVICO(Codigo_Tipo50 As String) As String
        Dim Nome As String
        '------------
        Dim objConexao As New OleDbConnection
        Dim objCmd As New OleDbCommand
        objConexao.ConnectionString = String_de_conexao_local80
        objConexao.Open()
        '---------------
        Dim Comando_a_ser_executado As String = "SELECT Designacao FROM tb100TiposDocAGT " & _
                                                "WHERE CodigoTipoDocumento = ?"
        objCmd.CommandText = Comando_a_ser_executado
        objCmd.CommandType = CommandType.Text
        objCmd.Connection = objConexao
        objCmd.Parameters.AddWithValue("@CodigoTipoDocumento", If(Codigo_Tipo50, ""))
        Dim Resultado As System.Data.OleDb.OleDbDataReader = objCmd.ExecuteReader()
        '----------
        Resultado.Read()
        ' Same precondition as the other lookups: an unknown code makes GetString throw.
        Nome = Resultado.GetString(0)
        objConexao.Close()
        '-------------
        Return Nome
    End Function

    ''' <summary>
    ''' Returns each distinct value of one column. The name is placed into the SQL as given, so it
    ''' must be an actual column of tb100TiposDocAGT. For example, "Modulo" runs SELECT distiNct
    ''' Modulo FROM tb100TiposDocAGT.
    ''' </summary>
    Public Function LISTAR_UM_ATRIBUTO_STRING(Atributo50 As String) As List(Of String)
        '------------
        Dim objConexao As New OleDbConnection
        Dim objCmd As New OleDbCommand
        objConexao.ConnectionString = String_de_conexao_local80
        objConexao.Open()
        '---------------
        Dim Comando_a_ser_executado As String = "SELECT distiNct " & Atributo50 & " FROM tb100TiposDocAGT"
        objCmd.CommandText = Comando_a_ser_executado
        objCmd.CommandType = CommandType.Text
        objCmd.Connection = objConexao
        Dim Resultado As System.Data.OleDb.OleDbDataReader = objCmd.ExecuteReader()
        Dim Valor_String As String
        Dim Lista_de_valores As New List(Of String)
        Do While Resultado.Read = True '-- Adicionar valor
            ' CStr turns numeric or Boolean values into text, so non-text columns also work. A
            ' NULL value makes CStr throw, which stops the whole listing.
            Valor_String = CStr(Resultado.Item(0))
            '---
            Lista_de_valores.Add(Valor_String)
            '--------------
        Loop
        ' There is no ORDER BY, so the values come back in whatever order the database produces
        ' the distinct rows.
        objConexao.Close()
        '---------
        Return Lista_de_valores
    End Function
End Class
