' Creates or edits a product category under a super category. On load it fills the super-category
' combo and, when the footer code holds an existing category code (anything but "Novo" or empty),
' copies that category into the fields. Choosing a super category writes its code into a footer
' label and sets the expiry switch from it. Saving, by button or Enter, runs the duplicate check
' and then updates or adds based on the same footer code, closing the form on success. Hidden
' footer labels carry the connection string and codes between methods and forms, and Aplicacao
' passes a newly created name back to the caller.
Imports Torvalor.Produtos16

Public Class F02MicroCategoriaN3
    Private Sub LISTAR_SUPER_CATEGORIAS()

        Dim Categ As New ProdutoSuperCategoria22(rodapeStringDeConexao.Text)
        Dim Resultados As List(Of String) = New List(Of String)()
        ' The empty list made above is replaced by the returned one.
        Resultados = Categ.LISTAR_NOME_DE_SUPER_CATEGORIA

        ' Clearing first keeps a reload, such as after adding a super category, from doubling the
        ' entries.
        comboSuperCategoria.Items.Clear()
        For Each Designacao50 As String In Resultados
            comboSuperCategoria.Items.Add(Designacao50)
        Next
    End Sub

    Private Sub BUSCAR_E_ESCREVER_UMA_CATEGORIA(ByVal Designacao50 As String)

        ' "Novo" or an empty code means a new category, so the fields are left blank.
        If rodapeCodigoMicroCategoria.Text <> "Novo" And rodapeCodigoMicroCategoria.Text <> "" Then

            Dim Categ As New CategoriaProdutos22(rodapeStringDeConexao.Text)
            Dim Resultados As New CategoriaProdutos22(rodapeStringDeConexao.Text)

            ' The object built above is discarded in favour of the search result.
            Resultados = Categ.Busca_uma_Categoria(rodapeCodigoMicroCategoria.Text)

            textoDesignacao.Text = Resultados.Designacao
            ' If setting the combo text fires its selection handler, the next two lines still
            ' overwrite the expiry and code it wrote with the stored category's own values.
            comboSuperCategoria.Text = Resultados.Nome_Super_Categoria
            selectorEspiracao.Checked = Resultados.Expira
            rodapeCodigoSuperCategoria.Text = Resultados.Codigo_Super_Categoria

        End If
    End Sub

    Private Sub CADASTRAR_OU_ACTUALIZAR()

        Dim Designacao50 As String = textoDesignacao.Text
        Dim COD_Super_Cat As String = rodapeCodigoSuperCategoria.Text

        ' Only "" and a single space are rejected, so "  " (two spaces) passes.
        If (textoDesignacao.Text <> "" And textoDesignacao.Text <> " ") Then
            'Continua se não houver nenhuma duplicidade
            Dim EXISTE_DUPLICIDADE As Boolean = Me.EXISTE_DUPLICIDADE
            If EXISTE_DUPLICIDADE = False Then
                'Se a categoria já existe, ela será actualizaza.
                'Caso contrário será feita uma nova inserção 
                If rodapeCodigoMicroCategoria.Text <> "Novo" And rodapeCodigoMicroCategoria.Text <> "" Then
                    Dim Categ As New CategoriaProdutos22(rodapeStringDeConexao.Text)
                    ' The comment column is always saved as "Sem comentário" here.
                    Dim Actualizou As Boolean = Categ.ACTUALIZAR(rodapeCodigoMicroCategoria.Text, textoDesignacao.Text, "Sem comentário", selectorEspiracao.Checked, COD_Super_Cat)
                    If Actualizou Then
                        Dim Mensagem12 As String = "CATEGORIA ACTUALIZADA COM SUCESSO!"
                        MessageBox.Show(Mensagem12, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Close()
                    Else
                        Dim Mensagem2 As String = "A operação não foi bem sucedida!" & vbNewLine & "Tente novamente."
                        MessageBox.Show(Mensagem2, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If
                Else

                    Dim Expira11 As Boolean = selectorEspiracao.Checked
                    Dim Designacao11 As String = textoDesignacao.Text
                    Dim categ As New CategoriaProdutos22(rodapeStringDeConexao.Text)
                    ' A non-empty returned string is taken as success.
                    Dim CategoriaAdicionada As String = categ.ADICIONAR1(Designacao11, "Sem Comentário", Expira11, COD_Super_Cat)

                    If CategoriaAdicionada.Length > 0 Then
                        Dim Mensagem11 As String = "CATEGORIA ADICIONADA COM SUCESSO!"
                        MessageBox.Show(Mensagem11, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' Stores the new name where a calling form can read it after this dialog
                        ' closes.
                        Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO(Designacao11)
                        Close()
                    Else
                        Dim Mensagem21 As String = "A operação não foi bem sucedida!" & vbNewLine & "Tente novamente."
                        MessageBox.Show(Mensagem21, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If

                End If

                ' Reached only after a successful update or insert, since both failure branches
                ' return.
                Me.Close()

            Else

                Dim Mensagem4 As String = "A categoria " + UCase(Designacao50) + " já existe no sistema!" & vbNewLine & vbNewLine & "Por favor, informe uma outra designação."

                MessageBox.Show(Mensagem4, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ' Focus returns to the name box so the user can type immediately.
            MessageBox.Show("Você deve informar o nome da Categoria!")
            textoDesignacao.Focus()
        End If

    End Sub

    Private Sub CONTROLO_GERAL()

        ' The super-category controls are made visible before the lists are filled.
        comboSuperCategoria.Visible = True
        Label2.Visible = True
        botaoSuperCategoria.Visible = True

        LISTAR_SUPER_CATEGORIAS()
        BUSCAR_E_ESCREVER_UMA_CATEGORIA(rodapeCodigoMicroCategoria.Text)

    End Sub

    Private Sub F02MicroCategoriaN3_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' The footer shows only when the test label reads as True, and CBool throws if its text is
        ' not convertible.
        rodape.Visible = CBool(rodapeEstamosEmTeste.Text)
        CONTROLO_GERAL()

    End Sub

    Private Sub botaoAdd_Click(sender As Object, e As EventArgs) Handles botaoAdd.Click
        Me.Close()
    End Sub

    Private Function EXISTE_DUPLICIDADE() As Boolean
        Dim Categ As New CategoriaProdutos22(rodapeStringDeConexao.Text)
        Dim Designacao50 As String = textoDesignacao.Text
        ' Both the current category code and the typed name go to the lookup.
        Dim JaExisteCategoria As Boolean = Categ.JA_EXISTE_CATEGORIA_COM_ESTE_NOME(rodapeCodigoMicroCategoria.Text, Designacao50)

        If JaExisteCategoria = True Then
            ' Red text plus the legend mark a duplicate name while typing.
            textoDesignacao.ForeColor = Color.Red
            legendaNenhumaCategoria.Visible = True
        Else
            textoDesignacao.ForeColor = Color.Black
            legendaNenhumaCategoria.Visible = False
        End If

        Return JaExisteCategoria
    End Function

    Private Sub BunifuThinButton21_Click(sender As Object, e As EventArgs) Handles BunifuThinButton21.Click

        CADASTRAR_OU_ACTUALIZAR()

    End Sub

    Private Sub textoDesignacao_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Chr(13) is the Enter key.
        If e.KeyChar = Chr(13) Then
            CADASTRAR_OU_ACTUALIZAR()
        End If

    End Sub

    Private Sub comboSuperCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboSuperCategoria.SelectedIndexChanged
        Dim COD_Super_Categoria As String
        Dim Produto As New ProdutoSuperCategoria22(rodapeStringDeConexao.Text)

        ' The code is looked up by the displayed name, not by list position.
        COD_Super_Categoria = Produto.BUSCAR_CODIGO_DE_CATEGORIA(comboSuperCategoria.Text)
        rodapeCodigoSuperCategoria.Text = COD_Super_Categoria

        ' The expiry default follows the chosen super category.
        selectorEspiracao.Checked = Produto.ESTE_TIPO_DE_PRODUTO_EXPIRA(comboSuperCategoria.Text)

    End Sub

    Private Sub botaoSuperCategoria_Click(sender As Object, e As EventArgs) Handles botaoSuperCategoria.Click

        ' Clearing the shared value first means an empty value after the dialog shows nothing was
        ' added.
        Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO("")

        Dim Form As New F02SuperCategoriaProdutoN3
        ' "Novo" sends the dialog its new-record code, the same convention this form uses.
        Form.rodapeCodigoSuperCategoria.Text = "Novo"
        Form.rodapeStringDeConexao.Text = rodapeStringDeConexao.Text
        Form.ShowDialog()

        ' A non-empty value means the dialog stored a new name, so the list is reloaded and that
        ' name selected.
        If Aplicacao.BUSCAR_CODIGO_DO_MOMENTO() <> "" Then
            LISTAR_SUPER_CATEGORIAS()
            comboSuperCategoria.Text = Aplicacao.BUSCAR_CODIGO_DO_MOMENTO()
        End If

    End Sub

    Private Sub textoDesignacao_KeyPress_1(sender As Object, e As KeyPressEventArgs) Handles textoDesignacao.KeyPress
        If e.KeyChar = Chr(13) Then
            CADASTRAR_OU_ACTUALIZAR()
        End If
    End Sub

    Private Sub textoDesignacao_TextChanged(sender As Object, e As EventArgs) Handles textoDesignacao.TextChanged
        ' Called only for its colouring and legend effects; the result is discarded.
        EXISTE_DUPLICIDADE()
    End Sub
End Class
