' Records a stock entry for a fixed asset. On load the supplier combo is filled with supplier
' names, and picking a supplier looks up its code into a footer label. The save button checks that
' a supplier and a quantity are given. It then passes the connection string, the asset and
' supplier codes from the footer, the current user name, the quantity and the date to
' EntradaImobilizado.ADICIONAR_NOVO_ITEM, and closes the form if that succeeds.
Imports System.Data.SqlClient
Imports Lanrobex


Public Class FrmEntradaImobilizado2

    Private Sub LISTAR_FORNECEDORES()

        Dim CONTROLER As New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Fornecedor")
        comboFornecedor.Items.Clear()
        Dim lista As New List(Of String)
        lista = CONTROLER.LISTAR_NOMES_DE_CLINTES()

        For Each nome As String In lista
            comboFornecedor.Items.Add(nome)
        Next
        ' Setting the first entry raises comboFornecedor_SelectedIndexChanged, so the supplier
        ' code footer is filled as soon as the list loads; with no suppliers nothing is selected
        ' and the code label is left unchanged.
        If comboFornecedor.Items.Count > 0 Then
            comboFornecedor.SelectedIndex = 0
        End If

    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        If comboFornecedor.Text <> "" Then
            If textoQuantidade.Text <> "" Then

                Dim c_string As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
                Dim nome As String = EU2.USER_NAME
                Dim codigo_do_imobilizado As String = rodapeCodigoImobilizado.Text
                Dim CODIGO_DO_FORNECEDOR As String = rodapeCodigoFornecedor.Text
                ' Only the date part of the picker is kept, so the time of day is dropped.
                Dim DATA_DE_COMPRA As Date = textoDataExpiracao.Value.Date
                Dim AUX As String = "001"
                Dim comentarios As String = "Sem comentário"
                Dim qtd As Integer = CInt(textoQuantidade.Text)
                Dim verificador As String = EntradaImobilizado.ADICIONAR_NOVO_ITEM(c_string, codigo_do_imobilizado, AUX, CODIGO_DO_FORNECEDOR, nome, qtd, DATA_DE_COMPRA)

                ' ADICIONAR_NOVO_ITEM signals failure by returning "Vazio"; any other result
                ' counts as saved and closes the form.
                If verificador <> "Vazio" Then
                    MessageBox.Show("ESTOQUE ADICIONADO COM SUCESSO!", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else
                    MessageBox.Show("Os dados não foram gravados!", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else
                MessageBox.Show("Por favor informe a quantidade!", "Validação de campos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Por favor informe o nome do fornecedor!", "Validação de campos", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub comboFornecedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboFornecedor.SelectedIndexChanged
        Dim controler As New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Fornecedor")
        ' The code is looked up by the shown name on every selection change, and botaoGravar_Click
        ' sends it as the supplier code.
        rodapeCodigoFornecedor.Text = controler.BUSCAR_CODIGO_DE_UM_CLIENTE_POR_NOME(comboFornecedor.Text)
    End Sub

    Private Sub botaoSalvar_Click(sender As Object, e As EventArgs) Handles botaoSalvar.Click

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The Rodape2 footer is shown only while the test flag is set.
        Me.Rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        LISTAR_FORNECEDORES()
    End Sub

    Private Sub comboFornecedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles comboFornecedor.KeyPress
        ' Swallowing every key press means a supplier can only be picked from the list, never
        ' typed, so the text always matches a listed name.
        e.Handled = True
    End Sub

End Class
