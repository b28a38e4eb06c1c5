' Shared helpers for one stored date: the row of tbConfVariveisDatas whose Nome equals a fixed
' key. They keep no instance state, and each call opens and closes a connection from the string it
' is given. BUSCAR_DATA_DO_ULTIMO_DOCUMENTO reads that row's Valor, and
' ACTUALIZAR_DATA_DO_ULTIMO_DOCUMENTO overwrites it.
Imports System.Data.SqlClient
Imports Torvalor
Imports System.Math
Imports System.Data.OleDb
Public Class ClasseGeralAGT


    'FUNÇÕES PARA TABELA DE VARIAVEIS TBCONFVARIAVEISDATAS
    Public Shared Function BUSCAR_DATA_DO_ULTIMO_DOCUMENTO(StringDeConexao50 As String) As Date
        Dim StringSQL As String
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = StringDeConexao50
        ObjConexaoSQL.Open()

        Dim CondicaoSQL, CamposDesejadosSQL As String

        CondicaoSQL = " where Nome = 'LastdateDoEmitedNata'"
        StringSQL = "SELECT Valor FROM tbConfVariveisDatas" & CondicaoSQL & ""

        StringSQL = StringSQL

        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        Dim ObjDataReader As OleDbDataReader = ObjCommandoSQL.ExecuteReader()

        Dim Ultima_Data As Date
        Try
            ObjDataReader.Read()

            ' Item returns an Object that VB converts to Date implicitly. A missing key row makes
            ' Item throw, and a NULL Valor fails the conversion.
            Ultima_Data = ObjDataReader.Item(0)

        Finally
            ObjConexaoSQL.Close()
        End Try
        BUSCAR_DATA_DO_ULTIMO_DOCUMENTO = Ultima_Data


    End Function

    Public Shared Function ACTUALIZAR_DATA_DO_ULTIMO_DOCUMENTO(StringDeConexao50 As String, DataHoraUltimoDocumento50 As Date) As Boolean
        Dim StringSQL As String
        Dim ValidadeConsulta As Boolean = False
        Dim ObjConexaoSQL As New OleDbConnection
        Dim ObjCommandoSQL As New OleDbCommand

        ObjConexaoSQL.ConnectionString = StringDeConexao50
        ObjConexaoSQL.Open()

        Dim CondicaoSQL As String

        CondicaoSQL = " where Nome = 'LastdateDoEmitedNata'"
        ' The date is placed in the SQL as text from VB's default Date-to-String conversion, which
        ' follows the current culture, and CDATE in the query parses it back. The stored value is
        ' only right when both sides read the format the same way.
        StringSQL = "UPDATE tbConfVariveisDatas SET Valor = CDATE('" & DataHoraUltimoDocumento50 & "')" & CondicaoSQL & ""

        ObjCommandoSQL.CommandText = StringSQL
        ObjCommandoSQL.CommandType = CommandType.Text
        ObjCommandoSQL.Connection = ObjConexaoSQL
        Dim ObjDataReader As OleDbDataReader = ObjCommandoSQL.ExecuteReader()

        Dim Success As Integer = ObjDataReader.RecordsAffected
        ObjConexaoSQL.Close()

        ' True when at least one row matched the key. If the key row is missing, nothing is
        ' inserted and the result is False.
        If Success >= 1 Then
            ValidadeConsulta = True
        End If


        ACTUALIZAR_DATA_DO_ULTIMO_DOCUMENTO = ValidadeConsulta

    End Function

End Class
