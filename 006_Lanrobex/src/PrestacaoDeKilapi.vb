' Reads and lowers the instalment rows of a kilapi in tb08KilapiDado; each method opens its own
' OleDb connection from the string given to the constructor. Lowering a residual value takes two
' steps: the instalment row is decreased and committed, then the linked sale is lowered through
' Venda with the same arguments, and the row is restored if that step does not succeed. Listed
' items carry the same connection string, so each can call these methods in turn. Paid instalments
' are counted in tb08KilapiDadoPgmto by kilapi code rather than by document id.
Imports System.Data.OleDb
Public Class PrestacaoDeKilapi
    ' Terminado
    ' 13 de Julho de 2012
    'OK
    Property NumeroOrdem As Integer
    Property AnoFiscal As Integer
    Property CodigoKilapi As String
    Property Historico As String
    Property Actividade As String
    Property CodigoCliente As String
    Property ValorKilapi As String
    Property TaxaJuros As String
    Property PrazoEmDias As Double
    Property DataRegisto As Date
    Property IdVendaOuPS As String
    Property IdDocAGT As String
    Property NomeDeUsuario As String
    Property Anulado As Boolean
    Property Valor_residual As Double
    Property NumeroDaPrestacao As Integer
    ''' <summary>
    ''' Connection string used by every query here and handed on to each object this class creates,
    ''' the Venda instance included.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ' TERMINADO
    '30 DE AGOSTO DE 2016
    Function DIMINUIR_VALOR_RESIDUAL(Id_Documento50 As String, Valor_pago_agora50 As Double, EhPagamentoCompleto50 As Boolean) As Boolean
        Dim accao As String
        Dim Comando_local50 As String
        Dim Venda1 As New Venda(String_de_conexao_local80)
        'Diminuindo o VR de Kilapi
        Dim ligacao_local As New OleDbConnection
        Dim comando_local As New OleDbCommand
        ligacao_local.ConnectionString = Me.String_de_conexao_local80
        ligacao_local.Open()
        Dim transaccao_local As OleDbTransaction = ligacao_local.BeginTransaction()
        accao = "ValorResidual = ValorResidual - ?"
        Comando_local50 = "UPDATE tb08KilapiDado SET " & accao & " WHERE IdDocumento = ?"
        comando_local.CommandText = Comando_local50
        comando_local.CommandType = CommandType.Text
        comando_local.Connection = ligacao_local
        comando_local.Transaction = transaccao_local
        ' OleDb binds ? markers by position, so the amount must be added before the document id;
        ' the restoring update below reuses these two parameters in this order.
        comando_local.Parameters.AddWithValue("?", Valor_pago_agora50)
        comando_local.Parameters.AddWithValue("?", Id_Documento50)
        ' The reader serves only to obtain RecordsAffected for the UPDATE and is closed before the
        ' command is reused.
        Dim Leitor_local As OleDbDataReader = comando_local.ExecuteReader
        Dim Registo_afectado As Integer = Leitor_local.RecordsAffected
        Leitor_local.Close()
        ' Exactly one changed row is required; zero rows, or several rows sharing one IdDocumento,
        ' take the rollback branch and leave the table as it was.
        If Registo_afectado = 1 Then
            ' The sale is updated on its own connection, so this one must not hold its write open.
            transaccao_local.Commit()
            ' Detaches the finished transaction so the restoring update runs on the still-open
            ' connection without one.
            comando_local.Transaction = Nothing
            Dim VR_diminuido_da_prestacao As Boolean
            Try
                ' If this call throws, the flag keeps its default False, so the Finally block
                ' still adds the amount back before the exception leaves the method.
                VR_diminuido_da_prestacao = Venda1.DIMINUIR_VALOR_RESIDUAL(Id_Documento50, Valor_pago_agora50, EhPagamentoCompleto50)
            Finally
                ' When the sale is not lowered, the instalment gets the amount back.
                If VR_diminuido_da_prestacao = False Then
                    comando_local.CommandText = "UPDATE tb08KilapiDado SET ValorResidual = ValorResidual + ? WHERE IdDocumento = ?"
                    ' Reuses the first update's parameters, so it adds back exactly
                    ' Valor_pago_agora50 to the same document's row.
                    comando_local.ExecuteNonQuery()
                End If
                ligacao_local.Close()
            End Try
            If VR_diminuido_da_prestacao = True Then
                Return True
            Else
                MessageBox.Show("Não foi possível diminuir o valor residual da venda")
                Return False
            End If
        Else
            transaccao_local.Rollback()
            ligacao_local.Close()
            MessageBox.Show("Não foi possível diminuir o valor residual da prestação")
            Return False
        End If


    End Function
    ''' <summary>
    ''' Returns one new object per row with the given IdDocumento, or an empty list when there are
    ''' none; the connection is closed even if reading a row fails.
    ''' </summary>
    Function LISTAR_PRESTACOES_DE_UM_KILAPI(Id_Documento50 As String) As List(Of PrestacaoDeKilapi)
        Dim selecao As String
        Dim Criterio As String
        Dim Comando_local50 As String
        Dim ligacao_local As New OleDbConnection
        Dim comando_local As New OleDbCommand
        ligacao_local.ConnectionString = Me.String_de_conexao_local80
        ligacao_local.Open()
        Dim selecao_linha1 As String : Dim selecao_linha2 As String : Dim selecao_linha3 As String
        selecao_linha1 = "AnoEconomico, CodigoKilapiDado, Historico, CodigoCaeNata,"
        selecao_linha2 = "CodigoCliente, ValorKilapi, TaxaJuros, PrazoEmDias, DataRegistoDiario,"
        selecao_linha3 = "CodigoVendaOuPS, CodigoDocumentoAGT, Username, Anulado, ValorResidual, NumeroDaPrestacao"
        ' The pieces are joined without spaces, each ending in a comma, and this column order
        ' fixes the reader indexes 0 to 14 used below.
        selecao = selecao_linha1 & selecao_linha2 & selecao_linha3
        Criterio = " WHERE IdDocumento = ?"
        Comando_local50 = "SELECT " & selecao & " FROM tb08KilapiDado" & Criterio & ""
        comando_local.CommandText = Comando_local50
        comando_local.CommandType = CommandType.Text
        comando_local.Connection = ligacao_local
        comando_local.Parameters.AddWithValue("?", Id_Documento50)
        Dim Leitor_local As OleDbDataReader = comando_local.ExecuteReader
        Dim Lista_de_prestacoes_de_Kilapi As New List(Of PrestacaoDeKilapi)
        Dim prestacao1 As PrestacaoDeKilapi
        Try
        While Leitor_local.Read
            prestacao1 = New PrestacaoDeKilapi(String_de_conexao_local80)
            ' NumeroOrdem is not read from the table and is 1 for every returned item.
            prestacao1.NumeroOrdem = 1
            prestacao1.AnoFiscal = Leitor_local.Item(0)
            prestacao1.CodigoKilapi = Leitor_local.Item(1)
            prestacao1.Historico = Leitor_local.Item(2)
            prestacao1.Actividade = Leitor_local.Item(3)
            prestacao1.CodigoCliente = Leitor_local.Item(4)
            prestacao1.ValorKilapi = Leitor_local.Item(5)
            prestacao1.TaxaJuros = Leitor_local.Item(6)
            prestacao1.PrazoEmDias = Leitor_local.Item(7)
            prestacao1.DataRegisto = Leitor_local.Item(8)
            prestacao1.IdVendaOuPS = Leitor_local.Item(9)
            prestacao1.IdDocAGT = Leitor_local.Item(10)
            prestacao1.NomeDeUsuario = Leitor_local.Item(11)
            prestacao1.Anulado = Leitor_local.Item(12)
            prestacao1.Valor_residual = Leitor_local.Item(13)
            prestacao1.NumeroDaPrestacao = Leitor_local.Item(14)
            Lista_de_prestacoes_de_Kilapi.Add(prestacao1)
        End While
        Finally
        ligacao_local.Close()
        End Try
        Return Lista_de_prestacoes_de_Kilapi
    End Function

    ' Terminado
    ' 13 de Julho de 2012
    ' Verificado
    ' 27 de Agosto de 2016
    ' Running OK
    Function QUANTAS_PRESTACOES_JA_PAGAS(Codigo_do_Kilapi50 As String) As Integer
        Dim Criterio As String
        Dim Comando_local50 As String
        Dim ligacao_local As New OleDbConnection
        Dim comando_local As New OleDbCommand
        ligacao_local.ConnectionString = Me.String_de_conexao_local80
        ligacao_local.Open()
        Criterio = " where CodigoKilapiDado = ?"
        Comando_local50 = "SELECT COUNT(CodigoKilapiDadoPgmto) FROM tb08KilapiDadoPgmto" & Criterio & ""
        comando_local.CommandText = Comando_local50
        comando_local.CommandType = CommandType.Text
        comando_local.Connection = ligacao_local
        comando_local.Parameters.AddWithValue("?", Codigo_do_Kilapi50)
        Dim Leitor_local As OleDbDataReader = comando_local.ExecuteReader
        ' COUNT always yields one row, so a single Read is enough and Item(0) exists even when
        ' nothing matches.
        Leitor_local.Read()
        Dim resultado As Integer = Leitor_local.Item(0)
        ligacao_local.Close()
        Return resultado
    End Function

End Class
