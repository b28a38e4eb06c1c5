' Maintains a catalogue of column definitions in the AtributosADD table of an OLE DB database,
' each row carrying a JaExiste flag. Rows are read into ColunasUpDate objects holding table,
' column, data type details, application version and default value. The listing methods first
' collect codes and then call BUSCAR_UM_ATRIBUTO_POR_CODIGO once per code. Rows whose flag is
' False are what LISTAR_CODIGO and LISTAR_VARIAVEIS_ATRINUTO_INEXISTENTES return, so their results
' depend on earlier calls to DESACTUALIZAR_TODAS_EXISTENCIAS, which clears every flag, and
' ACTUALIZAR_EXISTENCIA1, which sets one to a given value.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class ColunasUpDate

    ''' <summary>
    ''' Filled from the CodigoAributo column; NomeColuna comes from NomeAtributo and
    ''' LetraTipoDeDados from LetraTipoDados.
    ''' </summary>
    Property CodigoColuna As String
    Property NomeTabela As String
    Property NomeColuna As String
    Property TipoDeDados As String
    Property LetraTipoDeDados As String
    Property TipoDeDadosDetalhe As String
    Property VersaoDoAplicativo As Integer
    Property ValorPadrao As String


    ''' <summary>
    ''' Returns the codes of rows with JaExiste = False; the list is empty when every flag is set.
    ''' </summary>
    Shared Function LISTAR_CODIGO(ByVal StConecaoLocalDaRAIZ50 As String) As List(Of String)

        Dim query As String

        Dim DataReader As OleDbDataReader
        Dim CON As New OleDbConnection
        Dim db As New OleDbCommand

        CON.ConnectionString = StConecaoLocalDaRAIZ50
        CON.Open()

        Dim Condicao As String

        Condicao = " WHERE JaExiste = False"

        query = " SELECT CodigoAributo FROM AtributosADD" & Condicao & ""

        Dim Comand As String

        Comand = query

        db.CommandText = Comand
        db.CommandType = CommandType.Text
        db.Connection = CON

        DataReader = db.ExecuteReader()

        Dim List As New List(Of String)

        Dim contador As Integer = 0

        Do While DataReader.Read

            Dim cod As String
            cod = DataReader.Item(0)

            List.Add(cod)

        Loop

        CON.Close()

        Return List

    End Function

    ''' <summary>
    ''' Sets JaExiste for one code and returns True only when exactly one row changed, so an unknown
    ''' code or a duplicated code both give False.
    ''' </summary>
    Shared Function ACTUALIZAR_EXISTENCIA1(ByVal StConecaoLocalDaRAIZ50 As String, ByVal CodigoAtributo50 As String, ByVal JaExiste50 As Boolean) As Boolean

        Dim query As String

        Dim CON As New OleDbConnection
        Dim db As New OleDbCommand

        CON.ConnectionString = StConecaoLocalDaRAIZ50
        CON.Open()

        Dim Codigo As String
        ' The Boolean joins the text as True or False, e.g. "JaExiste = True", the same literal
        ' form the other queries use.
        Codigo = "JaExiste = " & JaExiste50 & ""

        Dim Condicao As String
        Condicao = " WHERE CodigoAributo = ?"

        query = "UPDATE AtributosADD SET " & Codigo & "" & Condicao & ""

        Dim Comand As String

        Comand = query

        db.CommandText = Comand
        db.CommandType = CommandType.Text
        db.Connection = CON
        ' OLE DB parameters bind by position, so this value fills the single ? and its name plays
        ' no part; a Nothing code is sent as an empty string.
        db.Parameters.AddWithValue("@CodigoAributo", If(CodigoAtributo50, String.Empty))

        Dim DataReader As OleDbDataReader
        DataReader = db.ExecuteReader()

        ' RecordsAffected on the reader gives the number of rows the UPDATE changed.
        Dim XQ As Integer = DataReader.RecordsAffected

        CON.Close()

        If XQ = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Clears the flag on every row and returns True when at least one row changed, so an empty
    ''' table returns False.
    ''' </summary>
    Shared Function DESACTUALIZAR_TODAS_EXISTENCIAS(ByVal StConecaoLocalDaRAIZ50 As String) As Boolean

        Dim query As String

        Dim CON As New OleDbConnection
        Dim db As New OleDbCommand

        CON.ConnectionString = StConecaoLocalDaRAIZ50
        CON.Open()

        Dim JaExiste As String
        JaExiste = "JaExiste = False"

        query = "UPDATE AtributosADD SET " & JaExiste & ""

        Dim Comand As String

        Comand = query

        db.CommandText = Comand
        db.CommandType = CommandType.Text
        db.Connection = CON

        Dim DataReader As OleDbDataReader
        DataReader = db.ExecuteReader()


        Dim XQ As Integer = DataReader.RecordsAffected

        CON.Close()

        If XQ >= 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Reads only the first row for the code; if none matches, Read returns False and the first
    ''' Item access throws, while Finally still closes the connection.
    ''' </summary>
    Shared Function BUSCAR_UM_ATRIBUTO_POR_CODIGO(ByVal StConecaoLocalDaRAIZ50 As String, ByVal CodigoAtributo50 As String) As ColunasUpDate


        Dim query As String

        Dim DataReader As OleDbDataReader
        Dim CON As New OleDbConnection
        Dim db As New OleDbCommand

        CON.ConnectionString = StConecaoLocalDaRAIZ50
        CON.Open()
        Try

        Dim Parte1 As String

        ' Parte1 ends in a comma so the joined list reads "TipoDeDados,LetraTipoDados"; the order
        ' of these eight columns fixes the Item indexes 0 to 7 below.
        Parte1 = "CodigoAributo, NomeTabela, NomeAtributo, TipoDeDados,"
        Dim Parte2 As String
        Parte2 = "LetraTipoDados, TipoDeDadosDetalhe, VersaoDoAplicativo, ValorPadrao"

        Dim Inicio As String = Parte1 & Parte2
        Dim TODASCOLUNAS As String = Inicio

        Dim Condicao As String

        Condicao = " WHERE CodigoAributo = ?"

        query = "SELECT " & TODASCOLUNAS & " FROM AtributosADD" & Condicao & ""

        Dim Comand As String

        Comand = query

        db.CommandText = Comand
        db.CommandType = CommandType.Text
        db.Connection = CON
        db.Parameters.AddWithValue("@CodigoAributo", If(CodigoAtributo50, String.Empty))

        DataReader = db.ExecuteReader()


        Dim CJR As New List(Of ColunasUpDate)

        DataReader.Read()

        Dim ATRIBUTOS As New ColunasUpDate

        ' A NULL column becomes Nothing, leaving the string properties Nothing; for the Integer
        ' VersaoDoAplicativo the same Nothing turns into 0.
        ATRIBUTOS.CodigoColuna = If(IsDBNull(DataReader.Item(0)), Nothing, DataReader.Item(0))
        ATRIBUTOS.NomeTabela = If(IsDBNull(DataReader.Item(1)), Nothing, DataReader.Item(1))
        ATRIBUTOS.NomeColuna = If(IsDBNull(DataReader.Item(2)), Nothing, DataReader.Item(2))
        ATRIBUTOS.TipoDeDados = If(IsDBNull(DataReader.Item(3)), Nothing, DataReader.Item(3))
        ATRIBUTOS.LetraTipoDeDados = If(IsDBNull(DataReader.Item(4)), Nothing, DataReader.Item(4))
        ATRIBUTOS.TipoDeDadosDetalhe = If(IsDBNull(DataReader.Item(5)), Nothing, DataReader.Item(5))
        ATRIBUTOS.VersaoDoAplicativo = If(IsDBNull(DataReader.Item(6)), Nothing, DataReader.Item(6))
        ATRIBUTOS.ValorPadrao = If(IsDBNull(DataReader.Item(7)), Nothing, DataReader.Item(7))

        Dim SUCESSO As Boolean = True

        Return ATRIBUTOS
        Finally
            CON.Close()
        End Try


    End Function

    ''' <summary>
    ''' Lists every record by reading all codes and fetching each through
    ''' BUSCAR_UM_ATRIBUTO_POR_CODIGO, which opens its own connection while this reader stays open;
    ''' ten codes mean ten extra connections and queries.
    ''' </summary>
    Shared Function LISTAR_VARIAVEIS_TODAS_VARIAVEIS(ByVal StConecaoLocalDaRAIZ50 As String) As List(Of ColunasUpDate)

        Dim query As String

        Dim DataReader As OleDbDataReader
        Dim CON As New OleDbConnection
        Dim db As New OleDbCommand

        CON.ConnectionString = StConecaoLocalDaRAIZ50
        CON.Open()

        Dim Condicao As String

        Condicao = ""

        query = "SELECT CodigoAributo FROM AtributosADD" & Condicao & ""

        Dim Comand As String

        Comand = query

        db.CommandText = Comand
        db.CommandType = CommandType.Text
        db.Connection = CON

        DataReader = db.ExecuteReader()


        Dim CJR As New List(Of ColunasUpDate)

        Dim contador As Integer = 0

        Do While DataReader.Read

            contador = contador + 1
            Dim Codig As String
            Codig = DataReader.Item(0)

            Dim ATRIBUTOS As New ColunasUpDate
            ATRIBUTOS = BUSCAR_UM_ATRIBUTO_POR_CODIGO(StConecaoLocalDaRAIZ50, Codig)

            CJR.Add(ATRIBUTOS)

        Loop

        CON.Close()

        Return CJR

    End Function

    ''' <summary>
    ''' Same as the full listing but restricted to JaExiste = False, so it yields the records whose
    ''' codes LISTAR_CODIGO returns.
    ''' </summary>
    Shared Function LISTAR_VARIAVEIS_ATRINUTO_INEXISTENTES(ByVal StConecaoLocalDaRAIZ50 As String) As List(Of ColunasUpDate)

        Dim query As String

        Dim DataReader As OleDbDataReader
        Dim CON As New OleDbConnection
        Dim db As New OleDbCommand

        CON.ConnectionString = StConecaoLocalDaRAIZ50
        CON.Open()

        Dim Condicao As String

        Condicao = " WHERE JaExiste = False"

        query = "SELECT CodigoAributo FROM AtributosADD" & Condicao & ""

        Dim Comand As String

        Comand = query

        db.CommandText = Comand
        db.CommandType = CommandType.Text
        db.Connection = CON

        DataReader = db.ExecuteReader()


        Dim CJR As New List(Of ColunasUpDate)

        Dim contador As Integer = 0

        Do While DataReader.Read

            contador = contador + 1
            Dim Codig As String
            Codig = DataReader.Item(0)

            Dim ATRIBUTOS As New ColunasUpDate
            ATRIBUTOS = BUSCAR_UM_ATRIBUTO_POR_CODIGO(StConecaoLocalDaRAIZ50, Codig)

            CJR.Add(ATRIBUTOS)

        Loop

        CON.Close()

        Return CJR

    End Function

End Class
