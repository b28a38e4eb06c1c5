' Lets the user review and edit tax records through the Imposto data class: CARREGAR_TABELA_GERAL
' fills the grid from LISTAR_TODOS and colours each row by its status. EDITAR loads the selected
' tax into the top panel. botaoAdicionar_Click writes the changes back through Actualiar, and
' itemExcluir deactivates a tax instead of deleting it. The footer labels rodapeIdImposto and
' rodapeEstatico carry the selected code and the amount-or-rate mode from editing to saving, so
' EDITAR must run before a save.
Imports Lanrobex

Public Class FrmImpostosSujeitos


    ''' <summary>
    ''' Shared data access object used by every load, lookup, update and deactivation on this form.
    ''' </summary>
    Dim dd As New Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


    Private Sub PINTAR_TABELA_INSERCAO()
        Dim PadraoLinha As New DataGridViewCellStyle()



        ' Column 5 holds Estado, matching the order used in Rows.Add. The comparison ignores case,
        ' and any value other than "ACTIVO", such as "Inactivo", paints all seven cells red.
        For linha As Integer = 0 To Tabela.Rows.Count - 1

            '.............Agora para o estado..............
            Dim CampoEstado As Integer = 5
            Dim LinhaAtual As String
            Dim corPadrao As System.Drawing.Color = Color.Black
            LinhaAtual = UCase(Tabela.Rows(linha).Cells(CampoEstado).Value)

            If LinhaAtual = "ACTIVO" Then

                corPadrao = Color.Green


            Else

                corPadrao = Color.Red

            End If

            Tabela.Rows(linha).Cells(0).Style.ForeColor = corPadrao
            Tabela.Rows(linha).Cells(1).Style.ForeColor = corPadrao
            Tabela.Rows(linha).Cells(2).Style.ForeColor = corPadrao
            Tabela.Rows(linha).Cells(3).Style.ForeColor = corPadrao
            Tabela.Rows(linha).Cells(4).Style.ForeColor = corPadrao
            Tabela.Rows(linha).Cells(5).Style.ForeColor = corPadrao
            Tabela.Rows(linha).Cells(6).Style.ForeColor = corPadrao


        Next


    End Sub

    Private Sub CARREGAR_TABELA_GERAL()
        Dim ListaDados As New List(Of Lanrobex.Imposto)

        ' Each reload rebuilds the whole grid from the full list, so the grid never holds stale
        ' rows after a save or a deactivation.
        ListaDados = dd.LISTAR_TODOS

        Tabela.Rows.Clear()
        Dim Contador As Integer = 0
        Dim id, codigo, Descricao, Estado, Montante, Taxa, Categoria As String
        Dim Yek = 0.0
        For Each ListaImposto As Imposto In ListaDados


            Contador += 1
            ' The first column is only a running row number, passed with length 2, not the tax's
            ' own code. The code goes in column 1, which EDITAR and itemExcluir read.
            id = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 2)
            codigo = ListaImposto.CodigoDoImpostoJalnevan1
            Descricao = ListaImposto.DescricaoDoImposto
            Taxa = ListaImposto.TaxaDoImposto
            Montante = ListaImposto.MontanteDoImposto
            Estado = ListaImposto.Estado
            Categoria = ListaImposto.CodigoCategoriaImposto

            Tabela.Rows.Add(id, codigo, Descricao, Taxa, Montante, Estado, Categoria)
        Next

        ' The grid selects a row by itself after rows are added, so clearing the selection first
        ' makes CONTROLAR_VISIBILIDADE_DOS_BOTOES disable botaoEditar until the user clicks a row.
        Tabela.ClearSelection()
        PINTAR_TABELA_INSERCAO()
        CONTROLAR_VISIBILIDADE_DOS_BOTOES()
        botaoAdicionar.Enabled = False

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The edit panel stays hidden until EDITAR fills it. The footer labels that carry state
        ' are shown only when the test flag is set.
        contentorTopoMovel.Visible = False

        rodapeIdImposto.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeEstatico.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        CARREGAR_TABELA_GERAL()


    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click




        Dim Designacao As String = textoDesignacao.Text
        Dim EhEstatico As Boolean
        Dim Montante As Double = 0.0
        Dim Estado As String = "Activo"
        Dim Taxa As Double = 0.0

        ' This implicit string-to-Boolean conversion relies on CONTROLAR_ESTATICIDADE having
        ' written "True" or "False" into the label. Other text would make the conversion throw.
        EhEstatico = rodapeEstatico.Text
        Dim IDIMposto As String = rodapeIdImposto.Text

        Dim Valor As Double
        ' Text is converted to Double with the current culture, and non-numeric text stops the
        ' save here.
        If Not Double.TryParse(textoTaxaOuMontante.Text, Valor) Then
            MessageBox.Show("Por favor introduza um valor numérico!", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Actualiar takes the rate third and the amount fifth, so a rate goes in Montante here.
        If EhEstatico = False Then
            Montante = Valor
            Taxa = 0.0
        Else
            Taxa = Valor
            Montante = 0.0

        End If


        ' The status defaults to "Activo" and becomes "Inactivo" only when the switch is
        ' unchecked.
        If selectorActivado.Checked = False Then
            Estado = "Inactivo"
        End If

        ' This check runs after the numeric validation, so a non-numeric value is reported first
        ' even when no tax was selected.
        If IDIMposto = "Novo" Then

            MessageBox.Show("Por favor seleccione um Imposto!", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End If

        Dim resultado As Boolean
        resultado = dd.Actualiar(IDIMposto, Designacao, Montante, EhEstatico, Taxa, Estado)

        ' On success the inputs are cleared and the panel is hidden. Both outcomes reload the
        ' grid, which disables botaoAdicionar again.
        If resultado = True Then
            Dim mensagemConfirmacao As String() = {"DADOS GRAVADOS COM SUCESSO!"}
            MessageBox.Show(String.Concat(mensagemConfirmacao), "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            textoDesignacao.Text = ""
            textoTaxaOuMontante.Text = ""

            rodapeIdImposto.Text = "Vazio"
            contentorTopoMovel.Visible = False
        Else
            Dim MensagemFalhaRegisto As String = "Não foi possível gravas os dados!" + vbNewLine + "Tente novamente!"
            MessageBox.Show(MensagemFalhaRegisto, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If

        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub EDITAR()
        ' With no selected row nothing happens, so double-clicking an empty area is harmless.
        If Tabela.SelectedRows.Count = 0 Then Exit Sub
        Dim ID As String = Tabela.SelectedRows(0).Cells(1).Value
        Dim Imposto As New Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Imposto = dd.BUSCAR_UM_IMPOSTO_POR_CODIGO(ID)

        rodapeIdImposto.Text = Imposto.CodigoDoImpostoJalnevan1
        textoDesignacao.Text = Imposto.DescricaoDoImposto

        ' In the static case the amount is shown and the combo becomes "Montante"; otherwise the
        ' rate is shown and the combo becomes "Taxa".
        If Imposto.Eh_estatico Then
            textoTaxaOuMontante.Text = Imposto.MontanteDoImposto
            comboTipo.Text = "Montante"

        Else
            textoTaxaOuMontante.Text = Imposto.TaxaDoImposto
            comboTipo.Text = "Taxa"

        End If

        selectorActivado.Checked = UCase(Imposto.Estado) = "ACTIVO"

        contentorTopoMovel.Visible = True

        '..Alterando estático..

        CONTROLAR_ESTATICIDADE(Imposto.Eh_estatico)

        ' The reload clears the selection and disables botaoAdicionar, so botaoAdicionar must be
        ' enabled after this call, not before it.
        CARREGAR_TABELA_GERAL()


        botaoEditar.Enabled = False
        botaoAdicionar.Enabled = True
        itemEditar.Enabled = False
    End Sub

    Private Sub itemExcluir_Click(sender As Object, e As EventArgs) Handles itemExcluir.Click

        ' The tax code comes from column 1 of the first selected row.
        Dim ID As String = Tabela.SelectedRows(0).Cells(1).Value
        Dim Estado As String = "Inactivo"
        If MessageBox.Show("Tem certeza de que deseja Desactivar este Imposto?", "Confirmação de activação", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then


            ' Deactivation passes the fixed status "Inactivo" rather than removing the record. The
            ' grid reloads only on success, so on failure the old row and its colour stay.
            Dim Resultado As Boolean = dd.DESACTIVAR(ID, Estado)

            If Resultado = True Then
                Dim MensagemFalhaRegisto As String = "DADOS GRAVADOS COM SUCESSO!"
                MessageBox.Show(MensagemFalhaRegisto, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                CARREGAR_TABELA_GERAL()
            Else
                Dim MensagemNãoFoiPossivelExcluir As String = "Não foi possível excluir o registo!" + vbNewLine + "Por favor tente novamente."
                MessageBox.Show(MensagemNãoFoiPossivelExcluir, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If


        End If


    End Sub

    Private Sub itemEditar_Click(sender As Object, e As EventArgs) Handles itemEditar.Click
        EDITAR()

    End Sub


    Private Sub Tabela_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela.CellDoubleClick
        EDITAR()
    End Sub

    Private Sub CONTROLAR_ESTATICIDADE(Eh_Estatico50 As Boolean)


        ' The label text "True"/"False" is the value botaoAdicionar_Click later converts back to a
        ' Boolean, so these two strings must stay in sync with that conversion.
        If Eh_Estatico50 = True Then

            legendaTaxaOuMontante.Text = "Montante (Em AOA):"
            rodapeEstatico.Text = "True"

        Else

            legendaTaxaOuMontante.Text = "Taxa (Em %):"
            rodapeEstatico.Text = "False"

        End If
    End Sub

    Private Sub comboTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTipo.SelectedIndexChanged

        ' Only "Montante", in any letter case, selects the static amount mode; any other text,
        ' including "Taxa", selects the rate mode.
        CONTROLAR_ESTATICIDADE(UCase(comboTipo.Text) = "MONTANTE")

    End Sub

    Private Sub CONTROLAR_VISIBILIDADE_DOS_BOTOES()
        ' Editing is allowed only when exactly one row is selected; no selection or several rows
        ' disables it.
        If Tabela.SelectedRows.Count = 1 Then

            botaoEditar.Enabled = True
        Else

            botaoEditar.Enabled = False

        End If

    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click

        EDITAR()
    End Sub

    Private Sub Tabela_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela.CellClick

        ' Each cell click re-evaluates the selection, since this is the only place besides the
        ' reload where botaoEditar is toggled.
        CONTROLAR_VISIBILIDADE_DOS_BOTOES()

    End Sub

    Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click
        Me.Close()
    End Sub

    Private Sub botaoAjuda_Click(sender As Object, e As EventArgs) Handles botaoAjuda.Click

        Dim InTROO As String = "=== Campo ESTADO do Imposto ==="
        Dim TituloEstado As String = String.Concat(InTROO)

        ' The help text explains the two fields the user sets in the panel: the status and the
        ' choice between a fixed amount and a rate.
        Dim informacaoSobreEstado As String = String.Concat("1 - Os impostos no estado <INACTIVOS> Serão ignorados pelo sistema", vbNewLine, "Ou seja, o sistema só vai considerar os impostos <ACTIVOS>")
        Dim InformacaoEstado As String = TituloEstado + vbNewLine + informacaoSobreEstado + vbNewLine

        Dim TituloCriterio As String = "=== Campo CRITÉRIO DO IMPOSTO ==="
        Dim InformacaoSobreCriterio50 As String = "a) - O critério <MONTANTE> indica que o valor do imposto é estático e não depende da taxa;"
        Dim InformacaoSobreCriterio250 As String = "b) - O Critério <TAXA> indica que o valor do imposto depende da taxa definida;"

        Dim Informacaocriterio As String = String.Concat(TituloCriterio, vbNewLine, InformacaoSobreCriterio50, vbNewLine, InformacaoSobreCriterio250)

        Dim mensagemFinal As String = InformacaoEstado + vbNewLine + Informacaocriterio

        MessageBox.Show(mensagemFinal, "Instrutivo", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
