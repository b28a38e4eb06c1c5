Imports System.Data.OleDb
''' <summary>
''' An invoice, pro-forma, quote or order whose payment term (days after issue) has run out or is
''' about to, while its expiry notification (NotificarVencimento) is on: the alerts of
''' NotificacaoFacturacao and the list of FrmDocVencidosFTC. Cancelled documents (state 'A') never
''' count.
''' </summary>
Public Class DocumentoFacturacaoVencido
    Public Property CodigoDocumentoSige As String
    Public Property CodigoDocumentoAGT As String
    Public Property NomeDoCliente As String
    Public Property TelefoneDoCliente As String
    Public Property CodigoTipo As String
    Public Property NomeTipo As String
    Public Property CodigoModulo As String
    ''' <summary>
    ''' Days from today to the end of the term: negative once it has passed.
    ''' </summary>
    Public Property DiasRestantes As Integer
    Public Property DataEmissao As Date
    Public Property NotificacaoActivaEN As Boolean

    ' Module, table, code column, document type and its name. Only these literals reach the SQL text.
    Private Shared ReadOnly Modulos As String(,) = {
        {"Venda", "tb03VendasMercadoria", "CodigoVenda", "FT", "Factura"},
        {"PS", "tb011VendasServicos", "CodigoVendaServico", "FT", "Factura de Serviço"},
        {"VendaProf", "tb03VendasMercadoriaProf", "CodigoVenda", "PP", "Factura Proforma"},
        {"PSProf", "tb011VendasServicosProf", "CodigoVendaServico", "OR", "Orçamento"},
        {"Enco", "tb03Encomendas", "CodigoEncomenda", "NE", "Encomenda"}}

    ''' <summary>
    ''' The documents of one module; of one user unless Username50 is Nothing, and only those whose
    ''' notification is on when SoActivas50.
    ''' </summary>
    Private Shared Function LISTAR_DE_UM_MODULO(ByVal Indice50 As Integer, ByVal Username50 As String, ByVal SoActivas50 As Boolean) As List(Of DocumentoFacturacaoVencido)
        Dim Conexao As New OleDbConnection(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Comando As New OleDbCommand
        Dim Sql As String = "SELECT " & Modulos(Indice50, 2) & ", CodigoDoDocumentoNoSaft, NomeCliente, TelefoneDoCliente, DataRegistoDiario, PrazoEmDias, NotificarVencimento FROM " & Modulos(Indice50, 1) & " WHERE EstadoDoDocumento <> 'A'"
        If Username50 IsNot Nothing Then
            Sql = Sql & " AND Username = ?"
            Comando.Parameters.AddWithValue("?", Username50)
        End If
        If SoActivas50 Then
            Sql = Sql & " AND NotificarVencimento = ?"
            Comando.Parameters.AddWithValue("?", True)
        End If
        Comando.CommandText = Sql
        Comando.Connection = Conexao
        Conexao.Open()
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader
        Dim Lista As New List(Of DocumentoFacturacaoVencido)
        While Leitor.Read
            Dim Doc As New DocumentoFacturacaoVencido
            Doc.CodigoDocumentoSige = Leitor(0) & ""
            Doc.CodigoDocumentoAGT = Leitor(1) & ""
            Doc.NomeDoCliente = Leitor(2) & ""
            Doc.TelefoneDoCliente = Leitor(3) & ""
            Doc.DataEmissao = Leitor(4)
            Dim Prazo As Integer = If(IsDBNull(Leitor(5)), 0, CInt(Leitor(5)))
            Doc.DiasRestantes = DateDiff(DateInterval.Day, Today, Doc.DataEmissao.Date.AddDays(Prazo))
            Doc.NotificacaoActivaEN = Not IsDBNull(Leitor(6)) AndAlso CBool(Leitor(6))
            Doc.CodigoModulo = Modulos(Indice50, 0)
            Doc.CodigoTipo = Modulos(Indice50, 3)
            Doc.NomeTipo = Modulos(Indice50, 4)
            Lista.Add(Doc)
        End While
        Conexao.Close()
        Return Lista
    End Function

    Private Shared Function QUANTOS_VENCIDOS(ByVal Indice50 As Integer) As Integer
        Return LISTAR_DE_UM_MODULO(Indice50, Nothing, True).Where(Function(D) D.DiasRestantes < 0).Count()
    End Function

    Public Shared Function QUANTAS_FACTURAS_de_MERCADORIA_ESTAO_VENCIDAS() As Integer
        Return QUANTOS_VENCIDOS(0)
    End Function

    Public Shared Function QUANTAS_FACTURAS_de_SERVICO_ESTAO_VENCIDAS() As Integer
        Return QUANTOS_VENCIDOS(1)
    End Function

    Public Shared Function QUANTAS_PROFORMAS_ESTAO_VENCIDAS() As Integer
        Return QUANTOS_VENCIDOS(2)
    End Function

    Public Shared Function QUANTOS_ORCAMENTOS_ESTAO_VENCIDOS() As Integer
        Return QUANTOS_VENCIDOS(3)
    End Function

    Public Shared Function QUANTAS_ENCOMENDAS_ESTAO_VENCIDAS() As Integer
        Return QUANTOS_VENCIDOS(4)
    End Function

    ''' <summary>
    ''' The user's documents due in less than two days or overdue, soonest first; with MostrarTudo50
    ''' also those whose notification was turned off.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_DOCUMENTOS(ByVal Username50 As String, ByVal MostrarTudo50 As Boolean) As List(Of DocumentoFacturacaoVencido)
        Dim Lista As New List(Of DocumentoFacturacaoVencido)
        For i As Integer = 0 To Modulos.GetUpperBound(0)
            Lista.AddRange(LISTAR_DE_UM_MODULO(i, If(Username50, ""), Not MostrarTudo50).Where(Function(D) D.DiasRestantes < 2))
        Next
        Return Lista.OrderBy(Function(D) D.DiasRestantes).ToList()
    End Function

    ''' <summary>
    ''' Turns a document's expiry notification on or off. The document is found by its module and
    ''' code; False when no document of that module has the code.
    ''' </summary>
    Public Shared Function ACTUALIZAR_NOTIFICACAO_DE_VENCIMENTO(ByVal CodigoModulo50 As String, ByVal CodigoTipo50 As String, ByVal CodigoDocumentoSige50 As String, ByVal Activar50 As Boolean) As Boolean
        For i As Integer = 0 To Modulos.GetUpperBound(0)
            If UCase(Modulos(i, 0)) = UCase(CodigoModulo50) Then
                Dim Conexao As New OleDbConnection(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                Dim Comando As New OleDbCommand("UPDATE " & Modulos(i, 1) & " SET NotificarVencimento = ? WHERE " & Modulos(i, 2) & " = ?", Conexao)
                Comando.Parameters.AddWithValue("?", Activar50)
                Comando.Parameters.AddWithValue("?", If(CodigoDocumentoSige50, ""))
                Conexao.Open()
                Dim Linhas As Integer = Comando.ExecuteNonQuery()
                Conexao.Close()
                Return Linhas > 0
            End If
        Next
        Return False
    End Function

End Class
