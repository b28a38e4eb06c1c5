' Form for registering or editing a production unit tied to one product. On load, any footer code
' other than "Novo" or "Nova" pulls the stored unit into the fields, and then the product combo is
' refilled with all product names. Choosing a product rewrites the designation as "PRODUÇÃO DE"
' plus the product name. The save button does one of two things: it inserts a new unit together
' with a matching sub-account under account 23, or it updates only the observation and product of
' the existing unit. On success it closes the form.
Imports Lanrobex

Public Class F018Fabrica

    ''' <summary>
    ''' Both instances share one connection string and are reused by every handler below; product
    ''' names and codes are translated through InstanciaProduto.
    ''' </summary>
    Dim InstanciaProduto As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim InstanciaFabrica As New Lanrobex.Fabrica(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub LISTAR_NOMES_DE_PRODUTOS()
        Dim listaNOMES As New List(Of String)
        listaNOMES = InstanciaProduto.LISTAR_TODOS_NOMES_DOS_PRODUTOS(False)
        ' The combo is cleared before refilling so repeated calls do not duplicate names.
        comboProdutos.Items.Clear()
        For Each nome As String In listaNOMES
            comboProdutos.Items.Add(nome)
        Next
    End Sub

    Private Sub BUSCAR_E_ESCREVER(ByVal Codigo_Fabrica80 As String)
        Dim FabricaEncontrada As New Lanrobex.Fabrica(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        'INICIALIZO BUSCANDO A IMPREECAO CORRE'PONDENTE'
        FabricaEncontrada = InstanciaFabrica.Buscar(Codigo_Fabrica80)
        rodapeCodigo.Text = FabricaEncontrada.Codigo_Fabrica
        textoDesignacao.Text = FabricaEncontrada.Designacao
        ' The stored unit keeps a product code, so it is turned back into the display name the
        ' combo shows.
        comboProdutos.Text = InstanciaProduto.BUSCAR_NOME_DE_UM_PRODUTO_POR_CODIGO_OU_BARCODE(FabricaEncontrada.Codigo_Produto)
        textObservacao.Text = FabricaEncontrada.Observacao
        rodapeConta.Text = FabricaEncontrada.conta_
        rodapeSubConta.Text = FabricaEncontrada.SubContaPai
    End Sub

    Private Sub F018Fabrica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any footer text other than the two new-record markers is treated as an existing code and
        ' fetched before the product list is filled.
        If rodapeCodigo.Text <> "Novo" And rodapeCodigo.Text <> "Nova" Then
            BUSCAR_E_ESCREVER(rodapeCodigo.Text)
        End If
        LISTAR_NOMES_DE_PRODUTOS()
    End Sub

    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        'SE ESTAMOS A FAZER UM NOVO REGISTO
        Dim comentario As String = "Sem comentário"
        ' An empty observation is saved as the default text in both the insert and the edit
        ' branch.
        If textObservacao.Text <> "" Then
            comentario = textObservacao.Text
        End If
        ' Only the exact text "Novo" or "Nova" starts an insert. Any other footer value is taken as the code
        ' of an existing unit and goes to the edit branch.
        If rodapeCodigo.Text = "Novo" Or rodapeCodigo.Text = "Nova" Then
            ''INICIO DE INSERCAO

            Dim designacao As String = textoDesignacao.Text
            Dim conta_ As Integer = 23
            Dim InstanciaSubConta As New Lanrobex.SubContaPAI(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim novo_numero_subconta As Integer = InstanciaSubConta.BUSCAR_NUMERACAO_PARA_NOVA_SUB_CONTA_PAI_DESTA_CONTA(conta_)
            ' The sub-account code joins account and next number with a dot: if the lookup returns
            ' 4, subconta becomes "23.4".
            Dim subconta As String = conta_.ToString + "." + novo_numero_subconta.ToString
            Dim designacao_sub_conta As String = "PRODUÇÃO DE " + comboProdutos.Text
            Dim produto_ As String = InstanciaProduto.BUSCAR_CODIGO_DE_UM_PRODUTO(comboProdutos.Text)
            'ANTES DE INSERIR VERIFICAMOS SE JA NAO EXISTE MP DESTE PRODUTO
            Dim existe As Boolean
            ' The insert runs only when this call returns True; False leads to the duplicate
            ' warning in the Else branch.
            existe = InstanciaFabrica.AINDA_NAO_EXISTE_FABRICA_DESTE_PRODUTO(produto_)
            If existe Then

                Dim sucesso As Boolean
                sucesso = InstanciaFabrica.ADICIONAR(produto_, designacao, comentario, conta_, subconta)
                Dim sucesso2 As Boolean
                Dim TipoSubConta As String = "Devedora"
                ' Both inserts are attempted whatever the first returns. The form closes only when
                ' both report success; otherwise it stays open with the error message, and this
                ' method does not undo an insert that did succeed.
                sucesso2 = InstanciaSubConta.ADD(conta_, subconta, designacao_sub_conta, TipoSubConta)
                If sucesso And sucesso2 Then
                    MessageBox.Show("A UNIDADE FOI REGISTADA COM SUCESSO!", "Confirmação de inserção de dados", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else
                    MessageBox.Show("FALHA AO TENTAR ADICIONAR A UNIDADE!", "Resposta à requisição", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim msg As String = "ATENCÇÃO!!!" + vbCrLf + "JÁ EXISTE UMA UNIDADE DE " + designacao + vbCrLf + vbCrLf + "PO FAVOR SELECCIONE OUTRO PRODUTO"
                MessageBox.Show(msg, "Resposta à requisição", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            'IncialistaEdicao

            Dim Codigo_Fabrica As String = rodapeCodigo.Text
            Dim designacao As String = textoDesignacao.Text
            Dim produto_ As String = InstanciaProduto.BUSCAR_CODIGO_DE_UM_PRODUTO(comboProdutos.Text)
            'VAMOS FAZER SO UPDATE DE Obersevacao e PRODUTO
            Dim sucessoEdicao As Boolean
            ' Designation is not passed here, so only observation and product are saved; the
            ' combo's product name is first converted to its code.
            sucessoEdicao = InstanciaFabrica.EDITAR_SO_obesrvacao_e_produto(Codigo_Fabrica, produto_, comentario)
            If sucessoEdicao Then
                MessageBox.Show("REGISTO ACTUALIZADO COM SUCESSO!", "Confirmação de actualização", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                MessageBox.Show("FALHA AO TENTAR ACTUALIZAR O REGISTO!", "Resposta à requisição", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub

    Private Sub comboProdutos_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboProdutos.SelectedIndexChanged
        Dim designacao_do_produto As String = comboProdutos.Text
        ' Selecting a product overwrites any typed designation, so product X gives "PRODUÇÃO DE
        ' X"; the insert branch builds the sub-account name the same way.
        Dim designacao_designado_para_a_fabrica As String = "PRODUÇÃO DE " + designacao_do_produto
        textoDesignacao.Text = designacao_designado_para_a_fabrica
    End Sub
End Class
