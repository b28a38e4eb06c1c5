Imports Torvalor.Dominio.ImpostoIndustrial
''' <summary>
''' Windows form for maintaining withholding-rate records: a grid lists every record, and a hidden
''' edit panel serves both new entries and edits. The footer label rodapeCodigoFuncao carries the
''' mode between steps, and rodapeStringDeConexao carries the connection string passed to every data
''' call.
''' </summary>
Public Class FrmMenuRetencao
    ''' <summary>
    ''' Colours all six cells of each row by the boolean in column 5, which LISTAR_TUDO fills with
    ''' the record's Activo flag. True gives blue and anything else gives red, so it must run after
    ''' the rows are added.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim styleLinhaD2b As New DataGridViewCellStyle
        For I = 0 To Tabela.Rows.Count - 1
            Dim corFonte As Color = Color.Black
            If CBool(Tabela.Rows(I).Cells(5).Value) = True Then
                corFonte = Color.Blue
            Else : corFonte = Color.Red
            End If
            Tabela.Rows(I).Cells(0).Style.ForeColor = corFonte
            Tabela.Rows(I).Cells(1).Style.ForeColor = corFonte
            Tabela.Rows(I).Cells(2).Style.ForeColor = corFonte
            Tabela.Rows(I).Cells(3).Style.ForeColor = corFonte
            Tabela.Rows(I).Cells(4).Style.ForeColor = corFonte
            Tabela.Rows(I).Cells(5).Style.ForeColor = corFonte
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the full record list, then colours it.
    ''' </summary>
    Private Sub LISTAR_TUDO()
        Dim Lista As New List(Of RetencaoNaFonte)
        Dim Numero, Codigo20, Designacao2, Estado As String
        Dim Activo, Padrao As Boolean
        Lista = RetencaoNaFonte.LISTAR_TODAS(rodapeStringDeConexao.Text)

        ' Clearing first keeps a reload after saving from appending duplicate rows.
        Tabela.Rows.Clear()
        Dim contador As Integer = 0

        For Each coisa In Lista
            contador = contador + 1
            ' The row number is a 1-based running count, so the first record gets counter 1,
            ' formatted with length 2.
            Numero = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(contador, 2)
            Codigo20 = coisa.CodigoCategoriaIpu
            Designacao2 = coisa.Designacao
            Dim taxa As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(coisa.TaxaIPU, True, "%", 4)

            Activo = coisa.Activo
            Padrao = coisa.Padrao

            Dim Apresentar As String = "N/A"

            ' For example, Activo False gives "INACTIVO", and True gives "ACTIVO".
            Estado = "ACTIVO"
            If (Activo = False) Then
                Estado = "INACTIVO"
            End If
            Dim PadraoPortugues As String = Converter.BOLEANO_para_PORTUGUES(CStr(Padrao))

            ' The column order matters elsewhere: EDITAR_ESTE_REGISTO reads column 1 as the lookup
            ' code, and PINTAR_TABELA_INSERCAO reads the raw boolean in column 5.
            Tabela.Rows.Add(Numero, Codigo20, Designacao2, taxa, Estado, Activo)
        Next
        Tabela.ClearSelection()
        PINTAR_TABELA_INSERCAO()
    End Sub

    Private Sub LISTAR_POR_NOME(Designacao50 As String)
    End Sub

    ''' <summary>
    ''' Loads one record by its code and copies its designation and rate into the edit fields.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER(Codigo50 As String)
        Dim Registo As New RetencaoNaFonte
        Registo = RetencaoNaFonte.BUSCAR_UMA_RETENCAO_POR_CODIGO(rodapeStringDeConexao.Text, Codigo50)
        textoDesignacao.Text = Registo.Designacao
        textoTaxa.Text = CStr(Registo.TaxaIPU)

    End Sub


    ''' <summary>
    ''' Switches between editing and browsing. The edit panel and the top panel are always given
    ''' opposite visibility.
    ''' </summary>
    Private Sub MOSTRAR_ESCONDER(Mostrar50 As Boolean)
        contentorCentralCONTEUDO.Visible = Mostrar50
        contentorTOPO.Visible = Not (Mostrar50)
    End Sub

    ''' <summary>
    ''' Saves the edit panel, provided the rate text is numeric. The footer mode selects the action:
    ''' "NOVO" in any letter case inserts, and any other value is taken as the code of the record to
    ''' update.
    ''' </summary>
    Private Sub GRAVAR()
        Dim checkAntes As Boolean = IsNumeric(textoTaxa.Text)
        If (checkAntes = True) Then
            Dim Designacao2, rodape50, Comentario, resultadoString As String
            Designacao2 = textoDesignacao.Text
            ' IsNumeric has already accepted this text, so the conversion is expected to succeed.
            Dim Taxa As Double = CDbl(textoTaxa.Text)
            rodape50 = rodapeStringDeConexao.Text
            Comentario = "Sem comentário"
            Dim resposta As Boolean
            ' UCase lets the "Novo" written by PREPARAR_PARA_NOVO_REGISTO match "NOVO".
            If (UCase(rodapeCodigoFuncao.Text) = "NOVO") Then
                ' The rate is passed as entered, so a rate of 6.5 is stored as 6.5.
                resultadoString = RetencaoNaFonte.ADICIONAR(rodape50, Designacao2, Taxa)
                ' Success is judged only by the returned string having more than one character, so
                ' an empty or one-character result counts as failure.
                If (resultadoString.Length > 1) Then
                    MessageBox.Show("Registo Gravado com sucesso", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' After a successful save, the panel is closed and the grid reloaded. On
                    ' failure the panel stays open so the entry can be retried.
                    MOSTRAR_ESCONDER(False)
                    LISTAR_TUDO()
                Else : MessageBox.Show("Falha ao tenta gravar os dados", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error) : MOSTRAR_ESCONDER(True)
                End If
            Else
                ' The footer holds the code that EDITAR_ESTE_REGISTO copied from grid column 1.
                Dim codigo30 As String = rodapeCodigoFuncao.Text
                resposta = RetencaoNaFonte.ACTUALIZAR(rodape50, codigo30, Designacao2, Taxa)
                If (resposta = True) Then
                    MessageBox.Show("Registo Gravado com sucesso", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    MOSTRAR_ESCONDER(False)
                    LISTAR_TUDO()
                Else : MessageBox.Show("Falha ao tenta gravar os dados", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error) : MOSTRAR_ESCONDER(True)
                End If

            End If

        Else : MessageBox.Show("Por favor preencha correctamento o formulário", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    Private Sub PREPARAR_AMBIENTE()
        contentorAjustePesquisa1.BackColor = contentorPesquisa.BackColor
        contentorAjustePesquisa2.BackColor = contentorPesquisa.BackColor
    End Sub
    ''' <summary>
    ''' Works only with exactly one selected row. The form is filled first, then the row's code is
    ''' put in the footer so that GRAVAR updates rather than inserts, and only then is the panel
    ''' shown.
    ''' </summary>
    Private Sub EDITAR_ESTE_REGISTO()
        If (Tabela.SelectedRows.Count = 1) Then
            Dim Codigo50 As String
            Codigo50 = CStr(Tabela.SelectedRows(0).Cells(1).Value)
            BUSCAR_E_ESCREVER(Codigo50)
            rodapeCodigoFuncao.Text = Codigo50
            MOSTRAR_ESCONDER(True)
        Else
            MessageBox.Show("Por favor, seleccione um registo", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub EXCLUIR_REGISTO()

    End Sub

    ''' <summary>
    ''' Blanks the fields and sets the footer to "Novo", which switches GRAVAR into insert mode.
    ''' </summary>
    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        MOSTRAR_ESCONDER(True)
        textoDesignacao.Text = ""
        textoTaxa.Text = ""
        legendaDesignacaoObrigacao.Visible = False
        rodapeCodigoFuncao.Text = "Novo"

    End Sub

    ''' <summary>
    ''' Panel colours are set first, then the grid is filled.
    ''' </summary>
    Private Sub FrmMenuRetencao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PREPARAR_AMBIENTE()
        LISTAR_TUDO()
    End Sub

    Private Sub itemNovo_Click(sender As Object, e As EventArgs) Handles itemNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub Tabela_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela.CellDoubleClick
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        GRAVAR()
    End Sub

    ''' <summary>
    ''' Cancelling only hides the panel. The fields and footer mode are left as they are until the
    ''' next new or edit action resets them.
    ''' </summary>
    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        MOSTRAR_ESCONDER(False)
        Tabela.ClearSelection()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        EXCLUIR_REGISTO()
    End Sub

    Private Sub textoPesquisa_TextChanged(sender As Object, e As EventArgs) Handles textoPesquisa.TextChanged
        LISTAR_POR_NOME(textoPesquisa.Text)
    End Sub

    Private Sub botaoPesquisa_Click(sender As Object, e As EventArgs) Handles botaoPesquisa.Click
        LISTAR_POR_NOME(textoPesquisa.Text)
    End Sub

    Private Sub textoDesignacao_Enter(sender As Object, e As EventArgs) Handles textoDesignacao.Enter
        legendaDesignacaoObrigacao.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the required-field caption when the designation is left empty. Entering the box again
    ''' hides it.
    ''' </summary>
    Private Sub textoDesignacao_Leave(sender As Object, e As EventArgs) Handles textoDesignacao.Leave
        If (textoDesignacao.Text = "") Then
            legendaDesignacaoObrigacao.Visible = True
        End If
    End Sub

End Class
