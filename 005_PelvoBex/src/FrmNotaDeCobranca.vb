Imports Lanrobex

''' <summary>
''' Issues a collection notice (AC) for one invoice of the sales panels: rodapeCodigoVenda,
''' rodapeCodigoCliente and rodapeCodigoActividade (the module, "PS" or "Venda") name it. The notice
''' carries one line, the invoice with the value to collect, and is issued at once.
''' </summary>
Public Class FrmNotaDeCobranca

    Private Documento As Venda

    Private Sub FrmNotaDeCobranca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Documento = New VendaCompartilhada(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeCodigoActividade.Text).BUSCAR_UMA_VENDA_OU_UMA_PS(rodapeCodigoVenda.Text)
        valorDocumento.Text = Documento.NumeroDaFacturaAGT
        valorCliente.Text = Documento.Nome_Cliente
        valorEmDivida.Text = Documento.Valor_Residual.ToString("N2")
        textoValor.Text = Documento.Valor_Residual
        textoDesconto.Text = "0"
    End Sub

    ''' <summary>Writes the notice with its line and issues it; returns the notice's code.</summary>
    Private Function EMITIR_AVISO(Valor As Double, Desconto As Double) As String
        Dim St As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim Notas As New NotaDeCobranca(St)
        Dim Codigo As String = Notas.ADD_INICIALIZADO(NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa, Now.Year, rodapeCodigoCliente.Text, EU2.USER_NAME, EU2.NOME_COMPLETO)
        Call New NotaDeCobrancaDetalhe(St).ADD1(Codigo, "0", Documento.NumeroDaFacturaAGT, Documento.Tipo_de_documento, CStr(Valor), Documento.DataVenda, Documento.Codigo_Venda, EU2.USER_NAME)
        Notas.ACTUALIZAR(Codigo, Valor, Desconto, "AC " & Codigo)
        Return Codigo
    End Function

    Private Sub botaoEmitir_Click(sender As Object, e As EventArgs) Handles botaoEmitir.Click
        If Not IsNumeric(textoValor.Text) OrElse Not IsNumeric(textoDesconto.Text) OrElse CDbl(textoValor.Text) <= 0 Then
            MessageBox.Show("Indique o valor a cobrar e o desconto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim Codigo As String = EMITIR_AVISO(CDbl(textoValor.Text), CDbl(textoDesconto.Text))
        MessageBox.Show("Aviso de cobrança " & Codigo & " emitido.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub
End Class
