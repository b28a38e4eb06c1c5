' Shows one product's quantity in the shop and in the warehouse, previews both after moving the
' typed quantity, and on confirmation hands the transfer to Estoque17. Load reads both quantities
' once into NaLoja and NoArmazem. The preview handler and the confirm check read those fields
' through QUANTIDADE, so the limits are the ones seen when the window opened.
Imports Lanrobex

''' <summary>
''' Sends units of one product (code in rodapeCodigoProduto) back from the shop's batches to the
''' warehouse (Estoque17), the way FrmTransferirParaArmazemB sends them from the warehouse to the
''' shop; no more than the shop holds.
''' </summary>
Public Class FrmTransferirParaArmazemA

    Private NaLoja As Integer
    Private NoArmazem As Integer

    ''' <summary>
    ''' Empty or non-numeric text gives 0, which the confirm check then rejects. For example, "abc"
    ''' gives 0.
    ''' </summary>
    Private Function QUANTIDADE() As Integer
        If IsNumeric(textoQuantidadeNecessaria.Text) Then Return CInt(textoQuantidadeNecessaria.Text)
        Return 0
    End Function

    Private Sub FrmTransferirParaArmazemA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Codigo As String = rodapeCodigoProduto.Text
        legendaNomeProduto.Text = New Produto17(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_NOME_DE_UM_PRODUTO_POR_CODIGO(Codigo)
        NaLoja = New LoteEstoque17(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(Codigo)
        NoArmazem = New EstoqueSuper(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_ESTOQUE_DINAMICO_DOS_LOTES(Codigo)
        legendaQuantidadeLoja.Text = NaLoja
        legendaQuantidadeArmazem.Text = NoArmazem
        ' Passing Nothing works because the handler ignores its arguments. It fills the "fica"
        ' labels before any typing; with an empty box they show the current quantities.
        textoQuantidadeNecessaria_TextChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Example: shop 10, warehouse 3 and 4 typed show 6 and 7. With 12 typed they show -2 and 15,
    ''' but confirming is refused.
    ''' </summary>
    Private Sub textoQuantidadeNecessaria_TextChanged(sender As Object, e As EventArgs) Handles textoQuantidadeNecessaria.TextChanged
        legendaQuantidadeLojaFica.Text = NaLoja - QUANTIDADE()
        legendaQuantidadeArmazemFica.Text = NoArmazem + QUANTIDADE()
    End Sub

    Private Sub botaoConfirmar_Click(sender As Object, e As EventArgs) Handles botaoConfirmar.Click
        ' The valid range is 1 to NaLoja inclusive.
        If QUANTIDADE() <= 0 Or QUANTIDADE() > NaLoja Then
            MessageBox.Show("Estoque insuficiente!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The whole transfer is one call with the product code, the quantity and the current
        ' user's name.
        Call New Estoque17(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).REDUZIR_PRODUTOS_NO_STOCK_TRANSFERINDO(rodapeCodigoProduto.Text, QUANTIDADE(), EU2.USER_NAME)
        MessageBox.Show("TRANSFERÊNCIA REALIZADA COM SUCESSO!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Close()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Close()
    End Sub
End Class
