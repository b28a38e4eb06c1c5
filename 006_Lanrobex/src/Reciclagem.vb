' Implements a recycle bin over OleDb tables that marks deleted rows with an Excluido flag.
' LISTAR_DADOS lists the flagged rows, RESTAURAR clears the flag on one row and
' EXCLUIR_DEFINITIVAMENTE removes the row. The table and column names come from the caller and are
' joined into the SQL text, while the key value is bound as a positional parameter. RESTAURAR and
' EXCLUIR_DEFINITIVAMENTE refuse tb08Gastos with a warning box. Each method opens and closes its
' own connection.
Imports System.Data.OleDb

Public Class Reciclagem
    Public Property Numero As Integer
    Public Property Codigo As String
    Public Property Nome As String
    Private Property String_de_conexao_local80 As String

    Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns True only when exactly one row is updated. Zero matches give False, and so do
    ''' several matches, even though all of those rows are restored. The table check uses UCase, so
    ''' any casing of tb08Gastos is refused.
    ''' </summary>
    Function RESTAURAR(Tabela50 As String, Nome_Campo_Chave50 As String, Valor_Campo_Chave50 As String) As Boolean
        Dim Tabela_Gastos As String = UCase("tb08Gastos")
        If UCase(Tabela50) <> Tabela_Gastos Then
            Dim Conexao = New OleDbConnection
            Dim Comand = New OleDbCommand
            Dim Selecao As String
            Dim Condicao As String
            Conexao.ConnectionString = Me.String_de_conexao_local80
            Conexao.Open()
            Try

            Condicao = " WHERE " & Nome_Campo_Chave50 & " = ?"
            Selecao = "UPDATE " & Tabela50 & " SET Excluido = False" & Condicao & ""
            Comand.CommandText = Selecao
            ' OleDb placeholders are positional, so the name "?" does not matter. A Nothing key
            ' becomes an empty string and matches rows whose key is empty.
            Comand.Parameters.AddWithValue("?", If(Valor_Campo_Chave50, ""))

            Comand.CommandType = CommandType.Text
            Comand.Connection = Conexao
            ' ExecuteReader is used for the UPDATE, and RecordsAffected gives the count of changed
            ' rows, which the return value depends on.
            Dim Dr = Comand.ExecuteReader()
            Dim N = Dr.RecordsAffected
            If N = 1 Then
                Return True
            Else
                Return False
            End If
            Finally
                ' Open sits outside the Try, so if the connection fails to open, the exception
                ' propagates and Close is never reached. Once the connection is open, this Finally
                ' closes it on both return paths and on exceptions.
                Conexao.Close()
            End Try
        Else
            Dim Msg As String = "O registos de tesouraria não podem ser reciclados!" & vbNewLine & "Faça novo registo ou efectue um Estorno."
            MessageBox.Show(Msg, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

    End Function


    ''' <summary>
    ''' Applies the same exactly-one-row rule and the same tb08Gastos refusal as RESTAURAR, but the
    ''' DELETE removes the row itself, so RESTAURAR can no longer bring it back.
    ''' </summary>
    Function EXCLUIR_DEFINITIVAMENTE(Tabela50 As String, Nome_Campo_Chave50 As String, Valor_Campo_Chave50 As String) As Boolean
        Dim Tabela_Gastos As String = UCase("tb08Gastos")
        If UCase(Tabela50) <> Tabela_Gastos Then
            Dim Conexao = New OleDbConnection
            Dim Comand = New OleDbCommand
            Dim Selecao As String
            Dim Condicao As String
            Conexao.ConnectionString = Me.String_de_conexao_local80
            Conexao.Open()
            Try

            Condicao = " WHERE " & Nome_Campo_Chave50 & " = ?"
            Selecao = "DELETE FROM " & Tabela50 & Condicao & ""
            Comand.CommandText = Selecao
            Comand.Parameters.AddWithValue("?", If(Valor_Campo_Chave50, ""))

            Comand.CommandType = CommandType.Text
            Comand.Connection = Conexao
            Dim Dr = Comand.ExecuteReader()
            Dim N = Dr.RecordsAffected
            If N = 1 Then
                Return True
            Else
                Return False
            End If
            Finally
                Conexao.Close()
            End Try
        Else
            Dim Msg As String = "O registos de tesouraria não podem ser reciclados!" & vbNewLine & "Faça novo registo ou efectue um Estorno."
            MessageBox.Show(Msg, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

    End Function

    ''' <summary>
    ''' Lists only rows with Excluido = True. Column 0 (the key) goes into Codigo and column 1
    ''' (Campo_Adiciona50) goes into Nome, with NULL becoming "". Numero is the 1-based reading
    ''' position, so the third row gets 3. This method has no tb08Gastos check.
    ''' </summary>
    Function LISTAR_DADOS(Tabela50 As String, Nome_Campo_Chave50 As String, Campo_Adiciona50 As String) As List(Of Reciclagem)
        Dim Conexao = New OleDbConnection
        Dim Comand = New OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Try
        Dim Selecao As String
        Dim CAMPOS As String
        Dim Condicao As String

        CAMPOS = "" & Nome_Campo_Chave50 & ", " & Campo_Adiciona50 & ""
        Condicao = " where Excluido = True"
        Selecao = "SELECT " & CAMPOS & " FROM " & Tabela50 & "" & Condicao & ""
        Comand.CommandText = Selecao

        Comand.CommandType = CommandType.Text
        Comand.Connection = Conexao
        Dim Dr = Comand.ExecuteReader()
        Dim List = New List(Of Reciclagem)
        Dim Valor = 0
        While Dr.Read
            Valor += 1
            ' Each item gets the same connection string, so it can call RESTAURAR or
            ' EXCLUIR_DEFINITIVAMENTE itself.
            Dim Raw = New Reciclagem(Me.String_de_conexao_local80)
            Raw.Codigo = If(IsDBNull(Dr(0)), "", CStr(Dr(0)))
            Raw.Nome = If(IsDBNull(Dr(1)), "", CStr(Dr(1)))

            Raw.Numero = Valor
            List.Add(Raw)
        End While
        Return List
        Finally
            Conexao.Close()
        End Try
    End Function

End Class
