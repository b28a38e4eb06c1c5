' Reads and updates the package rows of table tb00Pakages in the local OleDb database, whose
' connection string comes from Criar_stringde_conexao_Local. Every shared method opens its own
' connection, runs one SQL statement, reads the result and closes, so calls share no state except
' the database itself. Read methods turn each row into a PacotesDeInstalacao, pairing the EmUso
' and Licenciado booleans with Portuguese "Sim"/"Não" labels for display. Other methods look up a
' code or name, build one string from the codes of in-use packages, switch a package's EmUso flag,
' or reset the registration columns of every row.
Imports System.Data
Imports Microsoft
Imports Lanrobex.ModuloAplicacao

Public Class PacotesDeInstalacao

    ''' <summary>
    ''' Not read from the table: LISTAR_MODULOS stores a running 1-based counter here and the
    ''' single-row lookups store 1, so the Integer is converted to String on assignment.
    ''' </summary>
    Property NumeroOrdem As String
    Property CodigoPacote As String
    Property NomePacote As String

    ''' <summary>
    ''' EstaEmUsoPT, EstaEmUsoPT_Cliente and EstaLicenciadoPT are derived from the two EN booleans
    ''' whenever a row is loaded; they are not separate columns.
    ''' </summary>
    Property EstaEmUsoEN As Boolean
    Property EstaEmUsoPT As String
    Property EstaEmUsoPT_Cliente As String
    Property EstaLicenciadoEN As Boolean
    Property EstaLicenciadoPT As String


    ''' <summary>
    ''' Returns the NomePacote of every row, with no ORDER BY, so the order is whatever the provider
    ''' yields; an empty table gives an empty list.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_NOMES() As List(Of String)
        Dim objconex As New OleDb.OleDbConnection
        Dim objcmd As New OleDb.OleDbCommand
        objconex.ConnectionString = Lanrobex.ModuloAplicacao.Criar_stringde_conexao_Local()
        objconex.Open()
        Dim sql = "SELECT NomePacote FROM tb00Pakages"
        objcmd.CommandText = sql
        objcmd.CommandType = CommandType.Text
        objcmd.Connection = objconex
        Dim objreader As OleDb.OleDbDataReader = objcmd.ExecuteReader()
        Dim Lista As New List(Of String)
        While objreader.Read
            Lista.Add(objreader.Item(0))
        End While
        objconex.Close()
        Return Lista
    End Function
    ''' <summary>
    ''' When EsconderPacotes50 is True, rows whose TipoPacote is 'Pacote' are left out; rows come
    ''' back sorted by the NumeroOrdem column.
    ''' </summary>
    Public Shared Function LISTAR_MODULOS(EsconderPacotes50 As Boolean) As List(Of PacotesDeInstalacao)
        Dim objconex As New OleDb.OleDbConnection
        Dim objcmd As New OleDb.OleDbCommand

        objconex.ConnectionString = Lanrobex.ModuloAplicacao.Criar_stringde_conexao_Local()
        objconex.Open()


        ' The trailing comma in Colunas1 is what separates EmUso from Licenciado once the two
        ' strings are joined.
        Dim Colunas1 = "CodigoPacote, NomePacote, EmUso,"
        Dim Colunas2 = "Licenciado"
        Dim CampoDOTipoDoPacote As String = ""
        If EsconderPacotes50 = True Then
            CampoDOTipoDoPacote = " WHERE TipoPacote <> 'Pacote'"
        End If
        Dim Colunas = Colunas1 + Colunas2
        Dim sql = "SELECT " + Colunas + " FROM tb00Pakages" + CampoDOTipoDoPacote + " ORDER BY NumeroOrdem"
        objcmd.CommandText = sql
        objcmd.CommandType = CommandType.Text
        objcmd.Connection = objconex
        Dim objreader As OleDb.OleDbDataReader = objcmd.ExecuteReader()
        Dim Lista As New List(Of PacotesDeInstalacao)

        Dim Ordem As Integer = 0
        While objreader.Read
            ' Renumbers from 1 regardless of the stored NumeroOrdem values, so column values 10,
            ' 20, 30 become "1", "2", "3" on the objects.
            Ordem += 1
            Dim passod As New PacotesDeInstalacao
            With passod
                passod.NumeroOrdem = Ordem
                ' Item indexes 0 to 3 follow the column order in Colunas; changing that list means
                ' changing these indexes too.
                passod.CodigoPacote = objreader.Item(0)
                passod.NomePacote = objreader.Item(1)
                passod.EstaEmUsoEN = objreader.Item(2)
                passod.EstaLicenciadoEN = objreader.Item(3)
                If passod.EstaEmUsoEN Then
                    passod.EstaEmUsoPT = "Sim"
                    passod.EstaEmUsoPT_Cliente = "Seleccionado"
                Else
                    passod.EstaEmUsoPT = "Não"
                    passod.EstaEmUsoPT_Cliente = "Nãp seleccionado"
                End If
                If passod.EstaLicenciadoEN Then
                    passod.EstaLicenciadoPT = "Sim"
                Else
                    passod.EstaLicenciadoPT = "Não"
                End If
            End With
            Lista.Add(passod)
        End While
        objconex.Close()
        Return Lista
    End Function
    ''' <summary>
    ''' Concatenates the CodigoPacote of each row whose EmUso is true, in OrdemDeEmpacotamento
    ''' order: rows A (true), B (false), C (true) give "AC"; no rows or none in use give "".
    ''' </summary>
    Public Shared Function GERAR_CODIGO_DO_PACOTE_COMPLETO() As String
        Dim objconex As New OleDb.OleDbConnection
        Dim objcmd As New OleDb.OleDbCommand
        objconex.ConnectionString = Lanrobex.ModuloAplicacao.Criar_stringde_conexao_Local()
        objconex.Open()

        Dim Colunas = "CodigoPacote, EmUso"
        Dim sql = "SELECT " + Colunas + " FROM tb00Pakages ORDER BY OrdemDeEmpacotamento"
        objcmd.CommandText = sql
        objcmd.CommandType = CommandType.Text
        objcmd.Connection = objconex
        Dim objreader As OleDb.OleDbDataReader = objcmd.ExecuteReader()
        Dim FIM = ""
        While objreader.Read
            Dim C1 As String = objreader.Item(0)
            ' EmUso is taken as text and parsed by CBool, which accepts "True"/"False" and numeric
            ' strings, treating any nonzero number as True.
            Dim C2 As String = objreader.Item(1)
            If CBool(C2) = True Then
                FIM += C1
            End If
        End While
        objconex.Close()
        Return FIM
    End Function


    ''' <summary>
    ''' The Read result is not checked, so a code with no matching row makes the Item reads throw
    ''' instead of returning Nothing; with duplicate codes only the first row is used.
    ''' </summary>
    Public Shared Function BUSCAR_UM_MODULO(Codigo_Modulo50 As String) As PacotesDeInstalacao
        Dim objconex As New OleDb.OleDbConnection
        Dim objcmd As New OleDb.OleDbCommand
        objconex.ConnectionString = Lanrobex.ModuloAplicacao.Criar_stringde_conexao_Local()
        objconex.Open()

        Dim Colunas1 = "CodigoPacote, NomePacote, EmUso,"
        Dim Colunas2 = "Licenciado"
        Dim Campos = " where CodigoPacote = ?"
        Dim Colunas = Colunas1 + Colunas2
        Dim sql = "SELECT " + Colunas + " FROM tb00Pakages" + Campos + ""
        objcmd.CommandText = sql
        objcmd.CommandType = CommandType.Text
        objcmd.Connection = objconex
        ' OleDb binds parameters by position, so the "?" name has no effect; a Nothing code is
        ' sent as "".
        objcmd.Parameters.AddWithValue("?", If(Codigo_Modulo50, ""))
        Dim objreader As OleDb.OleDbDataReader = objcmd.ExecuteReader()
        objreader.Read()
        Dim Lista As New PacotesDeInstalacao
        With Lista
            Lista.NumeroOrdem = 1
            Lista.CodigoPacote = objreader.Item(0)
            Lista.NomePacote = objreader.Item(1)
            Lista.EstaEmUsoEN = objreader.Item(2)
            Lista.EstaLicenciadoEN = objreader.Item(3)
            If Lista.EstaEmUsoEN Then
                Lista.EstaEmUsoPT = "Sim"
                Lista.EstaEmUsoPT_Cliente = "Seleccionado"
            Else
                Lista.EstaEmUsoPT = "Não"
                Lista.EstaEmUsoPT_Cliente = "Nãp seleccionado"
            End If
            If Lista.EstaLicenciadoEN Then
                Lista.EstaLicenciadoPT = "Sim"
            Else
                Lista.EstaLicenciadoPT = "Não"
            End If
       
        End With
        objconex.Close()
        Return Lista
    End Function

    ''' <summary>
    ''' Positions 0 to 3 of this query's columns (Serial, DataInstalacao, DataUltimaActualizacao,
    ''' DataRegisto) are what fill CodigoPacote, NomePacote, EstaEmUsoEN and EstaLicenciadoEN below.
    ''' The Finally block closes the connection even when the query or a conversion throws.
    ''' </summary>
    Public Shared Function BUSCAR_DADOS_DO_REGISTO(Codigo_do_Modulo50 As String) As PacotesDeInstalacao
        Dim objconex As New OleDb.OleDbConnection
        Dim objcmd As New OleDb.OleDbCommand
        objconex.ConnectionString = Lanrobex.ModuloAplicacao.Criar_stringde_conexao_Local()
        objconex.Open()
        Try
        Dim Colunas1 = "Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto,"
        Dim Colunas2 = "CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade"
        Dim Colunas = Colunas1 + Colunas2
        Dim sql = "SELECT " + Colunas + " FROM tb00Pakages where CodigoDoModulo = ?"
        sql = sql
        objcmd.CommandText = sql
        objcmd.CommandType = CommandType.Text
        objcmd.Connection = objconex
        objcmd.Parameters.AddWithValue("?", If(Codigo_do_Modulo50, ""))
        Dim objreader As OleDb.OleDbDataReader = objcmd.ExecuteReader()
        objreader.Read()
        Dim Lista As New PacotesDeInstalacao
        With Lista
            Lista.NumeroOrdem = 1
            Lista.CodigoPacote = objreader.Item(0)
            Lista.NomePacote = objreader.Item(1)
            Lista.EstaEmUsoEN = objreader.Item(2)
            Lista.EstaLicenciadoEN = objreader.Item(3)
            If Lista.EstaEmUsoEN Then
                Lista.EstaEmUsoPT = "Sim"
                Lista.EstaEmUsoPT_Cliente = "Seleccionado"
            Else
                Lista.EstaEmUsoPT = "Não"
                Lista.EstaEmUsoPT_Cliente = "Não seleccionado"
            End If
            If Lista.EstaLicenciadoEN Then
                Lista.EstaLicenciadoPT = "Sim"
            Else
                Lista.EstaLicenciadoPT = "Não"
            End If
        End With
        Return Lista
        Finally
        objconex.Close()
        End Try
    End Function
    ''' <summary>
    ''' Reverse lookup of the code for a name; with no match the Item read throws, and with
    ''' duplicate names the first row returned wins.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_POR_NOME(Nome_Modulo50 As String) As String
        Dim objconex As New OleDb.OleDbConnection
        Dim objcmd As New OleDb.OleDbCommand
        objconex.ConnectionString = Lanrobex.ModuloAplicacao.Criar_stringde_conexao_Local()
        objconex.Open()
        Dim sql = "SELECT CodigoPacote FROM tb00Pakages where NomePacote = ?"
        objcmd.CommandText = sql
        objcmd.CommandType = CommandType.Text
        objcmd.Connection = objconex
        objcmd.Parameters.AddWithValue("?", If(Nome_Modulo50, ""))
        Dim objreader As OleDb.OleDbDataReader = objcmd.ExecuteReader()
        objreader.Read()
        Dim CODIGO As String
        CODIGO = objreader.Item(0)
        objconex.Close()
        Return CODIGO
    End Function
    ''' <summary>
    ''' Mirror of BUSCAR_CODIGO_POR_NOME, mapping a code to its name under the same no-match and
    ''' duplicate behaviour.
    ''' </summary>
    Public Shared Function BUSCAR_NOME_POR_CODIGO(Codigo_Modulo50 As String) As String
        Dim objconex As New OleDb.OleDbConnection
        Dim objcmd As New OleDb.OleDbCommand
        objconex.ConnectionString = Lanrobex.ModuloAplicacao.Criar_stringde_conexao_Local()
        objconex.Open()
        Dim sql = "SELECT NomePacote FROM tb00Pakages where CodigoPacote = ?"
        objcmd.CommandText = sql
        objcmd.CommandType = CommandType.Text
        objcmd.Connection = objconex
        objcmd.Parameters.AddWithValue("?", If(Codigo_Modulo50, ""))
        Dim objreader As OleDb.OleDbDataReader = objcmd.ExecuteReader()
        objreader.Read()
        Dim CODIGO As String
        CODIGO = objreader.Item(0)
        objconex.Close()
        Return CODIGO
    End Function

    ''' <summary>
    ''' The UPDATE has no WHERE, so every row gets Serial 'Demo' and the same value in all three
    ''' date columns.
    ''' </summary>
    Public Shared Sub INICIALIZAR_DADOS(Data_de_Inst5050 As Object)

        Dim objconex As New OleDb.OleDbConnection
        Dim objcmd As New OleDb.OleDbCommand
        objconex.ConnectionString = Lanrobex.ModuloAplicacao.Criar_stringde_conexao_Local()
        objconex.Open()

        ' Concatenating with "" turns the Object into text, and a Nothing argument becomes "".
        Dim DataTexto As String = "" & Data_de_Inst5050
        Dim Param1 As String = "Serial = 'Demo', DataInstalacao = ?, DataUltimaActualizacao = ?, DataRegisto = ?"

        Dim ParamFinal = Param1
        Dim sql = "UPDATE tb00Pakages SET " + ParamFinal + ""
        objcmd.CommandText = sql
        objcmd.CommandType = CommandType.Text
        objcmd.Connection = objconex
        ' Three placeholders in Param1 need three positional values, all the same text.
        objcmd.Parameters.AddWithValue("?", DataTexto)
        objcmd.Parameters.AddWithValue("?", DataTexto)
        objcmd.Parameters.AddWithValue("?", DataTexto)
        Dim objreader As OleDb.OleDbDataReader = objcmd.ExecuteReader()
        ' The confirmation box appears only after ExecuteReader returns without throwing.
        MessageBox.Show("REGISTO INICIALIZADO COM SUCESSO!")
        objconex.Close()
    End Sub
    ''' <summary>
    ''' Returns True only when exactly one row changed: an unknown code (0 rows) or a duplicated
    ''' code (2 or more rows) gives False.
    ''' </summary>
    Public Shared Function ACTUALIZAR_ESTADO_DE_USO(CodigoPacote50 As String, Estado50 As Boolean) As Boolean
        Dim objconex As New OleDb.OleDbConnection
        Dim objcmd As New OleDb.OleDbCommand
        objconex.ConnectionString = Lanrobex.ModuloAplicacao.Criar_stringde_conexao_Local()
        objconex.Open()

        ' The Boolean is concatenated as its text, so the SQL reads "EmUso = True" or "EmUso =
        ' False" rather than using a parameter.
        Dim Param1 = "EmUso = " & Estado50 & ""

        Dim Condicao As String
        Condicao = " WHERE CodigoPacote = ?"

        Dim sql = "UPDATE tb00Pakages SET " + Param1 + "" + Condicao + ""

        objcmd.CommandText = sql
        objcmd.CommandType = CommandType.Text
        objcmd.Connection = objconex
        objcmd.Parameters.AddWithValue("?", If(CodigoPacote50, ""))
        Dim objreader As OleDb.OleDbDataReader = objcmd.ExecuteReader()
        ' RecordsAffected on the reader carries the UPDATE's changed-row count, which is read
        ' before the connection closes.
        Dim intdr As Integer = objreader.RecordsAffected
        objconex.Close()

        If intdr = 1 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Returns the EmUso of the first row matching the code; a code with no row makes the Item read
    ''' throw.
    ''' </summary>
    Public Shared Function ESTE_MODULO_ESTA_EM_USO(CodigoPacote50 As String) As Boolean
        Dim objconex As New OleDb.OleDbConnection
        Dim objcmd As New OleDb.OleDbCommand
        objconex.ConnectionString = Lanrobex.ModuloAplicacao.Criar_stringde_conexao_Local()
        objconex.Open()

        Dim Condicao As String = " WHERE CodigoPacote = ?"

        Dim sql = "SELECT EmUso FROM tb00Pakages" + Condicao + ""

        sql = sql
        objcmd.CommandText = sql
        objcmd.CommandType = CommandType.Text
        objcmd.Connection = objconex
        objcmd.Parameters.AddWithValue("?", If(CodigoPacote50, ""))
        Dim objreader As OleDb.OleDbDataReader = objcmd.ExecuteReader()
        objreader.Read()
        Dim RESPOSTA As Boolean = objreader.Item(0)
        objconex.Close()

        Return RESPOSTA

    End Function

    ''' <summary>
    ''' COUNT always returns one row, so Read always has data here; any count above zero, duplicates
    ''' included, means the code exists.
    ''' </summary>
    Public Shared Function ESTE_CODIGO_DO_PACOTE_EXISTE(CodigoPacote50 As String) As Boolean
        Dim objconex As New OleDb.OleDbConnection
        Dim objcmd As New OleDb.OleDbCommand
        objconex.ConnectionString = Lanrobex.ModuloAplicacao.Criar_stringde_conexao_Local()
        objconex.Open()

        Dim Condicao As String = " WHERE CodigoPacote = ?"

        Dim sql = "SELECT COUNT(CodigoPacote) FROM tb00Pakages" + Condicao + ""

        sql = sql
        objcmd.CommandText = sql
        objcmd.CommandType = CommandType.Text
        objcmd.Connection = objconex
        objcmd.Parameters.AddWithValue("?", If(CodigoPacote50, ""))
        Dim objreader As OleDb.OleDbDataReader = objcmd.ExecuteReader()
        objreader.Read()
        Dim CodigosDoPacoteEmInstalacao As Integer = objreader.Item(0)
        objconex.Close()
        Return CodigosDoPacoteEmInstalacao > 0

    End Function

End Class
