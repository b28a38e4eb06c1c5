' Edits the price, discount and quantity of one service line already on a sale, then saves them.
' The rodape labels must already hold the service, sale and item codes and the proforma flag
' before the form loads. On load it looks up the service by its code and fills the fields. Every
' edit to price, discount or quantity reruns CALCULAR, which writes the totals into visible boxes
' and into the rodape labels. GRAVAR_SERVICO then reads those labels back, after
' VALIDAR_TODOS_CAMPOS passes, and closes the form only when the update succeeds.
Imports System.Data.SqlClient
Public Class F02ServicosEdicaoNaVenda

    Private ii As New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private cscs As New Lanrobex.CategoriaServico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ss As New Lanrobex.Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub PREPARAR_CAMPOS()
        ' When this setting is True, the price box is editable and the price legends are shown;
        ' otherwise the price comes only from the stored service.
        Dim Di_Todo_Artigo_Seja_Feito_com_PrecoArbitráario = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.PS_Toda_Ps_Tem_Preco_Estatico
        textoPrecoSemIVA.Enabled = Di_Todo_Artigo_Seja_Feito_com_PrecoArbitráario

        legendaPreco.Visible = Di_Todo_Artigo_Seja_Feito_com_PrecoArbitráario
        legendaMoeda.Visible = Di_Todo_Artigo_Seja_Feito_com_PrecoArbitráario
    End Sub
    Private Sub BUSCAR_E_ESCREVER_UM_servico()
        Dim ss As New Lanrobex.Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The object created just above is replaced by this lookup's result, which is done through
        ' the field Me.ss.
        ss = Me.ss.BUSCAR_UM_SERVICO_POR_CODIGO(rodapeCodigoServico.Text)
        textoDesignacao.Text = ss.Designacao
        textoPrecoSemIVA.Text = ss.Preco_Sem_Desconto
        rodapeDesconto.Text = ss.DescontoDePromocao
        textoDesconto2.Text = ss.DescontoDePromocao
        comboImposto.Text = ss.NomeDoImposto & " (" & ss.TaxaDoImposto & "%)"
        rodapeTaxaImposto.Text = ss.TaxaDoImposto
        textoQuantidade.Text = rodapeQuantidade.Text
        rodapeIVA.Text = ss.Valor_Iva
        legendaIVA.Text = ss.Valor_Iva.ToString("#,###.00 AOA")
        rodapePrecoComDescontoComIva.Text = ss.Preco_Com_Desconto_Com_IVA.ToString("#,###.00 AOA")
        textoPrecoComIVA.Text = ss.Preco_Com_Desconto_Com_IVA.ToString("#,###.00 AOA")

    End Sub
    Private Sub GRAVAR_SERVICO()
        Dim desconto As Double
        Dim designacao As String
        Dim comentario As String
        Dim preço As Double
        Dim ehComDesconto As Boolean
        Dim taxaDoImposto, iva As Double
        Dim codigoItemDaPs, codigoDaPs, codigo As String
        Dim quantidade As Integer
        Dim taxaDoImposto2 As Double
        Dim eh_proforma As Boolean

        If IsNumeric(rodapeDesconto.Text) Then
            ' Dots are stripped before conversion, so "1.500" becomes 1500; a non-numeric discount
            ' leaves desconto at 0.
            desconto = rodapeDesconto.Text.Replace(".", "")
        End If
        designacao = textoDesignacao.Text
        comentario = "Sem comentário"
        preço = 0
        If IsNumeric(textoPrecoSemIVA.Text) Then
            preço = textoPrecoSemIVA.Text.Replace(".", "")
        Else

        End If
        ehComDesconto = desconto > 0
        taxaDoImposto = rodapeTaxaImposto.Text
        codigo = rodapeCodigoServico.Text
        codigoDaPs = rodapeCodigoVenda.Text
        codigoItemDaPs = rodapeCodigoItem.Text
        ' These implicit conversions throw if a label holds non-numeric text, for example an empty
        ' quantity.
        quantidade = rodapeQuantidade.Text
        iva = rodapeIVA.Text
        taxaDoImposto2 = rodapeTaxaImposto.Text
        ' The proforma flag is kept as the text "True" or "False" and chooses how the update
        ' object is built on the next line.
        eh_proforma = rodapeEhProforma.Text
        Dim ARTIGOS_DA_VENDAREAL23 As New Lanrobex.ServicosRealizadosDeUmaPSREAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, eh_proforma) 'Inicializando o objecto que gera todas as funcções da base de dados
        ' The price sent is the pre-discount price; the discount and the IVA computed by CALCULAR
        ' are passed as separate arguments.
        Dim resultado As Boolean = ARTIGOS_DA_VENDAREAL23.ACTUALIZAR_PRECOS(codigoDaPs, codigo, codigoItemDaPs, preço, iva, taxaDoImposto2, quantidade, desconto)
        If resultado = True Then
            Me.Close()
        Else
            ' On failure the form stays open, so the user can correct the fields and try again.
            Dim mensagem As String = "A acção falhou!" & vbNewLine & "Verifique os dados e tente novamnte"
            MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Function VALIDAR_TODOS_CAMPOS() As Boolean
        VALIDAR_TODOS_CAMPOS = False
        '###################VERIFICAÇÃO DO TEXTO NOME DO ARTIGO
        If textoDesignacao.Text <> "" And textoDesignacao.Text.Length > 1 Then
            '###################VERIFICAÇÃO DO TEXTO PREÇO
            If IsNumeric(textoPrecoSemIVA.Text) Or NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.PS_Toda_Ps_Tem_Preco_Estatico = False Then
                ' A name must have at least two characters, and a numeric price is required only
                ' when the static-price setting is True.
                VALIDAR_TODOS_CAMPOS = True
            Else
                MessageBox.Show("Por favor informe o preço de venda!")
            End If
        Else
            MessageBox.Show("Por favor informe o nome do produto!")
        End If
    End Function


    Private Sub F02ServicosEdicaoNaVenda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The rodape labels that carry state between methods are shown only in test mode.
        rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape3.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' The price box is enabled or disabled before the lookup fills it.
        PREPARAR_CAMPOS()
        BUSCAR_E_ESCREVER_UM_servico()
    End Sub

    Private Sub botaoAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdicionar.Click

        Dim PODE_SALVAR_AGORA As Boolean = VALIDAR_TODOS_CAMPOS()
        If PODE_SALVAR_AGORA = True Then
            GRAVAR_SERVICO()
        Else
            MessageBox.Show("Faltam campos por preencher!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub textoPrecoArbitrarioVenda_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim caracter_de_beckspace = e.KeyChar()
        ' Accepts digits, dot, comma and backspace, and blocks every other key.
        Dim segure_no_ponto = e.KeyChar = ChrW(Keys.Back) Or e.KeyChar = "."c
        If Char.IsNumber(e.KeyChar) Or caracter_de_beckspace = "." Or caracter_de_beckspace = "," Or segure_no_ponto = True Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub botaoEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEditar.Click
        ' Closes without saving, so the line on the sale keeps its earlier values.
        Me.Close()
    End Sub
    Private Sub CALCULAR()
        Dim PREÇO As Double = 0
        If IsNumeric(textoPrecoSemIVA.Text) Then
            ' Unlike GRAVAR_SERVICO, this conversion does not strip dots first.
            PREÇO = textoPrecoSemIVA.Text
        End If

        Dim DESCONTO As Double = 0
        If IsNumeric(rodapeDesconto.Text) Then
            DESCONTO = rodapeDesconto.Text
        End If

        ' The discount is an absolute amount, not a percentage. For example, price 1000, discount
        ' 100 and tax 14 give 900, then IVA 126, then a total of 1026.
        Dim PREÇO_com_desconto As Double = PREÇO - DESCONTO

        Dim TAXA As Double = 0
        If IsNumeric(rodapeTaxaImposto.Text) Then
            TAXA = rodapeTaxaImposto.Text
        End If

        Dim IVA As Double = PREÇO_com_desconto * TAXA / 100

        Dim PREÇO_com_DESCONTO_com_IVA As Double = PREÇO_com_desconto + IVA

        textoPrecoComIVA.Text = PREÇO_com_DESCONTO_com_IVA.ToString("#,###.00 AOA")
        ' The rodape labels get unformatted numbers so that GRAVAR_SERVICO can convert them back;
        ' only the visible boxes get the "AOA" format.
        rodapePrecoComDescontoComIva.Text = PREÇO_com_DESCONTO_com_IVA
        rodapePrecoComDescontoSemIva.Text = PREÇO_com_desconto
        rodapePrecoSemDescontoSemIva.Text = PREÇO
        rodapeIVA.Text = IVA
        legendaIVA.Text = IVA.ToString("#,###.00 AOA")

        textoPrecoSemIvaComDesconto.Text = PREÇO_com_desconto.ToString("#,###.00 AOA")

    End Sub

    Private Sub textoPrecoSemIVA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoPrecoSemIVA.TextChanged
        CALCULAR()
    End Sub

    Private Sub textoDesconto2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDesconto2.TextChanged
        Dim DESCONTO As Double = 0
        If IsNumeric(textoDesconto2.Text) Then
            DESCONTO = textoDesconto2.Text
        End If
        ' Non-numeric text stores 0 as the discount.
        rodapeDesconto.Text = DESCONTO
        CALCULAR()
    End Sub

    Private Sub textoQuantidade_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoQuantidade.TextChanged
        If IsNumeric(textoQuantidade.Text) Then
            ' Non-numeric text leaves the previous quantity in the label, so the value saved is
            ' the last valid one.
            rodapeQuantidade.Text = textoQuantidade.Text
        End If
        CALCULAR()
    End Sub

    Private Sub textoQuantidade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoQuantidade.KeyPress
        ' Enter (character 13) runs the same validate-then-save path as botaoAdicionar.
        If e.KeyChar = ChrW(13) Then
            Dim PODE_SALVAR_AGORA As Boolean = VALIDAR_TODOS_CAMPOS()
            If PODE_SALVAR_AGORA = True Then
                GRAVAR_SERVICO()
            Else
                MessageBox.Show("Faltam campos por preencher!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

End Class
