''' <summary>
''' Adds or edits one product category through CategoriaProdutos22, reading the connection string,
''' the category code and a test flag from footer text boxes. On load it shows the footer only when
''' the test flag converts to True, and it fills the designation and expiry controls when the footer
''' code points to an existing category. Every edit of the designation runs the duplicate-name
''' check, which recolours the text and toggles a legend. Saving runs that check again and then
''' updates or inserts depending on the footer code. The form closes only after a successful save.
''' </summary>
Public Class F02MicroCategoriaProdutoSoN2

#Region "BUSCAR UMA CATEGORIA PELO CÓDIGO ARMAZENADO EM RODAPE"
    Private Sub BUSCAR_E_ESCREVER_UMA_CATEGORIA()

        ' "Novo" or an empty code means a new category, so nothing is loaded and the controls stay
        ' blank.
        If ((Me.rodapeCodigoMicroCategoria.Text <> "Novo") And (Me.rodapeCodigoMicroCategoria.Text <> "")) Then
            Dim Dao_Categoria As CategoriaProdutos22 = New CategoriaProdutos22(Me.rodapeStringDeConexao.Text)
            Dim objecto As New CategoriaProdutos22(Me.rodapeStringDeConexao.Text)
            ' The returned object replaces the instance made just above, and its Designacao and
            ' Expira values fill the two controls.
            objecto = Dao_Categoria.Busca_uma_Categoria(Me.rodapeCodigoMicroCategoria.Text)


            Me.textoDesignacao.Text = objecto.Designacao
            Me.selectorEspiracao.Checked = objecto.Expira
        End If


    End Sub
#End Region

#Region "CADASTRAR NOVOS PRODUTOS"
    Private Sub CADASTRAR_OU_ACTUALIZAR()
        Dim nomeDaCategoria As String = Me.textoDesignacao.Text
        ' The super-category code is fixed at "0" and goes to both the update call and the insert
        ' call.
        Dim codigoSuperCategoria As String = "0"
        Dim destino_categoria As Boolean

        ' Only an empty name and a single space are rejected here; a name of two spaces, for
        ' example, passes to the duplicate check.
        If (nomeDaCategoria <> "") And (nomeDaCategoria <> " ") Then
            ' The check runs again at save time, so a name typed without a TextChanged check still
            ' cannot be saved as a duplicate. It also refreshes the red text and the legend.
            destino_categoria = EXISTE_DUPLICIDADE() 'Recebe True ou False

            If destino_categoria = False Then
                ' As on load, "Novo" and an empty code add a new category; any other code, such as
                ' the one loaded for editing, takes the update path.
                If ((Me.rodapeCodigoMicroCategoria.Text <> "Novo") And (Me.rodapeCodigoMicroCategoria.Text <> "")) Then 'se for diferente a string é porque já tem categorias

                    Dim objecto As New CategoriaProdutos22(Me.rodapeStringDeConexao.Text)
                    Dim estado As Boolean = Me.selectorEspiracao.Checked
                    Dim operacao_actualizar_categoria As Boolean
                    ' The fixed comment "Sem comentário" is stored with the update. The call
                    ' returns True on success, and only then does the form close; on False it
                    ' stays open for a retry.
                    operacao_actualizar_categoria = objecto.ACTUALIZAR(Me.rodapeCodigoMicroCategoria.Text,
                                                                       Me.textoDesignacao.Text,
                                                                       "Sem comentário",
                                                                       estado,
                                                                       codigoSuperCategoria)

                    If operacao_actualizar_categoria = True Then
                        Dim mensagem As String = "CATEGORIA ACTUALIZADA COM SUCESSO!"
                        MessageBox.Show(mensagem, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    Else
                        Dim mensagem As String = "A operação não foi bem sucedida!" + vbNewLine +
                            "Tente novamente."
                        MessageBox.Show(mensagem, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Dim expira As Boolean = Me.selectorEspiracao.Checked
                    Dim nomeProvisorio As String = Me.textoDesignacao.Text

                    Dim cadastrar As New CategoriaProdutos22(Me.rodapeStringDeConexao.Text)
                    Dim operacao_Cadastrar_categoria As String
                    ' ADICIONAR1 returns a string, and any non-empty result counts as success in
                    ' the length test below.
                    operacao_Cadastrar_categoria = cadastrar.ADICIONAR1(nomeProvisorio,
                                                                        "Sem Comentário",
                                                                        expira,
                                                                        codigoSuperCategoria)
                    'Verificando se a operação acima foi sucedida com sucesso.
                    If operacao_Cadastrar_categoria.Length > 0 Then
                        Dim mensagem As String = "CATEGORIA ADICIONADA COM SUCESSO!"
                        MessageBox.Show(mensagem, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' The new category's name is handed to Aplicacao before the form closes,
                        ' so that call sees the name just saved.
                        Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO(nomeProvisorio)
                        Me.Close()
                    Else
                        Dim mensagem As String = "A operação não foi bem sucedida!" + vbNewLine +
                            "Tente novamente."
                        MessageBox.Show(mensagem, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Else
                ' The name is shown in upper case only in the message; the text box keeps what the
                ' user typed.
                MessageBox.Show("A categoria " + UCase(nomeDaCategoria) + " já existe no sistema!" + vbNewLine + vbNewLine +
                              "Por favor, informe uma outra designação.", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Você deve informar o nome da Categoria!")
            textoDesignacao.Focus()
        End If

    End Sub

    Private Function EXISTE_DUPLICIDADE() As Boolean
        'Ao acabar de escrever na Textbox, manda consultar a tabela Produtos via Categoria para 
        'validar se já existe a mesma;
        Dim objecto As New CategoriaProdutos22(Me.rodapeStringDeConexao.Text)
        Dim nome_da_categoria As String = Me.textoDesignacao.Text
        Dim codigoCategoria As String = Me.rodapeCodigoMicroCategoria.Text
        ' The current footer code is sent together with the typed name, so the query receives both
        ' values.
        Dim destino As Boolean = objecto.JA_EXISTE_CATEGORIA_COM_ESTE_NOME(codigoCategoria, nome_da_categoria)

        ' Red text with a visible legend marks a duplicate, and black text with a hidden legend
        ' marks a free name. The returned flag is what lets CADASTRAR_OU_ACTUALIZAR block the
        ' save.
        If destino = True Then
            Me.textoDesignacao.ForeColor = Color.Red
            Me.legendaNenhumaCategoria.Visible = True
        Else
            Me.textoDesignacao.ForeColor = Color.Black
            Me.legendaNenhumaCategoria.Visible = False
        End If
        Return destino
    End Function
#End Region

#Region "FORM LOAD"
    Private Sub F02MicroCategoriaProdutoSoN2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer text must convert to a Boolean. "True" shows the footer and "False" hides it,
        ' while text that does not convert raises an error when the form loads.
        Me.rodape.Visible = CBool(Me.rodapeEstamosEmTeste.Text)
        ' This runs after the footer visibility is set, so the category fields are filled before
        ' the user can type.
        BUSCAR_E_ESCREVER_UMA_CATEGORIA()
    End Sub
#End Region

#Region "CADASTRAR NOVAS CATEGORIAS"
    Private Sub BunifuThinButton21_Click(sender As Object, e As EventArgs) Handles BunifuThinButton21.Click
        CADASTRAR_OU_ACTUALIZAR()
    End Sub
#End Region

#Region "SALVAR COM ENTER"
    Private Sub textoDesignacao_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar = ChrW(Keys.Enter) Then
            CADASTRAR_OU_ACTUALIZAR()
        End If
    End Sub
#End Region

#Region "BOTÃO DESISTIR"
    ''' <summary>
    ''' The form closes with no save and no confirmation, and any typed changes are lost.
    ''' </summary>
    Private Sub botaoAdd_Click(sender As Object, e As EventArgs) Handles botaoAdd.Click
        Me.Close()
    End Sub
#End Region

#Region "PARA SABER SE JÁ EXISTE UMA MESMA CATEGORIA"

    Private Sub textoDesignacao_TextChanged(sender As Object, e As EventArgs) Handles textoDesignacao.TextChanged
        ' Each change to the text, including every keystroke, queries the database through the
        ' duplicate check; the returned flag is discarded here because only the visual cue
        ' matters.
        EXISTE_DUPLICIDADE()
    End Sub
#End Region

End Class
