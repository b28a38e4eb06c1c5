' Records an additional cost against a lot. Loading fills one combo with sub-account names under
' parent "75.2" and another with supplier names. Picking an entry in either combo looks up its
' code and writes it to a footer label. Saving parses the value, reads those labels and passes
' everything to CustosAdicionaisDoLote.ADICIONAR, closing the form only on success.
Imports Lanrobex
Imports VARIAVEIS_DE_CONEXAO
Public Class FrmCadastroCustosAdd

    Private Sub CARREGAR_SUB_CONTAS()

        Dim operacao As New SubContaFILHO(dalbenia.String_de_Conexao)
        Dim lista As New List(Of String)
        lista = operacao.LISTAR_NOMES("75.2")

        ' The combo is cleared before filling, so a repeat call does not duplicate names.
        comboServico.Items.Clear()

        For Each conta As String In lista
            comboServico.Items.Add(conta)
        Next

    End Sub

    Private Sub LISTAR_FORNECEDORES()

        ' The "Fornecedor" argument matches the one in comboFornecedor_SelectedIndexChanged, so
        ' names listed here can be resolved to codes there.
        Dim operacao As New Cliente(dalbenia.String_de_Conexao, "Fornecedor")

        comboFornecedor.Items.Clear()

        Dim lista As New List(Of String)
        lista = operacao.LISTAR_NOMES_DE_CLINTES()

        For Each fornecedor As String In lista
            comboFornecedor.Items.Add(fornecedor)
        Next

    End Sub

    Private Sub Form3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The footer is shown only when this flag is True, but saving still reads the code labels
        ' either way.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Call CARREGAR_SUB_CONTAS()
        Call LISTAR_FORNECEDORES()

    End Sub

    Private Sub comboServico_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboServico.SelectedIndexChanged
        Dim nome_da_conta As String = comboServico.Text
        Dim operacao_de_subConta As New SubContaFILHO(dalbenia.String_de_Conexao)
        ' This must equal the parent passed in CARREGAR_SUB_CONTAS, or the listed names would be
        ' looked up under another parent.
        Dim conta_PAI As String = "75.2"
        rodapeCodiDeConta.Text = operacao_de_subConta.BUSCAR_CONTA_POR_DESIGNACAO(nome_da_conta, conta_PAI)
    End Sub

    Private Sub comboFornecedor_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboFornecedor.SelectedIndexChanged
        Dim operacao_de_subConta As New Cliente(dalbenia.String_de_Conexao, "Fornecedor")
        rodapeCodigoFornecedor.Text = operacao_de_subConta.BUSCAR_CODIGO_DE_UM_CLIENTE_POR_NOME(comboFornecedor.Text)
    End Sub

    Private Sub botaoGravar_Click(sender As System.Object, e As System.EventArgs) Handles botaoGravar.Click

        Dim Lote As String = rodapeCodigoLote.Text
        Dim servico As String = comboServico.Text
        Dim quantidade As Integer = 1
        ' Converted from text under the current culture; empty or non-numeric text stops here,
        ' before anything is saved.
        Dim valor As Double
        If Not Double.TryParse(textoValor.Text, valor) Then
            MessageBox.Show("Introduza um valor numérico válido.", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim custo_unitario As Double = 0
        ' The account code comes from the label set by comboServico_SelectedIndexChanged, so
        ' saving without picking a service sends whatever text the label already holds.
        Dim codigo_de_conta As String = rodapeCodiDeConta.Text
        Dim numero_factura As String = textoNumeroFactura.Text
        Dim comentario As String = "Sem comentários"

        Dim operacao As New CustosAdicionaisDoLote(dalbenia.String_de_Conexao)

        ' Quantity is fixed at 1 and unit cost at 0, so valor carries the whole amount; on failure
        ' the form stays open for a retry.
        If operacao.ADICIONAR(Lote, servico, valor, quantidade, custo_unitario, codigo_de_conta, numero_factura, comentario) Then

            Dim mensagemDeErro As String = "CUSTO REGISTADO COM SUCESSO!"

            MessageBox.Show(mensagemDeErro, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()

        Else

            Dim mensagemDeErro As String = "Ñão foi possível adicionar o item!" & vbNewLine & "Tente novamente."

            MessageBox.Show(mensagemDeErro, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    ''' <summary>
    ''' Closes without saving; only botaoGravar writes a record.
    ''' </summary>
    Private Sub botaoSalvar_Click_1(sender As System.Object, e As System.EventArgs) Handles botaoSalvar.Click
        Me.Close()
    End Sub

    Private Sub contentorCentro_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles contentorCentro.Paint

    End Sub
End Class
