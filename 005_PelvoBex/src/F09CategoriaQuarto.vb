''' <summary>
''' Lists room categories in a grid, each with its number of services, and lets the user create,
''' edit or delete a category or open the services menu for one. Two panels take turns:
''' MOSTRAR_ESCONDER(True) shows the editing panel and hides the top container, and False does the
''' reverse. Editing loads a record into the text boxes and puts its code in rodapeCodigoCategoria.
''' GRAVAR reads that label back to choose between update and insert, so it is the state shared
''' between loading and saving. Grid column 1 holds the category code and column 3 the service
''' count, and the edit, delete and service actions read the selected row by these indices.
''' </summary>
Public Class F09CategoriaQuarto
    ' INSTANCIAR CLASSES QUE VAMOS USAR NO CONTROLO DE DADOS
    Dim dd As New Lanrobex.CategoriaQuarto7(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Used only to count the services of each category while the grid is filled.
    ''' </summary>
    Dim dkdk As New Lanrobex.ServicosDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dkdkDDDD As New Lanrobex.Quarto14(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''  FUNCOES IMPORTANTES
    '' CARREGAR AS TABELAS
    ''  CARREGAR TABELA DE DADOS GERAL 
    Private Sub CARREGAR_TABELA_GERAL()
        Dim LISTA As New List(Of Lanrobex.CategoriaQuarto7)
        ' The empty list created above is replaced by the list this call returns.
        LISTA = dd.LISTAR_TODAS_CATEGORIAS()
        ' Rows are cleared first so that a reload rebuilds the grid instead of appending duplicate
        ' rows.
        Tabela2.Rows.Clear()
        Dim cont As Integer = 0
        For Each a As Lanrobex.CategoriaQuarto7 In LISTA
            cont = cont + 1
            Dim COD As String = a.Codigo_Categoria
            Dim DESIG As String = a.Designacao
            ' One count query runs per category, so filling the grid costs one extra call for each
            ' row.
            Dim QTD_SERVICOS As Integer = dkdk.QUANTOS_SERVICOS_TEM_ESTA_CATEGORIA(a.Codigo_Categoria)
            ' cont is a 1-based running position, so the first row gets 1 and the third gets 3. It
            ' is passed with a length argument of 2 and is only a display ordinal, not the stored
            ' code.
            Dim ORD As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(cont, 2)
            '   <EXIBINDO OS REGISTOS NO DataGridView>
            Tabela2.Rows.Add(ORD, COD, DESIG, QTD_SERVICOS)
            '   </EXIBINDO OS REGISTOS NO DataGridView/>
        Next
        ' No row starts selected, so edit, delete and service actions refuse until the user picks
        ' exactly one row.
        Tabela2.ClearSelection()
    End Sub
    ''  CARREGAR TABELA DE DADOS COM FILTRAGEM DE DADOS POR NOME 
    Private Sub CARREGAR_TABELA_POR_NOME()
        Dim LISTA As New List(Of Lanrobex.CategoriaQuarto7)
        ' Same fill as the general load, except the list is filtered by the text in the search
        ' box.
        LISTA = dd.LISTAR_TODAS_CATEGORIAS_por_nome(Me.textoPesquisa.Text)
        Tabela2.Rows.Clear()
        Dim cont As Integer = 0
        For Each a As Lanrobex.CategoriaQuarto7 In LISTA
            cont = cont + 1
            Dim COD As String = a.Codigo_Categoria
            Dim DESIG As String = a.Designacao
            Dim QTD_SERVICOS As Integer = dkdk.QUANTOS_SERVICOS_TEM_ESTA_CATEGORIA(a.Codigo_Categoria)
            Dim ORD As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(cont, 2)
            '   <EXIBINDO OS REGISTOS NO DataGridView>
            Tabela2.Rows.Add(ORD, COD, DESIG, QTD_SERVICOS)
            '   </EXIBINDO OS REGISTOS NO DataGridView/>
        Next
        Tabela2.ClearSelection()
    End Sub
    '' BUSCAR DADOS NO BANCOD DE DADOS E ESCREVER NO FORMULÁRIO
    Private Sub BUSCAR_E_ESCREVER(ByVal CodigoCategoria50 As String)
        Dim dd As New Lanrobex.CategoriaQuarto7(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The record is fetched by code, and the returned object replaces the one just
        ' constructed.
        dd = Me.dd.BUSCAR_UMA_CATEGORIA_POR_CODIGO(CodigoCategoria50)
        Me.textoDesignacao.Text = dd.Designacao
        Me.textoResumoParaLegenda.Text = dd.DescricaoResumo
        ' Writing the real code here makes the next GRAVAR update this record instead of inserting
        ' a new one.
        Me.rodapeCodigoCategoria.Text = dd.Codigo_Categoria
    End Sub
    ''  MOSTRAR_ESCONDER DADOS E TABELA
    Private Sub MOSTRAR_ESCONDER(ByVal Codigo50 As Boolean)
        ' The two containers always get opposite visibility, so exactly one panel is shown.
        Me.contentorCentralCONTEUDO.Visible = Codigo50
        Me.contentorTOPO.Visible = Not Codigo50
    End Sub
    '' Validar formulário
    Private Function VALIDAR_FORMULARIO() As Object
        Dim erro As Boolean = False
        ' Returns False on every call, whatever the form holds.
        Return erro
    End Function
    '' gravr dados
    Private Sub GRAVAR()
        ' Holds either "Novo" from PREPARAR_PARA_NOVO_REGISTO or a real code from
        ' BUSCAR_E_ESCREVER. The branch below compares it after UCase, so "Novo" matches "NOVO".
        Dim COD As String = Me.rodapeCodigoCategoria.Text
        Dim DESCRICAO As String = Me.textoResumoParaLegenda.Text
        ' An empty name or one made only of blank characters is rejected.
        If textoDesignacao.Text.Trim() = "" Then
            '   EXIBINDO ALERTA DE VALIDCAO
            Dim mensagemDeEstado As String = EU2.Adjectivo + "Por favor inform o nome da categoria"
            MessageBox.Show(mensagemDeEstado, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            '   COLOCAR FOCO NO CAMPO NOME
            Me.textoDesignacao.Focus()
        Else
            ' < GRAVAÇÃO DE DADOS>
            If UCase(COD) <> "NOVO" Then
                '   ATUALISAR  
                Dim DADOS_OK As Boolean = dd.ACTUALIZAR1(COD, Me.textoDesignacao.Text, DESCRICAO, "Sem comentário")
                ' ACTUALIZAR1 reports success as a Boolean, and the fourth argument is always the
                ' fixed comment text.
                If DADOS_OK Then
                    Dim mensagemDeEstado As String = "DADOS GRAVADOS COM SUCESSO!"
                    MessageBox.Show(mensagemDeEstado, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    '   Mostrar Tabela de dados
                    Me.MOSTRAR_ESCONDER(False)
                Else
                    ' On failure the editing panel stays open with the typed values so the user
                    ' can retry. The grid is still reloaded after either branch.
                    Dim mensagemDeEstado = "Não foi possível actualizar os dados!" & vbNewLine & "Verifique os dados e tente novamente."
                    MessageBox.Show(mensagemDeEstado, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Else
                '   ADICIONAR NOVO          
                Dim DADOS_OK As String = dd.ADICIONAR1(Me.textoDesignacao.Text, DESCRICAO, "Sem Comentário")
                ' ADICIONAR1 returns a string, and any non-empty value counts as success and is
                ' taken as the new category's code.
                If DADOS_OK.Length > 0 Then
                    Dim mensagemDeEstado As String = "DADOS GRAVADOS COM SUCESSO!"
                    MessageBox.Show(mensagemDeEstado, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The new name and code are left in Moduloteste after a successful insert.
                    Moduloteste.String_do_momento = Me.textoDesignacao.Text
                    Moduloteste.Codigo_do_momento = DADOS_OK
                    '   Mostrar Tabela de dados
                    Me.MOSTRAR_ESCONDER(False)
                Else
                    Dim mensagemDeEstado = "Não foi possível gravar os dados!" & vbNewLine & "Verifique os dados e tente novamente."
                    MessageBox.Show(mensagemDeEstado, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
            ' </ GRAVAÇÃO DE DADOS>
            CARREGAR_TABELA_GERAL()
        End If
    End Sub
    '' FUNCOES MENOS IMPORTANTES
    Private Sub PREPARAR_AMBIENTE()
        ' Both adjustment containers copy the search container's background so the search area
        ' looks like one block.
        contentorAjustePesquisa1.BackColor = contentorPesquisa.BackColor
        contentorAjustePesquisa2.BackColor = contentorPesquisa.BackColor
    End Sub
    Private Sub F09CategoriaQuarto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer that shows the current code is visible only when the test flag is set.
        Me.rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        PREPARAR_AMBIENTE()
        ' The grid is filled once when the form opens. Later reloads happen only after saves,
        ' deletions or closing the services menu.
        CARREGAR_TABELA_GERAL()
    End Sub
    '' EDITAR REGISTO
    Private Sub EDITAR_ESTE_REGISTO11()
        ' Exactly one selected row is required, and any other count only shows a notice.
        If Tabela2.SelectedRows.Count = 1 Then
            ' Column 1 of the selected row is the category code written by the grid loaders.
            Dim COD As String = Tabela2.SelectedRows(0).Cells(1).Value
            BUSCAR_E_ESCREVER(COD)
            MOSTRAR_ESCONDER(True)
        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub GERIR_CATEGORIAS()
        If Tabela2.SelectedRows.Count = 1 Then
            Dim CodCategoria As String = Tabela2.SelectedRows(0).Cells(1).Value
            ' The code is handed to the services form through its footer label before that form is
            ' shown.
            Dim FRM As New F17MenuServicoDoQuarto()
            FRM.rodapeCodigoCategoria.Text = CodCategoria
            ' ShowDialog blocks until the services form closes, so the reload below runs
            ' afterwards and picks up changed service counts.
            FRM.ShowDialog()
            ' A TABELA SERÁ REGARREGADA DEPOIS DE FECHAR O MENU DE SERVICOS
            CARREGAR_TABELA_GERAL()
        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    '' EXCLUIR REGISTO
    Private Sub EXCLUIR_REGISTO11()
        If Tabela2.SelectedRows.Count = 1 Then
            Dim CodCategoria As String = Tabela2.SelectedRows(0).Cells(1).Value
            ' Answering No ends the action without any change.
            If MessageBox.Show("Tem certeza de que deseja excluir esta categoria?", "Confirmação de remoção de ctegorias", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                '   BUSCAR A QUANTIDADE DE SERVICOS
                Dim QUANTIDADE_DE_QUARTOS As Integer = Tabela2.SelectedRows(0).Cells(3).Value
                ' The count comes from column 3 of the grid as it was last loaded, not from a new
                ' query. Only a count below 1 allows deletion. For example, a row showing 2 is
                ' refused and the message shows "(2)".
                If QUANTIDADE_DE_QUARTOS < 1 Then
                    Dim DADOS_OK As Boolean = dd.EXCLUIR(CodCategoria)
                    If DADOS_OK Then
                        Dim mensagemDeEstado As String = "O REGISTO FOI EXCLUÍDO!"
                        MessageBox.Show(mensagemDeEstado, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CARREGAR_TABELA_GERAL()
                    Else
                        Dim mensagemDeEstado = "Não foi possível excluir o registo!" & vbNewLine & "Por favor tente novamente."
                        MessageBox.Show(mensagemDeEstado, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Else
                    '   EXIBINDO ALERTA DE VALIDACAO
                    Dim mensagemDeEbro As String = "Não é possível excluir esta categoria de viatura!"
                    ' The integer count is turned into text by the & concatenation.
                    Dim MensagemDeEstado2 As String = "Por esta categoria possui (" & QUANTIDADE_DE_QUARTOS & ") viaturas registadas."
                    Dim MensagemFinal As String = mensagemDeEbro + vbNewLine & vbNewLine & MensagemDeEstado2
                    MessageBox.Show(MensagemFinal, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End If
        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' The panel is shown first and then the fields are cleared, so the user always starts from
    ''' empty boxes.
    ''' </summary>
    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        MOSTRAR_ESCONDER(True)
        Me.textoDesignacao.Text = ""
        Me.textoResumoParaLegenda.Text = ""
        ' "Novo" makes GRAVAR insert instead of update. The description box is cleared here too.
        Me.rodapeCodigoCategoria.Text = "Novo"
    End Sub

    Private Sub botaoNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    Private Sub botaoEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEditar.Click
        EDITAR_ESTE_REGISTO11()
    End Sub

    Private Sub botaoGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoGravar.Click
        GRAVAR()
    End Sub

    ''' <summary>
    ''' Double-clicking edits the row that is currently selected, which the click normally selects.
    ''' </summary>
    Private Sub Tabela2_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela2.CellDoubleClick
        EDITAR_ESTE_REGISTO11()
    End Sub

    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar.Click
        ' Cancel only switches panels. The text boxes keep their values until the next edit or new
        ' record overwrites them.
        MOSTRAR_ESCONDER(False)
    End Sub

    ''' <summary>
    ''' Same delete action as the context menu item.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        EXCLUIR_REGISTO11()
    End Sub

    Private Sub GerirServiçosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GerirServiçosToolStripMenuItem.Click
        GERIR_CATEGORIAS()
    End Sub

    Private Sub EditarEsteBancoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditarEsteBancoToolStripMenuItem.Click
        EDITAR_ESTE_REGISTO11()
    End Sub

    Private Sub ExcluirEsteBancoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcluirEsteBancoToolStripMenuItem.Click
        EXCLUIR_REGISTO11()
    End Sub

    ''' <summary>
    ''' Opens the services menu for the selected category, the same as the context menu item.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        GERIR_CATEGORIAS()
    End Sub
End Class
