Imports Lanrobex

''' <summary>
''' Lists the client's sales still in debt (rodapeCodigoCliente) that the document
''' (rodapeCodigoRecibo) does not hold yet; the one chosen goes into the document as a line, with
''' its whole debt to pay, and the window closes.
''' </summary>
Public Class FrmEscolherDividaParaNotaC

    Private ReadOnly St As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
    Private ReadOnly Linhas As New ReciboEmitidoDetalhe(St)
    Private Dividas As List(Of Venda)

    Private Sub FrmEscolherDividaParaNotaC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dividas = New VendaParaRecibo(St).LISTA_DE_VENDAS_EM_KILAPI_DESTE_CAMARADA(rodapeCodigoCliente.Text)
        Dividas.RemoveAll(Function(V) Linhas.ESTA_FACTURA_JA_ESTA_NESTE_RECIBO(V.Codigo_Venda, rodapeCodigoRecibo.Text))
        For Each V As Venda In Dividas
            tabelaDividas.Rows.Add(V.NumeroDaFacturaAGT, V.DataVenda.ToShortDateString(), V.Valor_Residual.ToString("N2"), V.Codigo_Venda)
        Next
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        If tabelaDividas.SelectedRows.Count = 0 Then
            MessageBox.Show("Por favor seleccione um Documento!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The line is written as the receipt writes the sale it was opened for.
        Dim V As Venda = Dividas(tabelaDividas.SelectedRows(0).Index)
        Dim Kilapi As String = New KilapiDado(St).BUSCAR_CODIGO_DO_ILAPI_DESTA_VENDA23(V.Codigo_Venda)
        Dim Prestacao As Integer = New KilapiDadoPgmto(St).Quantas_prestacoe_ja_foram_pagas(Kilapi)
        Linhas.ADD1(rodapeCodigoRecibo.Text, "VENDA", V.NumeroDaFacturaAGT, "Vazio", V.DataVenda, "", 0, V.Valor_Residual, V.Valor_Residual, 0, "Vazio", "AO", "Vazio", 0,
                    V.Valor_Total_IVA, "Vazio", "Vazio", Now, V.Codigo_Venda, Prestacao, Kilapi)
        Me.Close()
    End Sub
End Class
