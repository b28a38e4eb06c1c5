' A Windows Forms dialog that loads, adds or updates one product micro-category (a designation and
' an expiry flag) through ProdutoMicroCategoria22, taking the connection string and current
' category code from footer labels. A footer code of "Novo" means a new record; any other code is
' loaded when the form opens and updated on save. A save starts from the save button or from Enter
' in the designation box. It passes a length check and a database duplicate check, reports the
' result, and on success passes the designation to Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO and
' closes. The duplicate check also runs on every text change to flag the name in red.
Imports Torvalor
Imports System.Data.OleDb

Public Class F02MicroCategoriaProdutoSoN1

    ''' <summary>
    ''' For an existing code, fills the designation box and expiry checkbox from the looked-up
    ''' record. It then writes the returned code back into the footer, so the footer holds what the
    ''' store returned.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER_UMA_CATEGORIA()

        If rodapeCodigoMicroCategoria.Text <> "Novo" Then

            Dim Categoria_procurada = New ProdutoMicroCategoria22(rodapeStringDeConexao.Text)
            Dim Categoria_Recebida = New ProdutoMicroCategoria22(rodapeStringDeConexao.Text)

            Categoria_Recebida = Categoria_procurada.Busca_uma_Categoria_por_codigo(rodapeCodigoMicroCategoria.Text)

            textoDesignacao.Text = Categoria_Recebida.Designacao
            selectorEspiracao.Checked = Categoria_Recebida.Expira
            rodapeCodigoMicroCategoria.Text = Categoria_Recebida.Codigo_micro_Categoria

        End If
    End Sub
    ''' <summary>
    ''' Requires at least three characters ("AB" is rejected, "ABC" passes), then blocks duplicates.
    ''' The footer code chooses between ACTUALIZAR (existing code) and ADICIONAR ("Novo"). The form
    ''' closes only when the store reports success.
    ''' </summary>
    Private Sub CADASTRAR_OU_ACTUALIZAR()
        Dim designacao As String = textoDesignacao.Text

        If designacao.Length > 2 Then

            Dim existeDuplicidade As Boolean = EXISTE_DUPLICIDADE()

            If existeDuplicidade = False Then

                Dim CATEGORIA_DE_PRODUTO = New ProdutoMicroCategoria22(rodapeStringDeConexao.Text)
                ' The same "0" is passed as the last argument to both ACTUALIZAR and ADICIONAR.
                Dim VALOR_DEFAULT As String = "0"

                Dim Codigo_recebido As String
                If textoDesignacao.Text <> "" And textoDesignacao.Text <> " " Then

                    If rodapeCodigoMicroCategoria.Text <> "Novo" Then


                        Dim EXPIRA As Boolean = selectorEspiracao.Checked
                        Dim CodMicroCat As String = rodapeCodigoMicroCategoria.Text
                        Dim MicroCategoriaDesignacao = textoDesignacao.Text

                        ' ACTUALIZAR signals success with a Boolean. On False the form stays open
                        ' with its values intact so the user can try again.
                        Dim Resultado As Boolean = CATEGORIA_DE_PRODUTO.ACTUALIZAR(CodMicroCat, MicroCategoriaDesignacao, "Sem comentário", EXPIRA, VALOR_DEFAULT)

                        If Resultado = True Then
                            Dim REPORTAR As String = "CATEGORIA ACTUALIZADA COM SUCESSO!"
                            MessageBox.Show(REPORTAR, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO(MicroCategoriaDesignacao)
                            Close()
                        Else
                            Dim Reportar2 As String = "A operação não foi bem sucedida!" & vbCrLf & "Tente novamente."

                            MessageBox.Show(Reportar2, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                    Else

                        Dim EXPIRA As Boolean = selectorEspiracao.Checked
                        Dim MicroCategoriaDesignacao = textoDesignacao.Text
                        ' ADICIONAR returns the new code as a string, and an empty string is
                        ' treated as failure.
                        Codigo_recebido = CATEGORIA_DE_PRODUTO.ADICIONAR(MicroCategoriaDesignacao, "Sem Comentário", EXPIRA, VALOR_DEFAULT)


                        If Codigo_recebido.Length > 0 Then
                            Dim REPORTAR As String = "CATEGORIA ADICIONADA COM SUCESSO!"
                            MessageBox.Show(REPORTAR, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO(MicroCategoriaDesignacao)
                            Close()
                        Else
                            Dim Reportar2 As String = "A operação não foi bem sucedida!" & vbCrLf & "Tente novamente."

                            MessageBox.Show(Reportar2, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                    End If


                Else
                    MessageBox.Show("Você deve informar o nome da Categoria!")
                    textoDesignacao.Focus()
                    Exit Sub

                End If
            Else

                ' The message shows the designation upper-cased, so "bebidas" appears as
                ' "BEBIDAS".
                Dim reportar As String = "A categoria " & UCase(designacao) & " já existe no sistema!" & vbCrLf & vbCrLf & "Por favor, informe uma outra designação."
                MessageBox.Show(reportar, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

        Else
            Dim Reportar As String = "Por favor Escrva o nome da sub-categoria!"
            MessageBox.Show(Reportar, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If


    End Sub
    ''' <summary>
    ''' The label text is implicitly converted to Boolean, so the footer is shown only when
    ''' rodapeEstamosEmTeste holds a value that converts to True, such as "True".
    ''' </summary>
    Private Sub F02MicroCategoriaProdutoSoN1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rodape.Visible = rodapeEstamosEmTeste.Text
        BUSCAR_E_ESCREVER_UMA_CATEGORIA()

        BUSCAR_E_ESCREVER_UMA_CATEGORIA()

    End Sub
    ''' <summary>
    ''' Closes the dialog without saving anything.
    ''' </summary>
    Private Sub botaoAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdd.Click

        Me.Close()

    End Sub
    Private Sub BunifuThinButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BunifuThinButton21.Click

        ' Applies the same three-character minimum before calling the save routine, with its own
        ' wording of the error. Saving with Enter relies only on the check inside the save
        ' routine.
        If textoDesignacao.Text.Length > 2 Then
            CADASTRAR_OU_ACTUALIZAR()
        Else
            '--------------------------------------------------------------------------------------------------
            Dim Reportar As String = "Por favor Escreva um nome válida para a categoria!"
            MessageBox.Show(Reportar, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
            '--------------------------------------------------------------------------------------------------

        End If

    End Sub
    Private Sub textoDesignacao_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If e.KeyChar = Chr(13) Then CADASTRAR_OU_ACTUALIZAR()

    End Sub
    Private Sub textoDesignacao_KeyPress_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoDesignacao.KeyPress
        ' Character 13 is Enter, so pressing Enter in the designation box saves.
        If e.KeyChar = Chr(13) Then CADASTRAR_OU_ACTUALIZAR()
    End Sub
    ''' <summary>
    ''' Sends the footer code and the typed designation to the store. It also updates the UI as a
    ''' side effect: red text and a visible warning label for a duplicate, black text and a hidden
    ''' label otherwise. The flag is returned so the save can stop.
    ''' </summary>
    Private Function EXISTE_DUPLICIDADE() As Boolean

        Dim Object_SeccoesServer As New ProdutoMicroCategoria22(rodapeStringDeConexao.Text)
        Dim RESULTADO As Boolean
        Dim DESIGNACAO As String = textoDesignacao.Text
        RESULTADO = Object_SeccoesServer.JÁ_EXISTE_UMA_MICRO_CATEGORIA_COM_ESTE_NOME(rodapeCodigoMicroCategoria.Text, DESIGNACAO)
        If RESULTADO = True Then
            textoDesignacao.ForeColor = Color.Red
            legendaNenhumaCategoria.Visible = True
        Else
            textoDesignacao.ForeColor = Color.Black

            legendaNenhumaCategoria.Visible = False
        End If

        Return RESULTADO

    End Function
    Private Sub textoDesignacao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDesignacao.TextChanged

        ' Runs one database query on every change to the text, including when the load step fills
        ' the box.
        EXISTE_DUPLICIDADE()

    End Sub

End Class
