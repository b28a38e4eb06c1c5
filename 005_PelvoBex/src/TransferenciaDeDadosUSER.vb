' Copies four user-related tables, one row at a time, from the OleDb database named by one
' connection string into the one named by another. The tables are user categories, general rights,
' rights per category and users. Each step opens a reader on the source. For every row read, it
' opens a new destination connection, runs a parameterised INSERT with the same column list, and
' closes that connection. A pair of counters per step compares rows read with rows inserted, and
' the step returns True only when they are equal. TRANSFERIR_TUDO_INICIAL runs the four steps in a
' fixed order and combines their results into one Boolean.
Imports System.Data.OleDb

Public Class TransferenciaDeDadosUSER

    Public Property NomeDaTabela As String

    Public Property NumeroOrdem As String

    '1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111
    Public Shared Function TU1_TRANSFERIR_CATEGORIAS_DE_UTILIZADOR(ByVal sTa50 As String, ByVal sTb50 As String) As Boolean
        'A CATEGORIA ORIGEM
        'Definir a ligaçao OleDb, comando, existençia de leitura e a String de configurações do OleDb
        Dim MyConnectiona As New OleDbConnection
        ' sTa50 is only read from and sTb50 is only written to. The source connection stays open
        ' for the whole loop, so the source table is read in one pass while the destination is
        ' reopened for each row.
        Dim MyCommanda As New OleDbCommand
        MyConnectiona.ConnectionString = sTa50
        MyConnectiona.Open()

        'Construir os Campos
        Dim CamposString As String
        Dim CamposTemp01 As String
        Dim CamposTemp1 As String
        ' The same four names are used for the SELECT and for the INSERT below. As a result,
        ' reader positions 0 to 3 line up with the order in which the insert parameters are added.
        CamposString = "Numeracao, CodigoTipoUtilizador, Designacao, Excluido"
        CamposTemp01 = ""
        CamposTemp1 = CamposString & CamposTemp01
        Dim OrderByTemp As String
        ' OrderByTemp is empty, so no ORDER BY is sent and rows arrive in the provider's order.
        ' Numeracao is copied as a value, so the destination keeps the source numbering whatever
        ' that order is.
        OrderByTemp = ""

        'Construir a SQL query
        Dim myDBStringa As String
        myDBStringa = "SELECT " & CamposTemp1 & " FROM Tb00TiposDeUtilizadores" & OrderByTemp & ""
        MyCommanda.CommandText = myDBStringa
        MyCommanda.CommandType = Data.CommandType.Text
        MyCommanda.Connection = MyConnectiona
        Dim MyReadera As OleDbDataReader = MyCommanda.ExecuteReader


        'CONTADORES
        Dim ContadorOrigem As Integer = 0
        Dim ContadorDestino As Integer = 0

        ' The Finally closes the reader before the source connection. This happens both when the
        ' loop ends normally and when anything inside it throws.
        Try
        Do While MyReadera.Read = True
            ContadorOrigem += 1

            'Campos de la Tabla
            'Numeracao
            'CodigoTipoUtilizador
            'Designacao
            'Excluido
            Dim Str_Numeracao As Integer = MyReadera(0)
            ' Each reader value comes back as Object and is converted by the typed Dim. A DBNull
            ' in any of these four columns fails that conversion and leaves the function through
            ' the Finally below.
            Dim Str_NomeDoTipoDeUtilizador As String = MyReadera(1)
            Dim Str_Designacao As String = MyReadera(2)
            Dim Boo_Excluido As Boolean = MyReadera(3)

            'A CATEGORIA DESTINO
            Dim MyConnectionb As New OleDbConnection
            Dim MyCommandb As New OleDbCommand
            MyConnectionb.ConnectionString = sTb50
            ' A fresh connection per row means that 50 source rows open and close the destination
            ' 50 times. The Try that follows closes it even when building or running the insert
            ' fails.
            MyConnectionb.Open()
            Try

            'Construir os Campos
            Dim CamposStringb As String
            Dim CamposTemp01b As String
            Dim CamposTemp1b As String
            CamposStringb = "Numeracao, CodigoTipoUtilizador, Designacao, Excluido"
            CamposTemp01b = ""
            CamposTemp1b = CamposStringb & CamposTemp01b

            'Construir a SQL query
            Dim myDBStringb As String
            ' OleDb binds "?" markers by position, not by name. The four markers therefore take
            ' the parameters in the order they are added, and the "@" names only label them.
            Dim ValoresTemp0b As String = "?, ?, ?, ?"
            Dim ValoresTemp1b As String = ""
            Dim ValoresTemp2b As String = ValoresTemp0b & ValoresTemp1b
            myDBStringb = "INSERT INTO Tb00TiposDeUtilizadores (" & CamposTemp1b & ") VALUES (" & ValoresTemp2b & ")"
            MyCommandb.CommandText = myDBStringb
            MyCommandb.Parameters.AddWithValue("@Numeracao", Str_Numeracao)
            MyCommandb.Parameters.AddWithValue("@CodigoTipoUtilizador", Str_NomeDoTipoDeUtilizador)
            MyCommandb.Parameters.AddWithValue("@Designacao", Str_Designacao)
            MyCommandb.Parameters.AddWithValue("@Excluido", Boo_Excluido)
            MyCommandb.CommandType = Data.CommandType.Text
            MyCommandb.Connection = MyConnectionb
            ' ExecuteReader is what runs the INSERT here; nothing is read back from it.
            Dim MyReaderb As OleDbDataReader = MyCommandb.ExecuteReader
            Finally
            MyConnectionb.Close()
            End Try

            ' This function has no Catch, so any failed row throws out of it. If it returns at all,
            ' the two counters are equal and the result is True.
            ContadorDestino += 1
        Loop
        Finally
        'Fechar Ligaçao
        MyReadera.Close()
        MyConnectiona.Close()
        End Try

        'Criar o Ponto de Verificaçao
        ' For example, 12 source rows with 11 written gives False.
        Return ContadorOrigem = ContadorDestino

    End Function
    '1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111


    '2222222222222222222222222222222222222222222222222222222222222222222222222222222222222222222222222222222
    Public Shared Function TU2_TRANSFERIR_DIREITOS_gerais(ByVal sTa50 As String, ByVal sTb50 As String) As Boolean
        'A CATEGORIA ORIGEM
        'Definir a ligaçao OleDb, comando, existençia de leitura e a String de configurações do OleDb
        Dim MyConnectiona As New OleDbConnection
        Dim MyCommanda As New OleDbCommand
        MyConnectiona.ConnectionString = sTa50
        MyConnectiona.Open()

        'Construir os Campos
        Dim CamposString As String
        Dim CamposTemp01 As String
        Dim CamposTemp1 As String
        ' Seven columns, read by index 0 to 6 in the loop. The destination list inside the Try
        ' keeps the same order, so each value lands in its own column.
        CamposString = "Numeracao, CodigoDireito, Designacao, Observacao," & _
            " CodigoModulo, Apelido, Excluido"
        CamposTemp01 = ""
        CamposTemp1 = CamposString & CamposTemp01
        Dim OrderByTemp As String
        OrderByTemp = ""

        'Construir a SQL query
        Dim myDBStringa As String
        myDBStringa = "SELECT " & CamposTemp1 & " FROM Tb00Direitos" & OrderByTemp & ""
        MyCommanda.CommandText = myDBStringa
        MyCommanda.CommandType = Data.CommandType.Text
        MyCommanda.Connection = MyConnectiona
        Dim MyReadera As OleDbDataReader = MyCommanda.ExecuteReader


        'CONTADORES
        Dim ContadorOrigem As Integer = 0
        Dim ContadorDestino As Integer = 0

        ' In this step only the destination work is wrapped in a Try. The source connection is
        ' closed after the loop ends.
        Do While MyReadera.Read = True
            ContadorOrigem += 1

            'Campos de la Tabela
            'Numeracao
            'CodigoDireito
            'Designacao
            'Observacao
            'CodigoModulo
            'Apelido
            'Excluido
            Dim Str_Numeracao As Integer = MyReadera(0)
            ' As in the other steps, a NULL in the remaining columns throws before the Try and is
            ' not caught by it. Observacao and Apelido are kept as read, so a NULL there is copied.
            Dim Str_CodigoDireito As String = MyReadera(1)
            Dim Str_Designacao As String = MyReadera(2)
            Dim Str_Observacao As Object = MyReadera(3)
            Dim Str_CodigoModulo As String = MyReadera(4)
            Dim Str_Apelido As Object = MyReadera(5)
            Dim Boo_Excluido As Boolean = MyReadera(6)


            ' Any error from opening the destination or running the insert is swallowed by the
            ' empty Catch. That row is not counted, and the loop moves on to the next source row.
            ' For example, 20 rights read with 3 inserts rejected leaves 17 counted, so the step
            ' returns False while those 17 rows stay written.
            Try
                'A TABELA DESTINO
                Dim MyConnectionb As New OleDbConnection
                Dim MyCommandb As New OleDbCommand
                MyConnectionb.ConnectionString = sTb50
                MyConnectionb.Open()
                Try

                'Construir os Campos
                Dim CamposStringb As String
                Dim CamposTemp01b As String
                Dim CamposTemp1b As String
                ' The line break falls after "Observacao," with no space, which gives
                ' "Observacao,CodigoModulo". That is still a valid column list.
                CamposStringb = "Numeracao, CodigoDireito, Designacao, Observacao," & _
                    "CodigoModulo, Apelido, Excluido"
                CamposTemp01b = ""
                CamposTemp1b = CamposStringb & CamposTemp01b

                'Construir a SQL query
                Dim myDBStringb As String
                Dim ValoresTemp0b As String = "?, ?, ?, ?, "
                Dim ValoresTemp01b As String = "?, ?, ?"
                Dim ValoresTemp1b As String = ""
                ' "?, ?, ?, ?, " joined with "?, ?, ?" gives seven markers, one for each column in
                ' CamposStringb and each parameter added below.
                Dim ValoresTemp2b As String = ValoresTemp0b & ValoresTemp01b & ValoresTemp1b
                myDBStringb = "INSERT INTO Tb00Direitos (" & CamposTemp1b & ") VALUES (" & ValoresTemp2b & ")"
                MyCommandb.CommandText = myDBStringb
                MyCommandb.Parameters.AddWithValue("@Numeracao", Str_Numeracao)
                MyCommandb.Parameters.AddWithValue("@CodigoDireito", Str_CodigoDireito)
                MyCommandb.Parameters.AddWithValue("@Designacao", Str_Designacao)
                MyCommandb.Parameters.AddWithValue("@Observacao", Str_Observacao)
                MyCommandb.Parameters.AddWithValue("@CodigoModulo", Str_CodigoModulo)
                MyCommandb.Parameters.AddWithValue("@Apelido", Str_Apelido)
                MyCommandb.Parameters.AddWithValue("@Excluido", Boo_Excluido)
                MyCommandb.CommandType = Data.CommandType.Text
                MyCommandb.Connection = MyConnectionb
                Dim MyReaderb As OleDbDataReader = MyCommandb.ExecuteReader
                Finally
                MyConnectionb.Close()
                End Try

                ' Reached only when ExecuteReader returned without throwing, so ContadorDestino
                ' counts completed inserts, not attempts.
                ContadorDestino += 1

            Catch ex As Exception

            End Try

        Loop

        'Fechar Ligaçao
        MyConnectiona.Close()

        'Criar o Ponto de Verificaçao
        Return ContadorOrigem = ContadorDestino

    End Function
    '2222222222222222222222222222222222222222222222222222222222222222222222222222222222222222222222222222222


    '3333333333333333333333333333333333333333333333333333333333333333333333333333333333333333333333333333333 
    Public Shared Function TU3_TRANSFERIR_DIREITOS_DA_CATEGORIA(ByVal sTa50 As String, ByVal sTb50 As String) As Boolean
        'A CATEGORIA ORIGEM
        'Definir a ligaçao OleDb, comando, existençia de leitura e a String de configurações do OleDb
        Dim MyConnectiona As New OleDbConnection
        Dim MyCommanda As New OleDbCommand
        MyConnectiona.ConnectionString = sTa50
        MyConnectiona.Open()

        'Construir os Campos
        Dim CamposString As String
        Dim CamposTemp01 As String
        Dim CamposTemp1 As String
        ' Five columns, read by index 0 to 4 in the loop. The five insert parameters are added in
        ' this same order.
        CamposString = "Numeracao, CodigoTipoUtilizador, CodigoDireito, " & _
            "CodigoDireitoDaCategoria, Excluido"
        CamposTemp01 = ""
        CamposTemp1 = CamposString & CamposTemp01
        Dim OrderByTemp As String
        OrderByTemp = ""

        'Construir a SQL query
        Dim myDBStringa As String
        myDBStringa = "SELECT " & CamposTemp1 & " FROM Tb00DireitosDaCategoria" & OrderByTemp & ""
        MyCommanda.CommandText = myDBStringa
        MyCommanda.CommandType = Data.CommandType.Text
        MyCommanda.Connection = MyConnectiona
        Dim MyReadera As OleDbDataReader = MyCommanda.ExecuteReader


        'CONTADORES
        Dim ContadorOrigem As Integer = 0
        Dim ContadorDestino As Integer = 0

        Do While MyReadera.Read = True
            ContadorOrigem += 1

            'Campos de la Tabla
            'Numeracao
            'CodigoTipoUtilizador
            'CodigoDireito
            'CodigoDireitoDaCategoria
            'Excluido
            Dim Str_Numeracao As Integer = MyReadera(0)
            Dim Str_CodigoTipoUtilizador As String = MyReadera(1)
            Dim Str_CodigoDireito As String = MyReadera(2)
            Dim Str_CodigoDireitoDaCategoria As String = MyReadera(3)
            ' These five conversions happen before the Try. A NULL in any of them is therefore not
            ' caught there and ends this step with an exception instead of a False result.
            Dim Boo_Excluido As Boolean = MyReadera(4)


            ' As in TU2, a failed destination open or insert is caught and skipped. The step keeps
            ' copying the remaining rows and reports the gap only through its return value.
            Try
                'A TABELA DESTINO
                Dim MyConnectionb As New OleDbConnection
                Dim MyCommandb As New OleDbCommand
                MyConnectionb.ConnectionString = sTb50
                MyConnectionb.Open()
                Try

                'Construir os Campos
                Dim CamposStringb As String
                Dim CamposTemp01b As String
                Dim CamposTemp1b As String
                CamposStringb = "Numeracao, CodigoTipoUtilizador, CodigoDireito, " & _
                "CodigoDireitoDaCategoria, Excluido"
                CamposTemp01b = ""
                CamposTemp1b = CamposStringb & CamposTemp01b

                'Construir a SQL query
                Dim myDBStringb As String
                Dim ValoresTemp0b As String = "?, ?, ?, ?, "
                Dim ValoresTemp01b As String = "?"
                Dim ValoresTemp1b As String = ""
                ' "?, ?, ?, ?, " plus "?" gives five markers for the five columns in
                ' CamposStringb.
                Dim ValoresTemp2b As String = ValoresTemp0b & ValoresTemp01b & ValoresTemp1b
                myDBStringb = "INSERT INTO Tb00DireitosDaCategoria (" & CamposTemp1b & ") VALUES (" & ValoresTemp2b & ")"
                MyCommandb.CommandText = myDBStringb
                MyCommandb.Parameters.AddWithValue("@Numeracao", Str_Numeracao)
                MyCommandb.Parameters.AddWithValue("@CodigoTipoUtilizador", Str_CodigoTipoUtilizador)
                MyCommandb.Parameters.AddWithValue("@CodigoDireito", Str_CodigoDireito)
                MyCommandb.Parameters.AddWithValue("@CodigoDireitoDaCategoria", Str_CodigoDireitoDaCategoria)
                MyCommandb.Parameters.AddWithValue("@Excluido", Boo_Excluido)
                MyCommandb.CommandType = Data.CommandType.Text
                MyCommandb.Connection = MyConnectionb
                Dim MyReaderb As OleDbDataReader = MyCommandb.ExecuteReader
                Finally
                MyConnectionb.Close()
                End Try

                ContadorDestino += 1

            Catch ex As Exception

            End Try

        Loop

        'Fechar Ligaçao
        MyConnectiona.Close()

        'Criar o Ponto de Verificaçao
        Return ContadorOrigem = ContadorDestino

    End Function
    '3333333333333333333333333333333333333333333333333333333333333333333333333333333333333333333333333333333


    '4444444444444444444444444444444444444444444444444444444444444444444444444444444444444444444444444444444
    Public Shared Function TU4_TRANSFERIR_TODOS_UTILIZADORES(ByVal sTa50 As String, ByVal sTb50 As String) As Boolean
        'A CATEGORIA ORIGEM
        'Definir a ligaçao OleDb, comando, existençia de leitura e a String de configurações do OleDb
        Dim MyConnectiona As New OleDbConnection
        Dim MyCommanda As New OleDbCommand
        MyConnectiona.ConnectionString = sTa50
        MyConnectiona.Open()

        'Construir os Campos
        Dim CamposString As String
        Dim CamposTemp01 As String
        Dim CamposTemp1 As String
        ' Ten columns with no numbering column. Reader positions 0 to 9 and the ten insert
        ' parameters follow this list, and any destination column not named here is left to the
        ' destination table.
        CamposString = "CodigoTipoUtilizador, NomeDeUsuario, PalavraPasse, NomeCompleto," & _
            "Genero, Conectado, Estado, LastLoginDate," & _
            "TentativasRestantes, NextUpDateDate"
        CamposTemp01 = ""
        CamposTemp1 = CamposString & CamposTemp01
        Dim OrderByTemp As String
        OrderByTemp = ""

        'Construir a SQL query
        Dim myDBStringa As String
        myDBStringa = "SELECT " & CamposTemp1 & " FROM Tb00Utilizadores" & OrderByTemp & ""
        MyCommanda.CommandText = myDBStringa
        MyCommanda.CommandType = Data.CommandType.Text
        MyCommanda.Connection = MyConnectiona
        Dim MyReadera As OleDbDataReader = MyCommanda.ExecuteReader


        'CONTADORES
        Dim ContadorOrigem As Integer = 0
        Dim ContadorDestino As Integer = 0

        ' Same Try/Finally shape as TU1. An exception from reading a row, converting a value or
        ' inserting closes the reader and the source connection, then goes on to the caller.
        Try
        Do While MyReadera.Read = True
            ContadorOrigem += 1

            'Campos de la Tabla
            'CodigoTipoUtilizador
            'NomeDeUsuario
            'PalavraPasse
            'NomeCompleto
            'Genero
            'Conectado
            'Estado
            'LastLoginDate
            'TentativasRestantes
            'NextUpDateDate

            Dim Str_CodigoTipoUtilizador As String = MyReadera(0)
            Dim Str_NomeDeUsuario As String = MyReadera(1)
            Dim Str_PalavraPasse As String = MyReadera(2)
            Dim Str_NomeCompleto As String = MyReadera(3)
            Dim Str_Genero As String = MyReadera(4)
            ' The implicit conversions to Boolean and String have the same NULL rule as the other
            ' steps; only LastLoginDate escapes it by staying Object.
            Dim Boo_Conectado As Boolean = MyReadera(5)
            Dim Str_Estado As String = MyReadera(6)
            ' A NULL in NextUpDateDate or in TentativasRestantes throws here and stops the
            ' transfer. A NULL LastLoginDate is kept as read and copied as NULL.
            Dim DTime_LastLoginDate As Object = MyReadera(7)
            Dim Int_TentativasRestantes As Integer = MyReadera(8)
            Dim DTime_NextUpDateDate As Date = MyReadera(9)

            'A TABELA DESTINO
            Dim MyConnectionb As New OleDbConnection
            Dim MyCommandb As New OleDbCommand
            MyConnectionb.ConnectionString = sTb50
            ' There is no Catch in this step, so one failed user insert aborts this function and
            ' every step after it.
            MyConnectionb.Open()
            Try

            'Construir os Campos
            Dim CamposStringb As String
            Dim CamposTemp01b As String
            Dim CamposTemp1b As String
            CamposStringb = "CodigoTipoUtilizador, NomeDeUsuario, PalavraPasse, NomeCompleto," & _
            " Genero, Conectado, Estado, LastLoginDate," & _
            "TentativasRestantes, NextUpDateDate"
            CamposTemp01b = ""
            CamposTemp1b = CamposStringb & CamposTemp01b

            'Construir a SQL query
            Dim myDBStringb As String
            Dim ValoresStringTemp01 As String = "?, ?, ?, ?,"
            Dim ValoresStringTemp02 As String = "?, ?, ?, ?,"
            Dim ValoresStringTemp03 As String = "?, ?"
            ' The three pieces join to "?, ?, ?, ?,?, ?, ?, ?,?, ?", ten markers for ten columns.
            ' The missing spaces after the commas make no difference to the SQL.
            Dim ValoresTemp0b As String = ValoresStringTemp01 & ValoresStringTemp02 & ValoresStringTemp03
            Dim ValoresTemp01b As String = ""
            Dim ValoresTemp2b As String = ValoresTemp0b & ValoresTemp01b
            myDBStringb = "INSERT INTO Tb00Utilizadores (" & CamposTemp1b & ") VALUES (" & ValoresTemp2b & ")"
            MyCommandb.CommandText = myDBStringb
            MyCommandb.Parameters.AddWithValue("@CodigoTipoUtilizador", Str_CodigoTipoUtilizador)
            MyCommandb.Parameters.AddWithValue("@NomeDeUsuario", Str_NomeDeUsuario)
            MyCommandb.Parameters.AddWithValue("@PalavraPasse", Str_PalavraPasse)
            MyCommandb.Parameters.AddWithValue("@NomeCompleto", Str_NomeCompleto)
            MyCommandb.Parameters.AddWithValue("@Genero", Str_Genero)
            MyCommandb.Parameters.AddWithValue("@Conectado", Boo_Conectado)
            MyCommandb.Parameters.AddWithValue("@Estado", Str_Estado)
            ' The type is set to Date here rather than inferred by AddWithValue. This keeps it a
            ' date parameter whether the Object holds a Date or DBNull.
            MyCommandb.Parameters.Add("@LastLoginDate", OleDbType.Date).Value = DTime_LastLoginDate
            MyCommandb.Parameters.AddWithValue("@TentativasRestantes", Int_TentativasRestantes)
            ' NextUpDateDate gets the same explicit Date type. Its value is always a Date here,
            ' because a NULL would already have failed the conversion above.
            MyCommandb.Parameters.Add("@NextUpDateDate", OleDbType.Date).Value = DTime_NextUpDateDate
            MyCommandb.CommandType = Data.CommandType.Text
            MyCommandb.Connection = MyConnectionb
            Dim MyReaderb As OleDbDataReader = MyCommandb.ExecuteReader
            Finally
            MyConnectionb.Close()
            End Try

            ' Only reached after the insert returns, and nothing in this function catches a failed
            ' insert. A normal return from TU4 therefore always has equal counters.
            ContadorDestino += 1

        Loop
        Finally
        'Fechar Ligaçao
        MyReadera.Close()
        MyConnectiona.Close()
        End Try

        'Criar o Ponto de Verificaçao
        Return ContadorOrigem = ContadorDestino

    End Function
    '4444444444444444444444444444444444444444444444444444444444444444444444444444444444444444444444444444444


    '5555555555555555555555555555555555555555555555555555555555555555555555555555555555555555555555555555555
    Public Shared Function TRANSFERIR_TUDO_INICIAL(ByVal St_Origem50 As String, ByVal St_Destino50 As String) As Boolean

        'Aqui chamamos todas as funçoes para transferir todas as tabelas iniciais 

        Dim On_TU1 As Boolean = TU1_TRANSFERIR_CATEGORIAS_DE_UTILIZADOR(St_Origem50, St_Destino50)
        ' The four steps run one after another on the same pair of connection strings: categories,
        ' general rights, rights per category, then users. Each step opens and closes its own
        ' connections, so no connection is shared between steps.
        Dim On_TU2 As Boolean = TU2_TRANSFERIR_DIREITOS_gerais(St_Origem50, St_Destino50)
        Dim On_TU3 As Boolean = TU3_TRANSFERIR_DIREITOS_DA_CATEGORIA(St_Origem50, St_Destino50)
        Dim On_TU4 As Boolean = TU4_TRANSFERIR_TODOS_UTILIZADORES(St_Origem50, St_Destino50)

        ' And is used rather than AndAlso, but all four results are already stored above. Every
        ' step has run by this point unless one of them threw, and in that case the later steps
        ' never started. For example, True, False, True, True returns False, even though three
        ' tables copied fully.
        Return On_TU1 And On_TU2 And On_TU3 And On_TU4

    End Function
    '5555555555555555555555555555555555555555555555555555555555555555555555555555555555555555555555555555555

End Class
