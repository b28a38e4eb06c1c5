' Shows one expense record and lets the user reverse it. On load, the record whose code is in
' rodapeCodigoCompra is fetched through the Gastos field. Its description, category, supplier or
' client, and cash, bank and total amounts are written to labels in AOA format, with the raw
' amounts kept in the footer. Saving needs an open general cash register, then passes both
' register codes, the user name, the record code and the comment to FAZER_EXTORNO, and closes the
' form on success.
Option Explicit On

Imports Lanrobex
Imports Torvalor

Public Class FrmGastosExtorno

  Private gg As New Gastos(dalbenia.String_de_Conexao)
  Private cc As New CategoriaGasto(dalbenia.String_de_Conexao)

  Private Sub BUSCAR_E_ESCREVER()

    ' The record code comes from the footer label, so it must already be set when the form loads.
    Dim Id_De_Registo_A_Buscar = rodapeCodigoCompra.Text
    Dim gg As New Gastos(dalbenia.String_de_Conexao)

    ' Me.gg reaches the form's field, since the local gg shadows it; the fetched record replaces
    ' the local instance.
    gg = Me.gg.BUSCAR_UM_UM_GASTO(Id_De_Registo_A_Buscar)

    rodapeOperacao.Text = gg.Operacao
    legendaHistoricoAntigo.Text = gg.Descricao
    legendaRubrica.Text = gg.Nome_Categoria
    legendaNomeCliene.Text = gg.Nome_Fornecedor_OU_cLIENTE
    rodapeCodigoCliForne.Text = gg.Codigo_Fornecedor
    Dim ValorCaixa As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(gg.Valor_Caixa, True, "AOA", 4)
    Dim ValorBanco = Converter.COLOCAR_NO_FORMATO_CLIENTE(gg.Valor_Banco, True, "AOA", 4)
    legendaPrecoCompra.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(gg.Valor, True, "AOA", 4)
    legendaValorCaixaBanco.Text = "[CAIXA: " & ValorCaixa & "  BANCO: " & ValorBanco & "]"
    ' Unformatted amounts go to the footer, which Load shows only while the test flag is on.
    rodapeValorcaixa.Text = (gg.Valor_Caixa)
    rodapeValorBanco.Text = (gg.Valor_Banco)
    rodapeValorTotal.Text = (gg.Valor)

  End Sub

  Private Sub ADICIONAR_EXTORNO()
    Dim Codigo_da_Caixa_Geral As String = NÓS_A_NOSA_CAIXA.Codigo_Caixa
    Dim Codigo_Da_Caixa_individual As String = NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual

    Dim Codigo_do_registo As String = rodapeCodigoCompra.Text
    Dim Sucesso As Boolean = True
    Dim Comentario As String = textoComentario.Text
    Dim MOVIMENTO_CONTA = gg.FAZER_EXTORNO(Codigo_da_Caixa_Geral, Codigo_Da_Caixa_individual, EU2.USER_NAME, Codigo_do_registo, Comentario, Sucesso)

    ' Only the returned value decides the outcome; on failure the form stays open.
    If MOVIMENTO_CONTA Then
      Dim Mensagem As String = "Extorno realizado com sucesso!"
      MessageBox.Show("" & Mensagem & "", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Me.Close()
    Else
      Dim Erro As String = "Os dados não foram gravados!" & vbNewLine & "Verifique os dados e tente novamente"
      MessageBox.Show("" & Erro & "", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End If

  End Sub

  Private Sub FrmGastosExtorno_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Rodape.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
    BUSCAR_E_ESCREVER()
  End Sub



  Private Sub botaoCancelar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar2.Click
    Me.Close()
  End Sub

  Private Sub botaoGravar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoGravar2.Click
    ' An empty code and "Vazio" both count as no open cash register; the reversal runs only
    ' otherwise.
    Select Case NÓS_A_NOSA_CAIXA.Codigo_Caixa
      Case ""
        Dim Texto As String = "A Caixa nao foi aberta!, por favor inicie a caixa"
        System.Windows.Forms.MessageBox.Show(Texto, "Validação", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Hand)
      Case "Vazio"
        Dim Texto As String = "A Caixa nao foi aberta!, por favor inicie a caixa"
        System.Windows.Forms.MessageBox.Show(Texto, "Validação", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Hand)
      Case Else
        ADICIONAR_EXTORNO()
    End Select


  End Sub


End Class
