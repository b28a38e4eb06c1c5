Imports System.Data.OleDb

''' <summary>
<<<<<<< HEAD
''' Documents whose payment term is over, counted for NotificacaoFacturacao. A document counts while
''' its NotificarVencimento flag is on and the day it was registered plus PrazoEmDias is before
''' today (the count of days FrmDocVencidosFTC shows as negative).
''' </summary>
Public Class DocumentoFacturacaoVencido

    Public Shared Function QUANTAS_FACTURAS_de_MERCADORIA_ESTAO_VENCIDAS() As Integer
        Return QUANTOS_VENCIDOS("tb03VendasMercadoria")
    End Function

    Public Shared Function QUANTAS_FACTURAS_de_SERVICO_ESTAO_VENCIDAS() As Integer
        Return QUANTOS_VENCIDOS("tb011VendasServicos")
    End Function

    Public Shared Function QUANTAS_PROFORMAS_ESTAO_VENCIDAS() As Integer
        Return QUANTOS_VENCIDOS("tb03VendasMercadoriaProf")
    End Function

    Public Shared Function QUANTOS_ORCAMENTOS_ESTAO_VENCIDOS() As Integer
        Return QUANTOS_VENCIDOS("tb011VendasServicosProf")
    End Function

    Public Shared Function QUANTAS_ENCOMENDAS_ESTAO_VENCIDAS() As Integer
        Return QUANTOS_VENCIDOS("tb03Encomendas")
    End Function

    Private Shared Function QUANTOS_VENCIDOS(ByVal Tabela50 As String) As Integer
=======
''' Sales documents whose term ran out before today while their NotificarVencimento flag is still
''' on: the counts of the alert area that NotificacaoFacturacao gathers at login.
''' </summary>
Public Class DocumentoFacturacaoVencido

    ''' <summary>
    ''' Counts the rows of one table, notifying still, whose due date (the first column read, plus
    ''' the days of the second) is before today.
    ''' </summary>
    Private Shared Function QUANTOS_ESTAO_VENCIDOS(ByVal Colunas50 As String, ByVal Tabela50 As String) As Integer
>>>>>>> h-start005
        Dim CS As New OleDbConnection
        Dim CM As New OleDbCommand
        CS.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CS.Open()
<<<<<<< HEAD
        CM.CommandText = "SELECT DataRegistoDiario, PrazoEmDias FROM " & Tabela50 & " WHERE NotificarVencimento = ?"
        CM.CommandType = CommandType.Text
        CM.Connection = CS
        CM.Parameters.AddWithValue("?", True)
        Dim Leitor As OleDbDataReader = CM.ExecuteReader()
        Dim Total As Integer = 0
        While Leitor.Read()
            If Not IsDBNull(Leitor(0)) AndAlso CDate(Leitor(0)).Date.AddDays(Val("" & Leitor(1))) < Now.Date Then Total += 1
=======
        CM.CommandText = "SELECT " & Colunas50 & " FROM " & Tabela50 & " WHERE NotificarVencimento = True"
        CM.CommandType = CommandType.Text
        CM.Connection = CS
        Dim R As OleDbDataReader = CM.ExecuteReader()
        Dim Total As Integer = 0
        While R.Read()
            If Not IsDBNull(R.Item(0)) Then
                Dim Prazo As Integer = If(IsDBNull(R.Item(1)), 0, CInt(R.Item(1)))
                If CDate(R.Item(0)).Date.AddDays(Prazo) < Now.Date Then
                    Total = Total + 1
                End If
            End If
>>>>>>> h-start005
        End While
        CS.Close()
        Return Total
    End Function

<<<<<<< HEAD
=======
    Public Shared Function QUANTAS_FACTURAS_de_MERCADORIA_ESTAO_VENCIDAS() As Integer
        Return QUANTOS_ESTAO_VENCIDOS("DataRegistoDiario, PrazoEmDias", "tb03VendasMercadoria")
    End Function

    Public Shared Function QUANTAS_FACTURAS_de_SERVICO_ESTAO_VENCIDAS() As Integer
        Return QUANTOS_ESTAO_VENCIDOS("DataRegistoDiario, PrazoEmDias", "tb011VendasServicos")
    End Function

    Public Shared Function QUANTAS_PROFORMAS_ESTAO_VENCIDAS() As Integer
        Return QUANTOS_ESTAO_VENCIDOS("DataRegistoDiario, PrazoEmDias", "tb03VendasMercadoriaProf")
    End Function

    Public Shared Function QUANTOS_ORCAMENTOS_ESTAO_VENCIDOS() As Integer
        Return QUANTOS_ESTAO_VENCIDOS("DataRegistoDiario, PrazoEmDias", "tb011VendasServicosProf")
    End Function

    ''' <summary>
    ''' An order falls due on its expected delivery date (Encomenda444 sets it with the flag).
    ''' </summary>
    Public Shared Function QUANTAS_ENCOMENDAS_ESTAO_VENCIDAS() As Integer
        Return QUANTOS_ESTAO_VENCIDOS("DataEntregaPrevista, 0", "tb03Encomendas")
    End Function
>>>>>>> h-start005
End Class
