' Reads and writes department rows of tb02Departamentos through OleDb, and each shared function
' opens its own connection from the connection string St50 and binds its values as positional ?
' parameters. ADICIONAR inserts a row when given the id "NOVO" and otherwise updates by
' CodigoDepartamento, while the two EXCLUIR functions either flag a row through Excluido or delete
' it. The listing function reads only the matching codes and then loads each row through
' BUSCAR_UM_DEPARTAMENTO, so it runs one extra query per department. Header text for a department
' is built from its three header columns by CALCULÇAR_CABECALHO.
Imports System.Data.OleDb
Imports Torvalor
''' <summary>
''' Each instance mirrors one tb02Departamentos row, and every database function here is Shared and
''' takes the connection string as its first argument.
''' </summary>
Public Class Departamentos7
    ''' <summary>
    ''' Not filled by BUSCAR_UM_DEPARTAMENTO, which does not select Numeracao; the column is written
    ''' only by the insert branch of ADICIONAR.
    ''' </summary>
    Property Numeracao As Integer
    Property CodigoDepartamento As String
    Property Designacao As String
    ''' <summary>
    ''' The column is written as False on insert and True by EXCLUIR_PARA_RECICLAGEM, and it is held
    ''' here as text.
    ''' </summary>
    Property Excluido As String
    Property ArtigoParaCabecalho As String
    Property NomeDepartamentoParaCabecalho As String
    Property LocalDoClienteParaCabecalho As String
#Region "Buscar Um"
    ''' <summary>
    ''' Loads the row whose CodigoDepartamento equals IdCategoria50 exactly and expects one to
    ''' exist: with no match Read returns False and the Item reads below throw.
    ''' </summary>
    Public Shared Function BUSCAR_UM_DEPARTAMENTO(ByVal St50 As String, IdCategoria50 As String) As Departamentos7
        '' define variaveies
        Using cn As New OleDbConnection
        Dim cm As New OleDbCommand
        cn.ConnectionString = St50
        cn.Open()
        Dim dr As OleDbDataReader

        Dim Campos50 As String
        Campos50 = "CodigoDepartamento, Designacao, ArtigoParaCabecalho, NomeDepartamentoParaCabecalho, LocalDoClienteParaCabecalho, Excluido"

        ''envia consulta
        Dim StrSql50 As String
        StrSql50 = "SELECT " & Campos50 & " FROM tb02Departamentos" &
                            " WHERE CodigoDepartamento = ?"
        cm.CommandText = StrSql50
        ' OleDb binds parameters by position, not by the "?" name, so this single value fills the
        ' single placeholder in the WHERE clause.
        cm.Parameters.AddWithValue("?", IdCategoria50)
        cm.CommandType = CommandType.Text
        cm.Connection = cn

        ''Executar consulta
        dr = cm.ExecuteReader()

        ''ler resultado
        dr.Read()

        Dim model As New Departamentos7

        ' The Item indexes follow the column order in Campos50, so reordering or adding a column
        ' there means renumbering these reads.
        model.CodigoDepartamento = dr.Item(0) 'codigo
        model.Designacao = dr.Item(1)    'como está na tabela
        model.ArtigoParaCabecalho = dr.Item(2)    'como está na tabela
        model.NomeDepartamentoParaCabecalho = dr.Item(3)    'como está na tabela
        model.LocalDoClienteParaCabecalho = dr.Item(4)    'como está na tabela
        model.Excluido = dr.Item(5) 'como está na tabela

        cn.Close()
        Return (model)
        End Using
    End Function
#End Region
#Region "Buscar Todos"
    ''' <summary>
    ''' Returns the departments whose Designacao contains Nome50, or all of them. Each list item is
    ''' a full row loaded separately by code.
    ''' </summary>
    Public Shared Function LISTAR_LISTAR_TODOS_REGISTOS(ByVal St50 As String, ByVal Nome50 As String) As List(Of Departamentos7)
        '' define variaveies
        Using cn As New OleDbConnection
        Dim cm As New OleDbCommand
        cn.ConnectionString = St50
        cn.Open()

        Dim dr As OleDbDataReader

        Dim Campos50 As String
        Campos50 = "CodigoDepartamento"

        Dim StrSql50 As String ''

        ' Trim and UCase make blank input and "vazio " (any case, with spaces) both select every
        ' row.
        If Trim(Nome50) = "" Or UCase(Trim(Nome50)) = "VAZIO" Then
            StrSql50 = "SELECT " & Campos50 & " FROM tb02Departamentos"
        Else
            StrSql50 = "SELECT " & Campos50 & " FROM tb02Departamentos" &
                            " WHERE Designacao LIKE ?"
            ' The filter is wrapped in % wildcards, so "Vend" matches both "Vendas" and "Revenda".
            ' Excluido is not tested, so flagged rows are listed too.
            cm.Parameters.AddWithValue("?", "%" & Nome50 & "%")
        End If
        ''envia consulta

        cm.CommandText = StrSql50
        cm.CommandType = CommandType.Text
        cm.Connection = cn

        ''Executar consulta
        dr = cm.ExecuteReader()

        ''Defenir lista de destino
        Dim lista As New List(Of Departamentos7)
        Dim New_objecto As Departamentos7

        ''ler resultado
        Dim Codigo50 As String
        While dr.Read()

            Codigo50 = dr.Item(0)

            New_objecto = New Departamentos7
            ' Opens a second connection per row while this reader is still open on cn, so N codes
            ' cost N+1 queries. The object created on the line above is replaced by this result.
            New_objecto = BUSCAR_UM_DEPARTAMENTO(St50, Codigo50)

            lista.Add(New_objecto)

        End While

        cn.Close()
        Return lista
        End Using

    End Function
#End Region
#Region "Salvar"
    ''' <summary>
    ''' Inserts when IdDepto50 is "NOVO" and returns the new code. Otherwise it updates the row with
    ''' that code and returns IdDepto50 if exactly one row changed, or "VAZIO" if not.
    ''' </summary>
    Public Shared Function ADICIONAR(ByVal St50 As String, IdDepto50 As String, Designacao50 As String, Artigo50 As String, NomeDepTitulos50 As String, LocalTitulo50 As String) As String
        '' define variaveies
        Using cn As New OleDbConnection
        Dim cm As New OleDbCommand
        cn.ConnectionString = St50

        Dim dr As OleDbDataReader
        ' UCase lets "novo" or "Novo" also take the insert branch.
        If UCase(IdDepto50) = "NOVO" Then
            Dim Excluido51 As Boolean = False
            ' The next Numeracao comes from Buscas before this connection opens, and the
            ' department code is derived from it by Converter with a length of 3.
            Dim Numero As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(St50, "tb02Departamentos", "Numeracao")

            Dim Codigo As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero, 3)

            ''Inserir
            cn.Open()

            Dim Campos50 As String
            Campos50 = "Numeracao, CodigoDepartamento, Designacao, ArtigoParaCabecalho," &
                "NomeDepartamentoParaCabecalho, LocalDoClienteParaCabecalho, Excluido"
            Dim Valores50 As String
            Valores50 = "?, ?, ?, ?, ?, ?, ?"

            Dim StrSql50 As String
            StrSql50 = "INSERT INTO tb02Departamentos (" & Campos50 & ") VALUES (" & Valores50 & ")" ''

            cm.CommandText = StrSql50
            ' The seven values are added in the same order as the columns in Campos50, because
            ' positional binding ignores the "?" names.
            cm.Parameters.AddWithValue("?", Numero)
            cm.Parameters.AddWithValue("?", Codigo)
            cm.Parameters.AddWithValue("?", Designacao50)
            cm.Parameters.AddWithValue("?", Artigo50)
            cm.Parameters.AddWithValue("?", NomeDepTitulos50)
            cm.Parameters.AddWithValue("?", LocalTitulo50)
            ' A new department always starts with Excluido set to False.
            cm.Parameters.AddWithValue("?", Excluido51)
            cm.CommandType = CommandType.Text
            cm.Connection = cn

            ''Executar consulta
            dr = cm.ExecuteReader()

            cn.Close()


            Return Codigo
        Else

            ''Actualizar
            cn.Open()
            Dim Valores50 As String
            ' The update rewrites only these four columns. Numeracao, the code and Excluido keep
            ' their stored values.
            Valores50 = "Designacao = ?," &
                "ArtigoParaCabecalho = ?, " &
                "NomeDepartamentoParaCabecalho = ?, " &
                "LocalDoClienteParaCabecalho = ?"

            Dim Clausula50 As String
            Clausula50 = ""

            Dim StrSql50 As String
            StrSql50 = "UPDATE tb02Departamentos SET " & Valores50 & Clausula50 & " WHERE CodigoDepartamento = ?"

            cm.CommandText = StrSql50
            cm.Parameters.AddWithValue("?", Designacao50)
            cm.Parameters.AddWithValue("?", Artigo50)
            cm.Parameters.AddWithValue("?", NomeDepTitulos50)
            cm.Parameters.AddWithValue("?", LocalTitulo50)
            cm.Parameters.AddWithValue("?", IdDepto50)
            cm.CommandType = CommandType.Text
            cm.Connection = cn

            ''Executar consulta
            dr = cm.ExecuteReader()

            ' ExecuteReader runs the UPDATE, and RecordsAffected reports how many rows matched the
            ' code.
            Dim Linhas_editadas50 As Integer = dr.RecordsAffected

            cn.Close()

            ' Zero rows (an unknown code) gives "VAZIO", the same word the listing function treats
            ' as "no filter".
            If Linhas_editadas50 = 1 Then
                Return IdDepto50
            Else
                Return "VAZIO"
            End If
        End If
        End Using
    End Function

#End Region
#Region "Eliminar para reciclagem"
    ''' <summary>
    ''' Flags the department as excluded but keeps its row. It returns True only when exactly one
    ''' row with that code was changed, so an unknown code gives False.
    ''' </summary>
    Public Shared Function EXCLUIR_PARA_RECICLAGEM(ByVal St50 As String, IdDepto50 As String) As Boolean
        '' define variaveies
        Using cn As New OleDbConnection
        Dim cm As New OleDbCommand
        cn.ConnectionString = St50

        'Eliminar
        cn.Open()
        Dim dr As OleDbDataReader

        Dim StrSql50 As String
        ''Actualizar
        StrSql50 = "UPDATE tb02Departamentos SET Excluido = True WHERE CodigoDepartamento = ?"

        cm.CommandText = StrSql50
        cm.Parameters.AddWithValue("?", IdDepto50)
        cm.CommandType = CommandType.Text
        cm.Connection = cn

        ''Executar consulta
        dr = cm.ExecuteReader()

        Dim Linhas_editadas50 As Integer = dr.RecordsAffected

        cn.Close()
        If Linhas_editadas50 = 1 Then
            Return True
        Else
            Return False
        End If
        End Using
    End Function
#End Region

#Region "Eliminar definitivamente"
    ''' <summary>
    ''' Removes the department row permanently, unlike EXCLUIR_PARA_RECICLAGEM, which only sets
    ''' Excluido.
    ''' </summary>
    Public Shared Function EXCLUIR_DEFINITIVAMENTE(ByVal St50 As String, IdDepto50 As String) As Boolean
        '' define variaveies
        Using cn As New OleDbConnection
        Dim cm As New OleDbCommand
        cn.ConnectionString = St50

        'Eliminar
        cn.Open()
        Dim StrSql50 As String
        StrSql50 = "DELETE FROM tb02Departamentos WHERE CodigoDepartamento = ?"

        cm.CommandText = StrSql50
        cm.Parameters.AddWithValue("?", IdDepto50)
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        Dim dr As OleDbDataReader

        ''Executar consulta
        dr = cm.ExecuteReader()

        cn.Close()

        Dim Linhas_editadas50 As Integer
        Linhas_editadas50 = dr.RecordsAffected
        ' True only for exactly one deleted row. A code that matches nothing yields False.
        If Linhas_editadas50 = 1 Then
            Return True
        Else
            Return False
        End If
        End Using
    End Function
#End Region

#Region "Buscas"
    ''' <summary>
    ''' Reads the three header columns for one department code and hands them to
    ''' CALCULÇAR_CABECALHO, expecting the code to exist.
    ''' </summary>
    Public Shared Function BUSCAR_TITULO_PARA_CABECALHO(ByVal St50 As String, IdDepto50 As String) As Integer
        '' define variaveies
        Using cn As New OleDbConnection
        Dim cm As New OleDbCommand
        cn.ConnectionString = St50
        cn.Open()
        Dim dr As OleDbDataReader

        Dim StrSql50 As String
        StrSql50 = "SELECT ArtigoParaCabecalho, NomeDepartamentoParaCabecalho, LocalDoClienteParaCabecalho FROM tb02Departamentos WHERE CodigoDepartamento = ?"

        cm.CommandText = StrSql50
        cm.Parameters.AddWithValue("?", IdDepto50)
        cm.CommandType = CommandType.Text
        cm.Connection = cn

        'Executar consulta
        dr = cm.ExecuteReader()

        'ler resultado
        dr.Read()

        Dim Artigo As String = dr.Item(0)  'como está na tabela 
        Dim Titulo As String = dr.Item(1)  'como está na tabela 
        ' Upper-casing here makes the case-sensitive checks in CALCULÇAR_CABECALHO also catch a
        ' stored "vazio".
        Dim Local As String = UCase(dr.Item(2))

        cn.Close()

        Dim Cabecalho51 As String
        Cabecalho51 = CALCULÇAR_CABECALHO(Artigo, Titulo, Local)

        Return Cabecalho51
        End Using
    End Function
    ''' <summary>
    ''' Joins article and name on separate lines and appends the local between "==" markers after a
    ''' blank line. For example, "A", "Vendas" and "LISBOA" give "A", CRLF, "Vendas", CRLF, CRLF,
    ''' "==LISBOA==".
    ''' </summary>
    Public Shared Function CALCULÇAR_CABECALHO(ByVal Artigo50 As String, ByVal Nome50 As String, ByVal Local50 As String) As String

        Dim Cabecalho51 As String = Artigo50 & vbCrLf & Nome50

        Dim Local52 As String = ""
        ' The comparisons are exact, so only "VAZIO", "", a single space and "." suppress the
        ' local line. A value of two spaces would still be framed.
        If Local50 <> "VAZIO" And Local50 <> "" And Local50 <> " " And Local50 <> "." Then
            Local52 = vbCrLf & vbCrLf & "==" & Local50 & "=="
        End If

        Dim Cabecalho52 As String = Cabecalho51 & Local52
        Return Cabecalho52
    End Function

    ''' <summary>
    ''' Returns the Designacao for an exact code match, and expects such a row to exist.
    ''' </summary>
    Public Shared Function BUSCAR_NOME_POR_CODIGO(ByVal St50 As String, IdDepto50 As String) As String
        '' define variaveies
        Using cn As New OleDbConnection
        Dim cm As New OleDbCommand
        cn.ConnectionString = St50
        cn.Open()
        Dim dr As OleDbDataReader

        Dim StrSql50 As String
        StrSql50 = "SELECT Designacao FROM tb02Departamentos WHERE CodigoDepartamento = ?"

        cm.CommandText = StrSql50
        cm.Parameters.AddWithValue("?", IdDepto50)
        cm.CommandType = CommandType.Text
        cm.Connection = cn

        ''Executar consulta
        dr = cm.ExecuteReader()

        'ler resultado
        dr.Read()

        Dim Nome50 As String = dr.Item(0)

        cn.Close()

        Return Nome50
        End Using
    End Function
    ''' <summary>
    ''' Looks up by exact Designacao. If several rows share that name, the code returned is
    ''' whichever row the reader yields first, since there is no ORDER BY.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_POR_NOME(ByVal St50 As String, Designacao50 As String) As String
        '' define variaveies
        Using cn As New OleDbConnection
        Dim cm As New OleDbCommand
        cn.ConnectionString = St50
        cn.Open()
        Dim dr As OleDbDataReader

        Dim StrSql50 As String
        StrSql50 = "SELECT CodigoDepartamento FROM tb02Departamentos WHERE Designacao = ?"

        cm.CommandText = StrSql50
        cm.Parameters.AddWithValue("?", Designacao50)
        cm.CommandType = CommandType.Text
        cm.Connection = cn

        ''Executar consulta
        dr = cm.ExecuteReader()

        'ler resultado
        dr.Read()

        Dim Nome50 As String = dr.Item(0)

        cn.Close()

        Return Nome50
        End Using
    End Function


#End Region

End Class
