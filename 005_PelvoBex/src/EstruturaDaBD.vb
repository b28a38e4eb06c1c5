' Maintains the tables listed in the catalogue table tb00MinhasTabelas. The catalogue is always
' read from the database given by BUSCAR_STRING_DE_CONEXAO_LOCAL, while the data tables are
' counted or emptied in a database chosen by the caller's connection string.
' QUANTOS_REGISTOS_TEM_ESTA_TABELA and ESVAZIAR_UMA_TABELA work on one table, and
' ESTAS_TABELAS_SAO_EQUIVALENTES compares one table's count across two databases. The group and
' whole-catalogue methods loop over catalogue rows, call these per table and tally successes
' against the number of rows read. Table and key names from the catalogue are joined into SQL
' text, so they must be valid identifiers.
Imports System.Data.OleDb
Imports Lanrobex
Public Class EstruturaDaBD
    Public Property NomeDaTabela As String
    Public Property NumeroOrdem As String
    Public Property CodigoEstrutura As String
    Public Property ApelidoDaTabela As String
    Public Property CodigoModulo As String
    Public Property NomeModulo As String
    Public Property NomeDoGrupo As String
    Public Property Comentario As String
    Public Property NomeDaChave As String
    Public Property TipoDeTabela As String
    Public Property NomeTabelaMae As String
    Public Property CorDoFundoDoModulo As String
    Public Property PosicaoGeral As String
    Public Property PosicaoModular As String

    ''' <summary>
    ''' Deletes every row of the named table in the database of the given connection string. The
    ''' name is joined into the SQL unquoted, so it must be a plain table identifier.
    ''' </summary>
    Function ESVAZIAR_UMA_TABELA(ByVal StringDeConexao50 As String, ByVal NomeDaTabela50 As String) As Boolean

        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        Dim StCriation As String
        conexao.ConnectionString = StringDeConexao50
        conexao.Open()

        StCriation = "DELETE FROM " & NomeDaTabela50 & ""

        comando.CommandText = StCriation
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        ' ExecuteReader runs the DELETE, and RecordsAffected then holds the number of rows it
        ' removed. Closing the connection next also ends the reader.
        Dim LEITOR As OleDbDataReader = comando.ExecuteReader()
        Dim ResultadoNegativo = LEITOR.RecordsAffected

        conexao.Close()

        ' Zero rows removed still counts as success, so emptying an already empty table returns
        ' True.
        If ResultadoNegativo >= 0 Then
            Return True
        Else
            Return False
        End If

    End Function 'fim do metodo
    ''' <summary>
    ''' count(key) counts non-null values of the key column, which matches the row count when the
    ''' key is a primary key. The single result row is read and its first column is returned. The
    ''' Finally closes the connection on every path out of the Try, and a second Close on an already
    ''' closed OleDbConnection does nothing.
    ''' </summary>
    Function QUANTOS_REGISTOS_TEM_ESTA_TABELA(ByVal StringDeConexao50 As String, ByVal NomeDaTabela50 As String, ByVal NomeDaChave50 As String) As Integer
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        Dim StCriation As String
        conexao.ConnectionString = StringDeConexao50
        conexao.Open()
        Try
        StCriation = "select count(" & NomeDaChave50 & ") FROM " & NomeDaTabela50 & ""

        comando.CommandText = StCriation
        comando.CommandType = CommandType.Text
        comando.Connection = conexao

        Dim leitor As OleDbDataReader = comando.ExecuteReader()
        leitor.Read()

        Dim QTasDasTabelas As Integer = leitor(0)

        conexao.Close()

        Return QTasDasTabelas
        Finally
            conexao.Close()
        End Try
    End Function
    ''' <summary>
    ''' Compares only row counts, not contents: 12 rows in both databases counts as equivalent even
    ''' if the rows differ. The Boolean result is returned as Integer, so True becomes -1 and False
    ''' becomes 0. ESTE_GRUPO_DE_TABELAS_PADRAO_ESTAO_EM_DIA converts it back to Boolean, where -1
    ''' is True. Swapping StInicio50 and StDestino50 does not change the result.
    ''' </summary>
    Function ESTAS_TABELAS_SAO_EQUIVALENTES(ByVal StInicio50 As String,
                                      ByVal NomeDaTabela50 As String,
                                      ByVal NomeDaChave50 As String,
                                      ByVal StDestino50 As String) As Integer
        Dim StCriation As String
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        conexao.ConnectionString = StInicio50
        conexao.Open()

        StCriation = "select count(" & NomeDaChave50 & ") FROM " & NomeDaTabela50 & ""

        comando.CommandText = StCriation
        comando.CommandType = CommandType.Text
        comando.Connection = conexao

        Dim Leitor08 As OleDbDataReader = comando.ExecuteReader()
        Leitor08.Read()

        Dim QTlocal As Integer = Leitor08(0)

        conexao.Close()

        Dim conexao2 As New OleDb.OleDbConnection
        Dim comando2 As New OleDb.OleDbCommand
        conexao2.ConnectionString = StDestino50
        conexao2.Open()

        StCriation = "select count(" & NomeDaChave50 & ") FROM " & NomeDaTabela50 & ""

        comando2.CommandText = StCriation
        comando2.CommandType = CommandType.Text
        comando2.Connection = conexao2

        Dim Leitor10 As OleDbDataReader = comando2.ExecuteReader()
        Leitor10.Read()

        Dim QTremote As Integer

        QTremote = Leitor10(0)


        conexao2.Close()

        ' This is an assignment of the comparison QTlocal = QTremote, so QTSaoIguais is a Boolean.
        Dim QTSaoIguais = QTlocal = QTremote

        Return QTSaoIguais

    End Function  'fim do metodo

    ''' <summary>
    ''' Returns True when every catalogue table in NomeDoGrupo50 has the same row count in the
    ''' destination and local databases. Example: a group of 3 tables with 2 matching gives 3
    ''' against 2, so False. A group with no catalogue rows gives 0 = 0, so True.
    ''' </summary>
    Function ESTE_GRUPO_DE_TABELAS_PADRAO_ESTAO_EM_DIA(ByVal StringDeConexaoDestino50 As String,
                                                 ByVal NomeDoGrupo50 As String) As Boolean

        Dim StringDeConexaoLocal = BUSCAR_STRING_DE_CONEXAO_LOCAL()

        Dim Conn01 As New OleDb.OleDbConnection
        Dim Cmm01 As New OleDb.OleDbCommand
        Dim ADDaopGrupo As String = " WHERE Grupo = ?"
        Dim StCriation As String = "SELECT NomeDaTabela, NomeChavePrimaria FROM tb00MinhasTabelas" & ADDaopGrupo & ""
        Conn01.ConnectionString = StringDeConexaoLocal
        Conn01.Open()
        Try
        Cmm01.CommandText = StCriation
        Cmm01.CommandType = CommandType.Text
        Cmm01.Connection = Conn01
        ' OleDb binds ? placeholders by position, so the name @Grupo plays no part in matching. A
        ' Nothing group is sent as an empty string.
        Cmm01.Parameters.AddWithValue("@Grupo", If(NomeDoGrupo50, ""))

        Dim Leitor01 As OleDbDataReader = Cmm01.ExecuteReader()
        Dim QtTabelasExistentesNoGrupo = 0
        Dim QtTabelasEquivalentesNoGrupo = 0

        While Leitor01.Read()
            QtTabelasExistentesNoGrupo += 1
            Dim EquivalencicaDaTabela = False

            Dim NomeDaTabela50 As String = Leitor01(0)
            Dim NomeChavePrimaria50 As String = Leitor01(1)

            ' Each comparison opens its own two connections while Leitor01 stays open on Conn01.
            ' The destination string is passed as the first database and the local one as the
            ' second. The order does not matter, since only equality is tested.
            EquivalencicaDaTabela = ESTAS_TABELAS_SAO_EQUIVALENTES(StringDeConexaoDestino50,
                                                                   NomeDaTabela50,
                                                                   NomeChavePrimaria50,
                                                                   StringDeConexaoLocal)

            If EquivalencicaDaTabela = True Then
                QtTabelasEquivalentesNoGrupo += 1
            End If

        End While

        Conn01.Close()

        Dim GrupoDeTabelasEstaoEmDia = QtTabelasExistentesNoGrupo = QtTabelasEquivalentesNoGrupo

        Return GrupoDeTabelasEstaoEmDia
        Finally
            Conn01.Close()
        End Try

    End Function 'fim de funcao

    ''' <summary>
    ''' Empties each catalogue table in the database of StringDeConexao50, where its rows are also
    ''' counted. Returns True only when every table ends with zero counted rows. An empty catalogue
    ''' gives True.
    ''' </summary>
    Function ESVAZIAR_TODAS_TABELAS(ByVal StringDeConexao50 As String) As Boolean
        Dim CONN02 As New OleDb.OleDbConnection
        Dim CMM02 As New OleDb.OleDbCommand
        Dim StCriation, StCriation00, ESPACAMENTO, StCriation01, StCriation02 As String

        ' The catalogue comes from the local database, while counting and deleting use
        ' StringDeConexao50, so the two may be different databases.
        CONN02.ConnectionString = BUSCAR_STRING_DE_CONEXAO_LOCAL()
        CONN02.Open()
        Try
        StCriation00 = "PosicaoGeral, PosicaoModular,"
        StCriation01 = "Grupo, CodigoModulo, CodigoEstrutura, NomeDaTabela, ApelidoDaTabela,"
        StCriation02 = "NomeChavePrimaria, TipoTabela, Comentario"
        ESPACAMENTO = StCriation00 & StCriation01 & StCriation02
        StCriation = "SELECT " & ESPACAMENTO & " FROM tb00MinhasTabelas"
        CMM02.CommandText = StCriation
        CMM02.CommandType = CommandType.Text
        CMM02.Connection = CONN02
        Dim READER02 As OleDbDataReader = CMM02.ExecuteReader()
        Dim LISTA_DE_TABELAS As New List(Of Inventario)
        Dim QtTabelasEsvaziadas = 0
        Dim QtFalhasNoEsvaziamento = 0
        Dim TotTabelas = 0
        While READER02.Read()
            TotTabelas += 1

            ' The indexes follow the SELECT column order: 5 is NomeDaTabela and 7 is
            ' NomeChavePrimaria. Reordering the three column strings above would shift them. A
            ' DBNull in either column fails the conversion to String.
            Dim NomeDaTabela50 As String = READER02(5)
            Dim NomeChavePrimaria50 As String = READER02(7)
            Dim QTRegistosDeUmaTabela As Integer
            QTRegistosDeUmaTabela = QUANTOS_REGISTOS_TEM_ESTA_TABELA(StringDeConexao50, NomeDaTabela50, NomeChavePrimaria50)
            ' Tables already at zero are counted as emptied without issuing a DELETE.
            If QTRegistosDeUmaTabela <= 0 Then
                QtTabelasEsvaziadas = QtTabelasEsvaziadas + 1
                QtFalhasNoEsvaziamento += 0
            Else
                Dim TABELA_FOI_EESVAZIADA = ESVAZIAR_UMA_TABELA(StringDeConexao50, NomeDaTabela50)
                ' Success is judged by recounting after the delete, not by the Boolean from
                ' ESVAZIAR_UMA_TABELA. If rows remain, a message is shown and the table counts as
                ' a failure.
                Dim QtdeDeRegistosAindaExistentesNaTabela = QUANTOS_REGISTOS_TEM_ESTA_TABELA(StringDeConexao50, NomeDaTabela50, NomeChavePrimaria50)
                If QtdeDeRegistosAindaExistentesNaTabela <= 0 Then
                    QtTabelasEsvaziadas = QtTabelasEsvaziadas + 1
                Else
                    MessageBox.Show("Falha ao esvaziar a tabela xxxxxxxxxxxxxxxxx")
                    QtFalhasNoEsvaziamento = QtFalhasNoEsvaziamento + 1
                End If
            End If
        End While 'fim do ciclo While
        CONN02.Close()
        ' Example: 5 catalogue rows with one table still holding rows gives 5 against 4, so False.
        Dim ESVAZIAMENTO_COM_SUCESSO = TotTabelas = QtTabelasEsvaziadas
        Return ESVAZIAMENTO_COM_SUCESSO
        Finally
            CONN02.Close()
        End Try
    End Function 'fim de funcao

    ''' <summary>
    ''' Returns True when every catalogue table has zero counted rows in the database of
    ''' StringDeConexao50, and an empty catalogue gives True. Unlike ESVAZIAR_TODAS_TABELAS, it only
    ''' counts and changes nothing. Example: 4 tables, one holding 7 rows, gives 4 against 3, so
    ''' False.
    ''' </summary>
    Function ESTE_BANCO_ESTA_ZERRADO(ByVal StringDeConexao50 As String) As Boolean
        Dim CONN02 As New OleDb.OleDbConnection
        Dim CMM02 As New OleDb.OleDbCommand
        Dim StCriation As String

        CONN02.ConnectionString = BUSCAR_STRING_DE_CONEXAO_LOCAL()
        CONN02.Open()
        StCriation = "SELECT NomeDaTabela, NomeChavePrimaria FROM tb00MinhasTabelas"
        CMM02.CommandText = StCriation
        CMM02.CommandType = CommandType.Text
        CMM02.Connection = CONN02
        Dim READER02 As OleDbDataReader = CMM02.ExecuteReader()
        Dim LISTA_DE_TABELAS As New List(Of Inventario)
        Dim QtTabelasZERADAS = 0
        Dim TOTALDETABELAS02 = 0
        While READER02.Read()

            TOTALDETABELAS02 += 1

            Dim NomeDaTabela50 As String = READER02(0)
            Dim NomeChavePrimaria50 As String = READER02(1)
            Dim QTRegistosDeUmaTabela02 As Integer

            QTRegistosDeUmaTabela02 = QUANTOS_REGISTOS_TEM_ESTA_TABELA(StringDeConexao50, NomeDaTabela50, NomeChavePrimaria50)

            If QTRegistosDeUmaTabela02 <= 0 Then
                QtTabelasZERADAS = QtTabelasZERADAS + 1
            Else
                QtTabelasZERADAS += 0
            End If 'da verificacao de tabelas zerradas

        End While 'fim do ciclo While
        CONN02.Close()
        Dim BANCO_ESTA_ZERRADO = TOTALDETABELAS02 = QtTabelasZERADAS
        Return BANCO_ESTA_ZERRADO
    End Function 'fim de funcao

End Class
