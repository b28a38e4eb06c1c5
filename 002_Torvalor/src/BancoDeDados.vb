' Inspects an OLE DB data source by running SELECT * on a named table and scanning the column list
' that GetSchemaTable returns for a given column name. Both methods run the same logic; a query
' failure is caught and returned as False, but a failure to open the connection is not caught.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class BancoDeDados

    ' BANCO TORVALOR : VERIFICA SE UM TABELA TEM UM ATRIBUTO
    Public Shared Function ESTE_ATRIBUTO_EXISTE_NESTA_TABELA(ByVal StCon50 As String, ByVal Atributo50 As String, ByVal NomeTabela50 As String) As Boolean

        Using con As New System.Data.OleDb.OleDbConnection(StCon50)
            con.Open()
            Dim MyCommand As OleDbCommand
            Dim MyReader As OleDbDataReader

            Dim sqlselect As String

            ' The table name goes into the SQL text as given; an unknown name makes ExecuteReader
            ' throw, which ends as False.
            sqlselect = "SELECT * FROM " & NomeTabela50 & ""

            Try
                'SELECCIONAR TODOS OBJECTOS DA TABELA

                MyCommand = New OleDbCommand(sqlselect, con)
                MyReader = MyCommand.ExecuteReader()

                Dim Existe As Boolean = False

                Dim DT As DataTable
                ' GetSchemaTable yields one row per result column, and its ColumnName is compared
                ' with the requested name by plain string equality.
                DT = MyReader.GetSchemaTable

                For Each dr As DataRow In DT.Rows
                    If dr("ColumnName").ToString = Atributo50 Then
                        Existe = True
                        Exit For
                    End If
                Next

                If Existe = True Then
                    Return True
                Else
                    Return False
                End If


            Catch ex As Exception
                Return False
            End Try
        End Using

    End Function

    ' BANCO TORVALOR : SABER SE UMA TABELA EXISTE 
    Public Shared Function ESTA_TABELA_EXISTE(ByVal StCon50 As String, ByVal AtributoQueRealmenteExiste50 As String, ByVal NomeTabela50 As String) As Boolean

        ' The table counts as present only if the query succeeds and the given column is found, so
        ' the caller must name a column the table really has; a missing table and a missing column
        ' both give False.
        Using con As New OleDbConnection(StCon50)
            con.Open()
            Dim MyCommand As OleDbCommand
            Dim MyReader As OleDbDataReader

            Dim sqlselect As String

            sqlselect = "SELECT * FROM " & NomeTabela50 & ""
            MyCommand = New OleDbCommand(sqlselect, con)
            Try
                'SELECCIONAR TODOS OBJECTOS DA TABELA
                MyReader = MyCommand.ExecuteReader()

                Dim Existe As Boolean = False

                Dim DT As DataTable
                DT = MyReader.GetSchemaTable

                For Each dr As DataRow In DT.Rows
                    If dr("ColumnName").ToString = AtributoQueRealmenteExiste50 Then
                        Existe = True
                        Exit For
                    End If
                Next

                If Existe = True Then
                    Return True
                Else
                    Return False
                End If

            Catch ex As Exception
                Return False
            End Try
        End Using

    End Function

End Class
