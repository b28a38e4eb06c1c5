' Reads every row of the receipt detail table and rebuilds each one as a ReciboEmitidoDetalhe. For
' rows whose origin document date is more than three years before today, it looks up the sale or
' PS by CodigoDaVendaOuPS. It then passes that sale's date, together with the detail code, to
' ACTUALIZAR_DATA_da_venda_original. Successful updates are counted and the total is shown at the
' end. One connection and reader stay open for the whole loop and are closed in Finally.
Option Explicit On
Option Strict On

Imports System.Data.OleDb
Imports Lanrobex

Module ModuloCorreccao

    Public Sub CORRIGIR_ERROS_DE_DATA_NOS_RECIBO()
        ' Created once before the loop and reused only to call the update method for each
        ' qualifying row.
        Dim recibod As New ReciboEmitidoDetalhe(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim conex1 As New OleDbConnection
        Dim cmd1 As New OleDbCommand


        conex1.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conex1.Open()


        Dim campos As String = ""
        Dim campos1 As String = ""
        Dim campos2 As String = ""
        Dim campos3 As String = ""
        Dim campos4 As String = ""
        Dim campos5 As String = ""

        campos = "CodigoReciboDetalhe, CodigoRecibo, CodigoCaeNata,"

        campos1 = "IdInvoiceDeOrigemAGT, DataDocOrigem, DescricaoDaLinha, DescontoFinanceiro,"

        campos2 = "ValorDaDivida, Debito, Credito, TaxaDeImposto,"

        campos3 = "CodigoTipoImposto, IdPaisDoImposto, CodigoTaxaImposto, PercentagemDaTaxa,"

        campos4 = "MontanteDoImposto, MotivoDeIsencao, CodigoMotivoIsencao, DataRegistoDiario,"

        campos5 = "CodigoDaVendaOuPS, CodigoTipoDocumento, NumeroDaPrestacao, CodigoDoKilapiDado"

        ' The column order here fixes the ordinal positions 0 to 22 read below, so adding or
        ' reordering a column means shifting the leitor indexes to match; with no WHERE clause,
        ' every detail row is read.
        Dim Sqql As String = "SELECT " & campos & campos1 & campos2 & campos3 & campos4 & campos5 & " FROM tb100RecibosDePagamentoDetalhes" & "" & ""


        cmd1.CommandText = Sqql
        cmd1.CommandType = CommandType.Text
        cmd1.Connection = conex1
        Dim leitor As OleDbDataReader
        Dim valo_da_divida As Double

        leitor = cmd1.ExecuteReader


        valo_da_divida = 0
        Dim lista As New List(Of ReciboEmitidoDetalhe)


        Dim cont As Integer = 0
        Dim cont_s As Integer = 0
        Try
        While leitor.Read = True
            Dim recd1 As New ReciboEmitidoDetalhe(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            cont = cont + 1
            ' cont is the running count of rows read, 1 for the first row.
            recd1.NumeroOrdem = CInt(ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(cont, 2))
            ' A DBNull in any column makes these conversions throw; Finally then closes the reader
            ' and connection, and the exception propagates, so the closing total is never shown.
            recd1.CodigoReciboDetalhe = CStr(leitor(0))
            recd1.CodigoRecibo = CStr(leitor(1))
            recd1.CodigoCaeNata = CStr(leitor(2))
            recd1.IdInvoiceDeOrigemAGT = CStr(leitor(3))
            recd1.DataDocOrigem = CDate(leitor(4))
            recd1.DescricaoDaLinha = CStr(leitor(5))
            recd1.DescontoFinanceiro = CDbl(leitor(6))
            recd1.ValorDaDivida = CDbl(leitor(7))
            recd1.Debito = CDbl(leitor(8))
            recd1.Credito = CDbl(leitor(9))
            recd1.TaxaDeImposto = CDbl(leitor(10))
            recd1.CodigoTipoImposto = CStr(leitor(11))
            recd1.IdPaisDoImposto = CStr(leitor(12))
            recd1.CodigoTaxaImposto = CStr(leitor(13))
            recd1.PercentagemDaTaxa = CDbl(leitor(14))
            recd1.MontanteDoImposto = CDbl(leitor(15))
            recd1.MotivoDeIsencao = CStr(leitor(16))
            recd1.CodigoMotivoIsencao = CStr(leitor(17))
            recd1.DataRegistoDiario = CDate(leitor(18))
            recd1.CodigoDaVendaOuPS = CStr(leitor(19))
            recd1.CodigoTipoDopcumento = CStr(leitor(20))
            recd1.Numero_da_prestacao = CInt(leitor(21))
            recd1.CodigoDoKilapiDado = CStr(leitor(22))

            Dim data_referencia As Date
            ' The cutoff is recomputed for each row, and the comparison below is strict, so a date
            ' exactly three years back goes to the Else branch.
            data_referencia = Now.Date.AddYears(-3)

            If recd1.DataDocOrigem < data_referencia Then
                Dim data_da_venda As Date = Now.Date
                Dim ven As New VendaCompartilhada(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, recd1.CodigoCaeNata)
                Dim venda_a_corrigir As New Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                ' The Venda created on the line above is replaced by the object this lookup
                ' returns.
                venda_a_corrigir = ven.BUSCAR_UMA_VENDA_OU_UMA_PS(recd1.CodigoDaVendaOuPS)
                data_da_venda = venda_a_corrigir.DataVenda
                Dim ok As Boolean
                ok = recibod.ACTUALIZAR_DATA_da_venda_original(recd1.CodigoReciboDetalhe, data_da_venda)
                If ok = True Then
                    ' Only successful updates are counted, and this is the number reported after
                    ' the loop.
                    cont_s = cont_s + 1

                Else
                    MessageBox.Show("Falha ao actualizar as datas!", "JALNEVAN/Instruções", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            Else
                ' A message box appears for each row that is not past the cutoff, so a large table
                ' produces one per row.
                MessageBox.Show("A daa deste documento está em dia (" & recd1.DataDocOrigem & ")")
            End If


            lista.Add(recd1)
        End While
        Finally
        leitor.Close()
        conex1.Close()
        End Try
        MessageBox.Show(cont_s & " PROBLEMAS FORAM RESOLVIDOS!")
    End Sub
End Module
