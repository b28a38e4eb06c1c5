Imports System.Data.OleDb

''' <summary>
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
        Dim CS As New OleDbConnection
        Dim CM As New OleDbCommand
        CS.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CS.Open()
        CM.CommandText = "SELECT DataRegistoDiario, PrazoEmDias FROM " & Tabela50 & " WHERE NotificarVencimento = ?"
        CM.CommandType = CommandType.Text
        CM.Connection = CS
        CM.Parameters.AddWithValue("?", True)
        Dim Leitor As OleDbDataReader = CM.ExecuteReader()
        Dim Total As Integer = 0
        While Leitor.Read()
            If Not IsDBNull(Leitor(0)) AndAlso CDate(Leitor(0)).Date.AddDays(Val("" & Leitor(1))) < Now.Date Then Total += 1
        End While
        CS.Close()
        Return Total
    End Function

End Class
