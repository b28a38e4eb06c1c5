Imports System.Globalization
Imports System.Security
Imports Lanrobex

''' <summary>
''' The financial discount of one document (rodapeActividade, rodapeCodigoVenda, its total in
''' rodapeValorDaVenda), set by the sale screens: the amount and the agreements of the discount and
''' of payment, kept on the document with their Settlement block (AcordosAGT) for the AGT files.
''' </summary>
Public Class FrmAcordos

    Private Sub botaoGuardar_Click(sender As Object, e As EventArgs) Handles botaoGuardar.Click
        If Not IsNumeric(textoDesconto.Text) OrElse CDbl(textoDesconto.Text) < 0 OrElse CDbl(textoDesconto.Text) > CDbl(rodapeValorDaVenda.Text) Then
            MessageBox.Show("O desconto deve ser um valor entre 0 e " & rodapeValorDaVenda.Text & ".", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim Desconto As Double = CDbl(textoDesconto.Text)
        Dim Xml As String = New AcordosAGT().CRIAR_ACORDO_XML(SecurityElement.Escape(textoAcordosDoDesconto.Text), Desconto.ToString("0.00", CultureInfo.InvariantCulture),
                                                            dataAcordo.Value.ToString("yyyy-MM-dd"), SecurityElement.Escape(textoAcordoDoPagamento.Text))
        If New DescontoFinanceiro(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).ACTUALIZAR_ACORDOS_XML(rodapeActividade.Text, rodapeCodigoVenda.Text, Desconto, Xml) Then
            Close()
        End If
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Close()
    End Sub
End Class
