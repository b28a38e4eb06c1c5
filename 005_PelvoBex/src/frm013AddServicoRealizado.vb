Imports Lanrobex

''' <summary>
''' Adds services done to one service document (invoice or pro-forma, by the rodapeEhProForma flag)
''' and removes them; the document's lines are listed below. The caller reloads its report after
''' the window closes.
''' </summary>
Public Class frm013AddServicoRealizado

    Private Function ITENS() As ServicosRealizadosDeUmaPSREAL23
        Return New ServicosRealizadosDeUmaPSREAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, CBool(rodapeEhProForma.Text))
    End Function

    Private Function SERVICOS() As Servico
        Return New Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub LISTAR()
        tabela.Rows.Clear()
        For Each I In ITENS().LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(rodapeCodigoFactura.Text)
            tabela.Rows.Add(I.CodigoItem, I.NomeDoProduto, I.PU_Sem_Imposto_sem_Desconto.ToString("N2"), I.Quantidade, I.DescontoUnitario.ToString("N2"), I.PT_com_IMposto.ToString("N2"))
        Next
    End Sub

    Private Sub LISTAR_SERVICOS()
        comboServico.Items.Clear()
        comboServico.Items.AddRange(SERVICOS().LISTAR_TODOS_NOMES_DO_SERVICOS().ToArray)
    End Sub

    Private Sub frm013AddServicoRealizado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR_SERVICOS()
        textoQuantidade.Text = "1"
        textoDesconto.Text = "0"
        LISTAR()
    End Sub

    Private Sub comboServico_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboServico.SelectedIndexChanged
        textoPreco.Text = SERVICOS().BUSCAR_PRECO_DE_UM_SERVICO(SERVICOS().BUSCAR_CODIGO_DE_UM_SERVICO_POR_NOME(comboServico.Text))
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        If comboServico.Text = "" OrElse Not IsNumeric(textoPreco.Text) OrElse Not IsNumeric(textoQuantidade.Text) OrElse Not IsNumeric(textoDesconto.Text) OrElse CDbl(textoQuantidade.Text) <= 0 Then
            MessageBox.Show("Escolha o serviço e indique o preço, a quantidade e o desconto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim S = SERVICOS().BUSCAR_UM_SERVICO_POR_CODIGO(SERVICOS().BUSCAR_CODIGO_DE_UM_SERVICO_POR_NOME(comboServico.Text))
        ADICIONAR_SERVICO(S, CDbl(textoPreco.Text), CDbl(textoQuantidade.Text), CDbl(textoDesconto.Text))
        LISTAR()
    End Sub

    ''' <summary>
    ''' A service already on the document only grows in quantity; a new one is written with its own
    ''' tax, the tax per unit taken on the discounted price.
    ''' </summary>
    Private Sub ADICIONAR_SERVICO(S As Servico, Preco As Double, Quantidade As Double, Desconto As Double)
        Dim Documento As String = rodapeCodigoFactura.Text
        Dim Linhas = ITENS()
        If Linhas.JA_EXISTE_ESTE_SERVICO_NO_SEXTO(Documento, S.Codigo_Servico) Then
            Linhas.INCREMENTAR_QUANTIDADE(Documento, S.Codigo_Servico, Quantidade, 0)
        Else
            Dim Imposto As Double = (Preco - Desconto) * S.TaxaDoImposto / 100
            Linhas.ADICIONAR_NOVO_ITEM(Documento, S.Codigo_Servico, S.Designacao, Preco, Quantidade, S.TaxaDoImposto, Desconto, "", 0, Imposto, Now.Date, "0",
                                       S.CodigoMotivoDeIsencao, S.MotivoDeIsencaoDoImposto, "Un", S.Garantia, S.CodigoDoImpostoAGT, S.NomeDoImposto, S.CodigoCategoriaDoImposto, CBool(rodapeEhProForma.Text))
        End If
    End Sub

    ''' <summary>
    ''' A new price-list service, as the parts' window (frm013AddPecas) adds a new part: the service
    ''' form opens for a new one and the list, reloaded, selects the name it leaves behind.
    ''' </summary>
    Private Sub botaoAddNovoServico_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoAddNovoServico.LinkClicked
        String_do_momento = ""
        Dim Novo As New F02Servicos13
        Novo.rodapeCodigoServico.Text = "Novo"
        Novo.ShowDialog()
        LISTAR_SERVICOS()
        comboServico.SelectedItem = String_do_momento
    End Sub

    Private Sub botaoRemover_Click(sender As Object, e As EventArgs) Handles botaoRemover.Click
        If tabela.CurrentRow Is Nothing Then Exit Sub
        ITENS().EXCLUIR_ITEM(rodapeCodigoFactura.Text, CStr(tabela.CurrentRow.Cells(colunaCodigoItem.Index).Value))
        LISTAR()
    End Sub
End Class
