''' <summary>
''' A Windows Forms window for adding or editing a raw-material record, using the footer label
''' rodapeCodigoMatPri as its mode flag: "Novo" means a new record, any other text is a code to load
''' when the form opens. Picking a category fills the footer labels with the parent sub-account, the
''' next free numbering and the composed child sub-account. Saving a new record first creates that
''' child sub-account through rrF and then the raw-material row through dd, which refers to it.
''' Editing sends only designation and observation, then closes the window.
''' </summary>
Public Class F014MateriaPrima

    Dim rrP As New Lanrobex.SubContaPAI(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim rrF As New Lanrobex.SubContaFILHO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dd As New Lanrobex.MateriaPrima(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


    Private Sub BUSCAR_E_ESCREVER_UM_IMOBILIZADO()
        If rodapeCodigoMatPri.Text <> "Novo" Then

            Dim vv As String = rodapeCodigoMatPri.Text
            Dim dados As New Lanrobex.MateriaPrima(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            dados = dd.BUSCAR_UM_TIPO_DE_MATERIA_PRIMA(vv)

            rodapeCodigoMatPri.Text = dados.Codigo_Materia_Prima
            textoDesignacao.Text = dados.Designacao

            ' The stored parent sub-account number is shown as its designation; the combo text is
            ' set here before LISTAR_CATEGORIAS fills the items.
            comboCategoria.Text = rrP.BUSCAR_DESIGNACAO_DA_CONTA_POR_CONTA(dados.Sub_Conta_pai_da_Categoria)

            textoObservacao.Text = dados.Observacao

        End If
    End Sub

    Private Sub LIMPAR_FORMULARIO()

        rodapeCodigoMatPri.Text = ""
        textoDesignacao.Text = ""
        comboCategoria.Text = ""
        textoObservacao.Text = "Sem comentário"

        textoObservacao.ForeColor = Color.Gray

        rodapeNumeracaoNovaConta.Text = "Vazio"
        rodapeSubContaCategoria.Text = "Vazio"
        rodapeSubConteDeRegisto.Text = "Vazio"

        ' Setting "Novo" after clearing puts the form back in add mode, so the next save creates
        ' another record.
        rodapeCodigoMatPri.Text = "Novo"

    End Sub

    Private Sub ADICIONAR_UM_MATERIA_PRIMA()

        Dim _Designacao As String = textoDesignacao.Text
        Dim _SubContaPAI As String = rodapeSubContaCategoria.Text
        Dim _SubContaFilho As String = rodapeSubConteDeRegisto.Text

        ' The child sub-account gets the material's designation with a "M. Prima-" prefix.
        Dim _DesignacaoF As String = "M. Prima-" & textoDesignacao.Text
        ' Requires a category to have been chosen first; the save handler checks the footer
        ' holds a number before calling this.
        Dim _Numeracao As Integer = CInt(rodapeNumeracaoNovaConta.Text)

        ' The child sub-account must exist before the raw-material row that points to it through
        ' _SubContaFilho.
        rrF.ADD(_SubContaPAI, _SubContaFilho, _DesignacaoF, "Devedora", _Numeracao, VARIAVEIS_DE_CONEXAO.dalbenia.Estamos_em_programacao)

        Dim _Observação As String = textoObservacao.Text

        ' If the user never typed an observation, the placeholder "Sem comentário" is what gets
        ' saved.
        dd.ADICIONAR_TIPO_DE_MAT_PRI(_SubContaPAI, _Designacao, _Observação, _SubContaFilho)

    End Sub


    Private Sub ACTUALIZAR_UM_IMOBILIZADO()

        Dim _CodigoAlfanumerico As String = rodapeCodigoMatPri.Text
        Dim _Designacao As String = textoDesignacao.Text
        Dim _Observação As String = textoObservacao.Text

        dd.ACTUALIZAR_SO_DESIGNAÇÃO_E_OBSERVAÇÃO(_CodigoAlfanumerico, _Designacao, _Observação)

    End Sub

    Private Sub F014MateriaPrima_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        BUSCAR_E_ESCREVER_UM_IMOBILIZADO()
        LISTAR_CATEGORIAS()

    End Sub

    Private Sub LISTAR_CATEGORIAS()

        comboCategoria.Items.Clear()

        Dim my_Nomes_Categorias As New List(Of String)

        ' The same group argument 22 is used by the lookup in comboCategoria_SelectedIndexChanged,
        ' so listed names resolve back to their accounts.
        my_Nomes_Categorias = rrP.LISTAR_NOMES_DE_SUB_CONTAS_PAI(22)

        For Each item As String In my_Nomes_Categorias
            comboCategoria.Items.Add(item)
        Next

    End Sub

    Private Sub Button1_Click_1(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        Close()

    End Sub

    Private Sub botaoGuardar_Click(sender As System.Object, e As System.EventArgs) Handles botaoGuardar.Click

        If rodapeCodigoMatPri.Text = "Novo" Then

            Dim _NumeracaoValida As Integer
            ' The footer shows "Vazio" until a category is picked, so this check keeps CInt in
            ' ADICIONAR_UM_MATERIA_PRIMA from failing.
            If Not Integer.TryParse(rodapeNumeracaoNovaConta.Text, _NumeracaoValida) Then
                MessageBox.Show("Escolha uma categoria da lista.")
                Exit Sub
            End If

            ADICIONAR_UM_MATERIA_PRIMA()

        Else

            ACTUALIZAR_UM_IMOBILIZADO()


            ' Only the edit path closes the window; after an add it stays open and is cleared for
            ' the next entry.
            Close()

        End If

        LIMPAR_FORMULARIO()

    End Sub

    Private Sub comboCategoria_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboCategoria.SelectedIndexChanged

        Dim _NumConta As String = rrP.BUSCAR_CONTA_POR_DESIGNACAO(comboCategoria.Text, 22)

        rodapeSubContaCategoria.Text = _NumConta

        ' In edit mode only the parent footer changes, and the update does not send it.
        If rodapeCodigoMatPri.Text = "Novo" Then

            Dim _numeracao As Integer = rrF.BUSCAR_NUMERACAO_NOVA(_NumConta)
            ' For example, parent "3.2" with numbering 5 gives child sub-account "3.2.5".
            Dim _SubContadeRegisto As String = _NumConta & "." & CStr(_numeracao)

            rodapeSubConteDeRegisto.Text = _SubContadeRegisto
            rodapeNumeracaoNovaConta.Text = CStr(_numeracao)

        End If

    End Sub

    Private Sub textoObservacao_MouseLeave(sender As Object, e As System.EventArgs) Handles textoObservacao.MouseLeave

        ' An empty box or one still holding the placeholder shows the grey placeholder again;
        ' anything else is real text shown in black.
        If textoObservacao.Text = "" Or textoObservacao.Text = "Sem comentário" Then

            textoObservacao.Text = "Sem comentário"
            textoObservacao.ForeColor = Color.Gray

        Else
            textoObservacao.ForeColor = Color.Black
        End If

    End Sub

    Private Sub textoObservacao_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles textoObservacao.MouseClick

        ' Clicking removes the placeholder so the user types into an empty box.
        If textoObservacao.Text = "" Or textoObservacao.Text = "Sem comentário" Then

            textoObservacao.Text = ""

            textoObservacao.ForeColor = Color.Black

        End If

    End Sub

End Class
