''' <summary>
''' Finds products with stock above zero, whose category expires and that are not marked as deleted,
''' whose expiry date falls on or before today plus an alert window in days.
''' LISTAR_PRODUTOS_COMPROMETIDOS returns them as ProdutoExpirador objects with an expired flag, a
''' Portuguese label and the days left. QUANTOS_PRRODUTOS_PRESTES_A_EXPIRAR counts the same set, and
''' QUANTOS_PRRODUTOS_EXPIRADOS uses a window of zero. Each query opens and closes its own
''' connection from the string given at construction.
''' </summary>
Public Class ProdutoExpirador
    Public Property CodigoProduto As String
    Public Property NomeProduto As String
    Public Property DataDeExpiracao As Date
    Public Property EstadoDeExpiracaoPT As String
    Public Property EstadoDeExpiracaoEN As Boolean
    Public Property DiasRestantes As Integer
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    Public Function LISTAR_PRODUTOS_COMPROMETIDOS(ByVal TempoDeAlerta50 As Integer) As List(Of ProdutoExpirador)

        Dim Conexao_com_Banco_de_Dados As New System.Data.OleDb.OleDbConnection
        Dim Instrucao_SQL As New System.Data.OleDb.OleDbCommand

        Dim Campos_de_Retorno80 As String
        Dim Campos_de_retorno50 As String
        Dim Option15 As String
        Dim General80 As String
        Dim Query_SQL50 As String
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Ordem50 As String
        Dim Chave_and_valor50 As String
        Dim Lista50 As List(Of ProdutoExpirador)


        Dim RectangleCabinetsRows65 As Integer
        Dim Cursor_Cabinets80 As ProdutoExpirador

        Dim DiasRestantes50 As Integer
        Dim Dade50 As Date
        Dim ExpDate50 As Date
        Dim Data_llInicio50 As Date

        Conexao_com_Banco_de_Dados.ConnectionString = Me.String_de_conexao_local80
        Conexao_com_Banco_de_Dados.Open()
        Try

        ' Cutoff date: with TempoDeAlerta50 = 7, anything that expires within the next seven days
        ' or has already expired qualifies.
        Data_llInicio50 = Now.Date.AddDays(TempoDeAlerta50)

        Ordem50 = " ORDER BY Designacao"
        ' The cutoff is written into the SQL as text in the current culture's date format, and
        ' CDATE turns it back into a date on the database side, so both sides must read that
        ' format the same way.
        Chave_and_valor50 = " WHERE EstoqueActual > 0 and EssaCategoriaExpira = True AND Excluido = False AND CDATE(DataExpiracao) <= CDATE('" & Data_llInicio50 & "')"

        Campos_de_retorno50 = "CodigoProduto, Designacao, EstoqueActual,"
        Option15 = "EssaCategoriaExpira, DataExpiracao"

        General80 = Campos_de_retorno50 & Option15

        Lista50 = New List(Of ProdutoExpirador)


        Query_SQL50 = "SELECT " & General80 & " FROM tb03Produtos" & Chave_and_valor50 & "" & Ordem50 & ""

        Instrucao_SQL.CommandText = Query_SQL50
        Instrucao_SQL.CommandType = CommandType.Text
        Instrucao_SQL.Connection = Conexao_com_Banco_de_Dados

        Leitor = Instrucao_SQL.ExecuteReader()


        RectangleCabinetsRows65 = 0

        While Leitor.Read
            Cursor_Cabinets80 = New ProdutoExpirador(Me.String_de_conexao_local80)
            Cursor_Cabinets80.CodigoProduto = (Leitor(0))
            Cursor_Cabinets80.NomeProduto = (Leitor(1))
            Dim EstoqueActual50 As Integer = Leitor(2)
            Dim CategoriaExpira50 As Boolean = Leitor(3)
            Cursor_Cabinets80.DataDeExpiracao = Leitor(4)

            ' Whole days from today to expiry; the result is negative when the date has passed.
            DiasRestantes50 = DateDiff(DateInterval.Day, Now.Date, Cursor_Cabinets80.DataDeExpiracao)

            ' An expiry date of today already counts as expired and is labelled "Expirado"; only
            ' future dates get "Quase".
            If Cursor_Cabinets80.DataDeExpiracao <= Now.Date Then
                Cursor_Cabinets80.EstadoDeExpiracaoEN = True
            Else
                Cursor_Cabinets80.EstadoDeExpiracaoEN = False
            End If

            If Cursor_Cabinets80.EstadoDeExpiracaoEN = True Then
                Cursor_Cabinets80.EstadoDeExpiracaoPT = "Expirado"
            Else
                Cursor_Cabinets80.EstadoDeExpiracaoPT = "Quase"
            End If

            ' Past dates are shown as 0 days: an expiry three days ago gives -3, stored as 0,
            ' while an expiry in five days gives 5.
            If DiasRestantes50 > 0 Then
                Cursor_Cabinets80.DiasRestantes = DiasRestantes50
            Else
                Cursor_Cabinets80.DiasRestantes = 0
            End If

            Lista50.Add(Cursor_Cabinets80)
        End While

        Finally
            ' The connection closes even if a row's conversion throws.
            Conexao_com_Banco_de_Dados.Close()
        End Try

        Return Lista50


    End Function

    ''' <summary>
    ''' Uses the same filter as the listing. COUNT(DataExpiracao) counts only rows whose expiry date
    ''' is not null.
    ''' </summary>
    Public Function QUANTOS_PRRODUTOS_PRESTES_A_EXPIRAR(ByVal TempoDeAlerta50 As Integer) As Integer

        Dim Conexao_com_Banco_de_Dados As New System.Data.OleDb.OleDbConnection
        Dim Instrucao_SQL As New System.Data.OleDb.OleDbCommand
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Option31 As String
        Dim Option66 As String
        Dim Query_SQL50 As String
        Dim Chave_e_valor50 As String
        Dim Total_de_Expirados50 As Integer
        Dim Data_llInicio50 As Date

        Conexao_com_Banco_de_Dados.ConnectionString = Me.String_de_conexao_local80
        Conexao_com_Banco_de_Dados.Open()

        Data_llInicio50 = Now.Date.AddDays(TempoDeAlerta50)

        Chave_e_valor50 = " WHERE EstoqueActual > 0 and EssaCategoriaExpira = True AND Excluido = False AND CDATE(DataExpiracao) <= CDATE('" & Data_llInicio50 & "')"

        Option31 = "SELECT COUNT(DataExpiracao) FROM tb03Produtos" & Chave_e_valor50 & ""


        Query_SQL50 = Option31

        Instrucao_SQL.CommandText = Query_SQL50
        Instrucao_SQL.CommandType = CommandType.Text
        Instrucao_SQL.Connection = Conexao_com_Banco_de_Dados

        Leitor = Instrucao_SQL.ExecuteReader()
        Leitor.Read()
        Total_de_Expirados50 = Leitor(0)

        Conexao_com_Banco_de_Dados.Close()
        Return Total_de_Expirados50
    End Function

    Public Function QUANTOS_PRRODUTOS_EXPIRADOS() As Integer

        ' A window of 0 puts the cutoff at today, so this counts products that expire today or
        ' earlier.
        Return QUANTOS_PRRODUTOS_PRESTES_A_EXPIRAR(0)
    End Function


End Class
