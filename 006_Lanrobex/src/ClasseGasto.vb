' Stores and queries expense classes in the tb00ClasseGastos table through OleDb, and also serves
' as the record type those queries return. The connection string given to the constructor is the
' only shared state. Each method opens its own connection with it, runs one command with
' positional "?" parameters and closes it, so the methods can be called in any order. Adding
' numbers a new row through BUSCAR_NOVA_NUMERACAO. Updating passes the new name and nature on to
' the class's categories and budget rubrics. The counting methods report how many categories and
' pre-expenses refer to a class.
Imports System.Windows.Forms
Imports Torvalor.Buscas

''' <summary>
''' Objects built by the lookup methods below receive the same connection string as the instance
''' that built them, so a returned object can run these queries too.
''' </summary>
Public Class ClasseGasto
    Public Property Codigo As String
    Public Property Designacao As String
    Public Property Comentario As String
    Public Property Natureza As String
    ''' <summary>
    ''' Eh_Padrao is filled from the EhPadrao column, CodigoClasse from Classe and CodigoConta from
    ''' Conta, each converted to String from whatever type the reader returns.
    ''' </summary>
    Public Property Eh_Padrao As String
    Public Property CodigoClasse As String
    Public Property CodigoConta As String
    Public Property NomeConta As String
    Public Property CodigoSubContaPai As String
    Public Property Apelido As String

    ''' <summary>
    ''' Connection string captured by the constructor and reused by every method; nothing in this
    ''' class changes it after construction.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Inserts one class row and returns its generated code; the Classe column is written as 1 and
    ''' Conta takes CodigoConta50.
    ''' </summary>
    Function ADICIONAR(ByVal NomeClasse80 As String, ByVal Apelido50 As String, ByVal CodigoConta50 As Integer, ByVal Comentario50 As String, ByVal Natureza50 As String) As String
        Dim CriteriosNumeracoes As String = "Numeracao"
        ' BUSCAR_NOVA_NUMERACAO supplies the next number for the Numeracao criterion, and the code
        ' is "CG" followed by it, so 12 gives "CG12".
        Dim Numeracao As Integer = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb00ClasseGastos", CriteriosNumeracoes)
        Dim ClasseGasto_Codigo As String = "CG" & Numeracao
        'declaração de Objectos necessários para a execução de comandos sql na bd
        Dim DBcon As New OleDb.OleDbConnection
        Dim DBcmd As New OleDb.OleDbCommand
        DBcon.ConnectionString = String_de_conexao_local80
        DBcon.Open()
        ' This local is the constant 1 written into the Classe column, both here and in
        ' ACTUALIZAR12.
        Dim Eh_Padrao = 1

        Dim Campos As String = "Numeracao, CodigoClasseGasto, Designacao, Comentario, Natureza, Classe, Conta, Apelido"
        ' Number, code, class and account are concatenated into the SQL text, while the four text
        ' fields go through placeholders. OleDb binds "?" by position, so the AddWithValue calls
        ' must follow the column order Designacao, Comentario, Natureza, Apelido, not the order of
        ' the method's arguments.
        Dim Valores1 As String = "" & Numeracao & ", '" & ClasseGasto_Codigo & "', ?,"
        Dim Valores2 As String = " ?, ?, " & Eh_Padrao & ", " & CodigoConta50 & ", ?"
        Dim Valores3 As String = Valores1 & Valores2

        Dim SqlAdicionar As String = "INSERT INTO tb00ClasseGastos (" & Campos & ") VALUES (" & Valores3 & ")"
        DBcmd.CommandText = SqlAdicionar
        ' A Nothing argument is stored as an empty string.
        DBcmd.Parameters.AddWithValue("?", If(NomeClasse80, ""))
        DBcmd.Parameters.AddWithValue("?", If(Comentario50, ""))
        DBcmd.Parameters.AddWithValue("?", If(Natureza50, ""))
        DBcmd.Parameters.AddWithValue("?", If(Apelido50, ""))
        DBcmd.CommandType = CommandType.Text
        DBcmd.Connection = DBcon
        ' ExecuteReader runs the INSERT. The code is returned without looking at how many rows
        ' were written, so a failed insert only shows up as an exception from this call.
        Dim DBresultados As OleDb.OleDbDataReader = DBcmd.ExecuteReader
        DBcon.Close()
        Return ClasseGasto_Codigo
    End Function
    ''' <summary>
    ''' Rewrites one class by code and, when exactly one row changed, carries the new values down to
    ''' its categories and rubrics.
    ''' </summary>
    Function ACTUALIZAR12(ByVal CodigoClasse50 As String, ByVal CodigoConta50 As Integer, ByVal Designacao50 As String, ByVal Apelido50 As String, ByVal Comentario50 As String, ByVal Natureza50 As String) As Boolean
        'declaração de Objectos necessários para a execução de comandos sql na bd
        Dim DBcon As New OleDb.OleDbConnection
        Dim DBcmd As New OleDb.OleDbCommand
        DBcon.ConnectionString = String_de_conexao_local80
        DBcon.Open()
        Dim Eh_Padrao = 1

        ' Same columns as ADICIONAR except Numeracao and the code. The four text placeholders come
        ' first and the WHERE code is the fifth, matching the order of the parameters added below.
        Dim Valores1 As String = "Designacao = ?, "
        Dim Valores2 As String = "Comentario = ?, Natureza = ?, "
        Dim Valores3 As String = "Classe = " & Eh_Padrao & ", Conta = " & CodigoConta50 & ","
        Dim Valores4 As String = "Apelido = ?"
        Dim Valores As String = Valores1 & Valores2 & Valores3 & Valores4
        Dim SqlAdicionar As String = "UPDATE tb00ClasseGastos SET " & Valores & " WHERE CodigoClasseGasto = ?"
        DBcmd.CommandText = SqlAdicionar
        DBcmd.Parameters.AddWithValue("?", If(Designacao50, ""))
        DBcmd.Parameters.AddWithValue("?", If(Comentario50, ""))
        DBcmd.Parameters.AddWithValue("?", If(Natureza50, ""))
        DBcmd.Parameters.AddWithValue("?", If(Apelido50, ""))
        DBcmd.Parameters.AddWithValue("?", If(CodigoClasse50, ""))
        DBcmd.CommandType = CommandType.Text
        DBcmd.Connection = DBcon
        Dim DBresultados As OleDb.OleDbDataReader = DBcmd.ExecuteReader
        ' RecordsAffected shows whether the code matched. Only exactly one updated row triggers
        ' the cascade, and zero rows returns False without touching categories or rubrics.
        Dim Linhas_afectadas As Integer = DBresultados.RecordsAffected
        DBcon.Close()
        If Linhas_afectadas = 1 Then
            Dim Rubrica As New RubricaDoOrcamento99(String_de_conexao_local80)
            Dim Classe As New CategoriaGasto(String_de_conexao_local80)

            Dim CodigosCategoriaDaClasse As New List(Of String)
            ' Each category code of this class has its rubrics renamed with the new nature, name
            ' and alias, and after the loop the categories themselves take the new nature.
            CodigosCategoriaDaClasse = Classe.LISTAR_CODIGOS_DE_CATEGORIAS_DESTA_CLASSE(CodigoClasse50)
            For Each subconta In CodigosCategoriaDaClasse
                Dim REsultados2 As Integer = Rubrica.ACTUALIZAR_NOME_DA_CLASSE_DE_TODAS_RUBRICAS(subconta, Natureza50, Designacao50, Apelido50)
            Next

            Dim resultados1 As Integer = Classe.ACTUALIZAR_NATUREZA_DE_UMA_CLASSE(CodigoClasse50, Natureza50)

            ' A zero count from the nature update means the class has no categories. The user is
            ' told so in a dialog, but True is still returned because the class row itself was
            ' updated.
            If resultados1 > 0 Then

            Else
                MessageBox.Show("Nenhuma conta associada à esta classe!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Return True
        Else
            Return False
        End If
    End Function
    Public Function EXCLUIR_DEFINITIVAMENTE(ByVal Codigo_Categoria50 As String) As Boolean
        'declaração de Objectos necessários para a execução de comandos sql na bd
        Dim DBcon As New OleDb.OleDbConnection
        Dim DBcmd As New OleDb.OleDbCommand
        DBcon.ConnectionString = String_de_conexao_local80
        DBcon.Open()
        Dim criterios20 As String = " WHERE CodigoClasseGasto = ?"
        Dim sql As String = "DELETE FROM tb00ClasseGastos" & criterios20 & ""
        DBcmd.CommandText = sql
        DBcmd.Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))
        DBcmd.CommandType = CommandType.Text
        DBcmd.Connection = DBcon
        ' The row is removed outright. Nothing here consults QUANTAS_LIGACOES_TEM_COM_GASTOS or
        ' QUANTAS_LIGACOES_TEM_COM_PRE_GASTOS, so any check that the class is still in use must
        ' happen before this call.
        Dim DBresultados As OleDb.OleDbDataReader = DBcmd.ExecuteReader
        Dim Linhas_afectadas As Integer = DBresultados.RecordsAffected
        DBcon.Close()
        ' True only when exactly one row was deleted; an unknown code deletes 0 rows and gives
        ' False.
        If Linhas_afectadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Fetches one class by code, with no Excluido filter. The result of Read() is not checked, so
    ''' an unknown code makes the first GetString throw rather than return Nothing.
    ''' </summary>
    Function BUSCAR_UMA_CATEGORIA(ByVal Codigo_Cat_Usuario50 As String) As ClasseGasto
        'declaração de Objectos necessários para a execução de comandos sql na bd
        Dim DBcon As New OleDb.OleDbConnection
        Dim DBcmd As New OleDb.OleDbCommand
        DBcon.ConnectionString = String_de_conexao_local80
        DBcon.Open()
        Dim Campos As String = "CodigoClasseGasto, Designacao, Comentario, Natureza, EhPadrao, Classe, Conta, Apelido"
        DBcmd.CommandText = "SELECT " & Campos & " FROM tb00ClasseGastos WHERE CodigoClasseGasto = ?"
        DBcmd.Parameters.AddWithValue("?", If(Codigo_Cat_Usuario50, ""))
        DBcmd.CommandType = CommandType.Text
        DBcmd.Connection = DBcon
        Dim DBresultados As OleDb.OleDbDataReader = DBcmd.ExecuteReader
        DBresultados.Read()
        Dim classeG As New ClasseGasto(String_de_conexao_local80)
        ' GetString reads the first four columns; columns 4 to 7 go through the indexer and are
        ' converted to String on assignment.
        classeG.Codigo = DBresultados.GetString(0)
        classeG.Designacao = DBresultados.GetString(1)
        classeG.Comentario = DBresultados.GetString(2)
        classeG.Natureza = DBresultados.GetString(3)
        classeG.Eh_Padrao = DBresultados(4)
        classeG.CodigoClasse = DBresultados(5)
        classeG.CodigoConta = DBresultados(6)
        classeG.Apelido = DBresultados(7)

        DBcon.Close()
        Return classeG
    End Function
    ''' <summary>
    ''' Returns full objects for rows not marked Excluido. Natureza is compared in upper case, so
    ''' "Todas", "todas" and "TODAS" all skip the nature filter. Any other value adds "Natureza =
    ''' ?", and Nothing is bound as an empty string.
    ''' </summary>
    Function LISTAR_CATEGORIAS_RESUMIDAMENTE(Optional ByVal Natureza50 As String = "Todas") As List(Of ClasseGasto)

        Dim Criterios As String = " where Excluido = False"
        If UCase(Natureza50) <> "TODAS" Then
            Criterios = " where Excluido = False and Natureza = ?"
        End If

        'declaração de Objectos necessários para a execução de comandos sql na bd
        Dim DBcon As New OleDb.OleDbConnection
        Dim DBcmd As New OleDb.OleDbCommand
        DBcon.ConnectionString = String_de_conexao_local80
        DBcon.Open()

        Dim Campos As String = "CodigoClasseGasto, Designacao, Comentario, Natureza, EhPadrao, Classe, Conta, Apelido"
        Dim sql = "SELECT " & Campos & " FROM tb00ClasseGastos" & Criterios & ""

        DBcmd.CommandText = sql
        ' The parameter is added under the same test that put the placeholder into Criterios,
        ' keeping the placeholder and parameter counts equal.
        If UCase(Natureza50) <> "TODAS" Then
            DBcmd.Parameters.AddWithValue("?", If(Natureza50, ""))
        End If
        DBcmd.CommandType = CommandType.Text
        DBcmd.Connection = DBcon
        Dim DBresultados As OleDb.OleDbDataReader = DBcmd.ExecuteReader
        Dim Lista As New List(Of ClasseGasto)


        While DBresultados.Read <> False
            Dim classeG As New ClasseGasto(String_de_conexao_local80)
            classeG.Codigo = DBresultados.GetString(0)
            classeG.Designacao = DBresultados.GetString(1)
            classeG.Comentario = DBresultados.GetString(2)
            classeG.Natureza = DBresultados.GetString(3)

            classeG.Eh_Padrao = DBresultados(4)
            classeG.CodigoClasse = DBresultados(5)
            classeG.CodigoConta = DBresultados(6)
            classeG.Apelido = DBresultados(7)
            Lista.Add(classeG)

        End While
        DBcon.Close()
        Return Lista
    End Function
    ''' <summary>
    ''' Returns only names, sorted by Designacao, and unlike the listing above it includes rows
    ''' marked Excluido. "Todas" is compared here without UCase, so under Option Compare Binary
    ''' "todas" would filter on a nature literally named "todas".
    ''' </summary>
    Function LISTAR_NOMES_DE_CATEGORIAS(Optional ByVal Natureza0 As String = "Todas") As List(Of String)
        Dim Criterios As String = ""
        If Natureza0 <> "Todas" Then
            Criterios = " where Natureza = ?"
        End If
        'declaração de Objectos necessários para a execução de comandos sql na bd
        Dim DBcon As New OleDb.OleDbConnection
        Dim DBcmd As New OleDb.OleDbCommand
        DBcon.ConnectionString = String_de_conexao_local80
        DBcon.Open()

        Dim Campos As String = "Designacao"
        DBcmd.CommandText = "SELECT " & Campos & " FROM tb00ClasseGastos" & Criterios & " Order By Designacao"
        If Natureza0 <> "Todas" Then
            DBcmd.Parameters.AddWithValue("?", If(Natureza0, ""))
        End If
        DBcmd.CommandType = CommandType.Text
        DBcmd.Connection = DBcon
        Dim DBresultados As OleDb.OleDbDataReader = DBcmd.ExecuteReader
        Dim LISTA_Classes As New List(Of String)

        While DBresultados.Read <> False
            LISTA_Classes.Add(DBresultados.GetString(0))
        End While
        DBcon.Close()
        Return LISTA_Classes
    End Function
    ''' <summary>
    ''' Returns the Designacao for one code. A missing row makes GetString throw after the unchecked
    ''' Read().
    ''' </summary>
    Function BUSCAR_NOME_DE_UMA_CATEGORIA(ByVal Codigo_Cat_Usuario50 As String) As String
        'declaração de Objectos necessários para a execução de comandos sql na bd
        Dim DBcon As New OleDb.OleDbConnection
        Dim DBcmd As New OleDb.OleDbCommand
        DBcon.ConnectionString = String_de_conexao_local80
        DBcon.Open()

        DBcmd.CommandText = "SELECT Designacao FROM tb00ClasseGastos WHERE CodigoClasseGasto = ?"
        DBcmd.Parameters.AddWithValue("?", If(Codigo_Cat_Usuario50, ""))
        DBcmd.CommandType = CommandType.Text
        DBcmd.Connection = DBcon
        Dim DBresultados As OleDb.OleDbDataReader = DBcmd.ExecuteReader
        DBresultados.Read()
        Dim Designacao As String = DBresultados.GetString(0)
        DBcon.Close()
        Return Designacao
    End Function
    ''' <summary>
    ''' Duplicate-name check that counts other rows with the same Designacao, ignores the row whose
    ''' code is given, and returns True when there are none. With "Renda" stored on CG3, ("Renda",
    ''' "CG3") counts 0 and gives True, while ("Renda", "CG5") counts 1 and gives False. A code that
    ''' no row has checks the name against every row, including excluded ones.
    ''' </summary>
    Function NAO_EXISTE_CATEGORIA_COM_ESTE_NOME_ALEM_DESTA(ByVal Nome50 As String, ByVal Codigo50 As String) As Boolean
        'declaração de Objectos necessários para a execução de comandos sql na bd
        Dim DBcon As New OleDb.OleDbConnection
        Dim DBcmd As New OleDb.OleDbCommand
        DBcon.ConnectionString = String_de_conexao_local80
        DBcon.Open()
        Dim Criterios As String = " WHERE Designacao = ? AND CodigoClasseGasto <> ?"
        DBcmd.CommandText = "SELECT COUNT(*) FROM tb00ClasseGastos" & Criterios & ""
        DBcmd.Parameters.AddWithValue("?", If(Nome50, ""))
        DBcmd.Parameters.AddWithValue("?", If(Codigo50, ""))
        DBcmd.CommandType = CommandType.Text
        DBcmd.Connection = DBcon
        Dim DBresultados As OleDb.OleDbDataReader = DBcmd.ExecuteReader
        DBresultados.Read()
        Dim Contar As Integer = DBresultados(0)
        DBcon.Close()
        If Contar < 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Counts the rows of tb00CategoriasGastos that point at this class, that is its categories.
    ''' The COUNT is held as a String and converted back to Integer on return.
    ''' </summary>
    Function QUANTAS_LIGACOES_TEM_COM_GASTOS(ByVal CodigoCategoria50 As String) As Integer
        'declaração de Objectos necessários para a execução de comandos sql na bd
        Dim DBcon2 As New OleDb.OleDbConnection
        Dim DBcmd2 As New OleDb.OleDbCommand
        DBcon2.ConnectionString = String_de_conexao_local80
        DBcon2.Open()

        DBcmd2.CommandText = "SELECT COUNT(*) FROM tb00CategoriasGastos WHERE CodigoClasseGasto = ?"
        DBcmd2.Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
        DBcmd2.CommandType = CommandType.Text
        DBcmd2.Connection = DBcon2
        Dim DBresultados As OleDb.OleDbDataReader = DBcmd2.ExecuteReader
        DBresultados.Read()
        Dim Contar As String = DBresultados(0)
        DBcon2.Close()
        Return Contar
    End Function

    ''' <summary>
    ''' Same counting pattern, over tb08PreGastos joined to the categories, so every pre-expense
    ''' under any category of the class adds one to the count.
    ''' </summary>
    Function QUANTAS_LIGACOES_TEM_COM_PRE_GASTOS(ByVal CodigoCategoria50 As String) As Integer
        'declaração de Objectos necessários para a execução de comandos sql na bd
        Dim DBcon2 As New OleDb.OleDbConnection
        Dim DBcmd2 As New OleDb.OleDbCommand
        DBcon2.ConnectionString = String_de_conexao_local80
        DBcon2.Open()

        ' Pre-expenses point at a category, so they are counted through the categories of this class.
        DBcmd2.CommandText = "SELECT COUNT(*) FROM tb08PreGastos as G, tb00CategoriasGastos as CG WHERE G.CodigoCategoriaGasto = CG.CodigoCategoriaGasto and CG.CodigoClasseGasto = ?"
        DBcmd2.Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
        DBcmd2.CommandType = CommandType.Text
        DBcmd2.Connection = DBcon2
        Dim DBresultados As OleDb.OleDbDataReader = DBcmd2.ExecuteReader
        DBresultados.Read()
        Dim Contar As String = DBresultados(0)
        DBcon2.Close()
        Return Contar
    End Function
    ''' <summary>
    ''' Looks up a code from a name. If several rows share the Designacao, the first row the reader
    ''' yields wins. An unknown name throws at GetString.
    ''' </summary>
    Function BUSCAR_CODIGO_DE_UMA_CATEGORIA(ByVal Designacao_Cat_Usuario50 As String) As String
        'declaração de Objectos necessários para a execução de comandos sql na bd
        Dim DBcon As New OleDb.OleDbConnection
        Dim DBcmd As New OleDb.OleDbCommand
        DBcon.ConnectionString = String_de_conexao_local80
        DBcon.Open()

        Dim sqlBuscarCode As String = "SELECT CodigoClasseGasto FROM tb00ClasseGastos WHERE Designacao = ?"
        DBcmd.CommandText = sqlBuscarCode
        DBcmd.Parameters.AddWithValue("?", If(Designacao_Cat_Usuario50, ""))
        DBcmd.CommandType = CommandType.Text
        DBcmd.Connection = DBcon
        Dim DBresultados As OleDb.OleDbDataReader = DBcmd.ExecuteReader
        DBresultados.Read()
        Dim Codigo As String = DBresultados.GetString(0)
        DBcon.Close()
        Return Codigo
    End Function
End Class
