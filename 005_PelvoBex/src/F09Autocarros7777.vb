' Manages a list of buses: on load it fills the category and colour combos and the grid, then lets
' the user add, edit or delete a bus, view its seats or open maintenance for the selected row.
' Editing happens in one panel that MOSTRAR_ESCONDER swaps with the top search area.
' rodapeCodigoAutocarro holds either "Novo" or the code of the bus being edited, and that value
' decides whether GRAVAR_AUTOCARRO inserts or updates. Each edited field reruns
' VALIDAR_TODOS_CAMPOS11, whose result enables botaoGravar. Save, delete, the seat dialog and the
' reload menu all rebuild the grid without a category filter.
Imports Lanrobex

Public Class F09Autocarros7777
    ''' <summary>
    ''' The three data objects kk, cc and vv share one connection string and are reused by every
    ''' handler. kk handles categories, cc handles buses, and vv counts trips.
    ''' </summary>
    Dim kk As New CategoriaAutocarro(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim cc As New Autocaro(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim vv As New Viagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Walks every grid row index from 0 to Rows.Count - 1. On an empty grid the loop runs zero
    ''' times.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim Style1 As New DataGridViewCellStyle
        Dim valor1 As Integer = Tabela2.Rows.Count
        Dim valor5 As Integer = 0
        For ITEN As Integer = valor5 To valor1 - 1

        Next
    End Sub


    ''' <summary>
    ''' Rebuilds the grid from the database. The argument is an SQL fragment appended to the query:
    ''' empty lists every bus, " and ..." narrows it to one category.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL(Filtro_Estatico_com_espaco_e_AND50 As String)
        ' The ordering clause from DEFINIR_FILTRO and the caller's category fragment go to
        ' LISTAR_TODOS_autocarros as two separate arguments.
        Dim Filtro_Dinamico_50 As String = DEFINIR_FILTRO()
        Dim clientes As New List(Of Autocaro)
        clientes = cc.LISTAR_TODOS_autocarros(Filtro_Estatico_com_espaco_e_AND50, Filtro_Dinamico_50)
        ' The grid is cleared before adding rows, so repeated reloads never stack duplicates.
        Tabela2.Rows.Clear()
        Dim tt As Integer = 0
        Dim Totln As Double = 0
        For Each UM As Autocaro In clientes
            tt = tt + 1
            ' The first column is a running row number, 1 for the first bus and 2 for the next,
            ' converted with a length argument of 2.
            Dim UmTXT As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(tt, 2)
            Dim CodigoAutocarro As String = UM.CodigoAutocarro
            Dim Categoria As String = UM.NomeCategoria
            Dim Designacao As String = UM.Designacao
            Dim Referencia As String = UM.CodigoDeBarras
            Dim Cor As String = UM.CorDoAutocarro
            Dim CodigoLocal As String = UM.CodigoDeBarras
            Dim MatriculaDoAutocarro As String = UM.MatriculaDoAutocarro

            ' The column order is row number, code, designation, barcode, plate, colour, category.
            ' Cells(1), the bus code, is what edit, delete, seats and maintenance read from the
            ' selected row.
            Tabela2.Rows.Add({UmTXT, CodigoAutocarro, Designacao, CodigoLocal, MatriculaDoAutocarro, Cor, Categoria})
        Next
        PINTAR_TABELA_INSERCAO()
        ' No row stays selected after a reload, so every action that needs SelectedRows.Count = 1
        ' requires a fresh click.
        Tabela2.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES2()
    End Sub

    ''' <summary>
    ''' Both combos get the same list of active category names, one for editing and one for
    ''' searching.
    ''' </summary>
    Private Sub CARREGAR_CATGORIAS()
        comboCategoria.Items.Clear()
        comboPesquisa.Items.Clear()
        Dim Varr As String = ""
        Dim clientes As New List(Of String)
        clientes = kk.LISTAR_NOME_DE_CATEGORIA_Activas
        For Each UM As String In clientes
            comboCategoria.Items.Add(UM)
            comboPesquisa.Items.Add(UM)
        Next

        ' With exactly one category there is nothing to choose, so the search combo is preset to
        ' it and locked. Any other count, including zero, leaves the combo usable.
        If clientes.Count = 1 Then
            comboPesquisa.Text = clientes(0)
            comboPesquisa.Enabled = False
        Else
            comboPesquisa.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Colours come from the table "Tb00Cores" over the local connection, not over the connection
    ''' used by the bus objects.
    ''' </summary>
    Private Sub LISTAR_ORES()
        Dim Lista As New List(Of String)
        Lista = Torvalor.UniversalForms.TabelaUniversalmente.LISTAR_TODOS_NOMES(Aplicacao.CRIAR_STRING_DE_CONEXAO_LOCAL, "Tb00Cores")
        comboCor.Items.Clear()
        For Each um As String In Lista
            comboCor.Items.Add(um)
        Next
    End Sub
    ''' <summary>
    ''' The local cc hides the field. It is immediately replaced by the bus that the shared field's
    ''' lookup returns for the given code.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER(CodigoAutocarro50 As String)
        Dim cc As New Autocaro(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        cc = Me.cc.BUSCAR_UM_AUTOCARRO_POR_CODIGO(CodigoAutocarro50)
        comboCategoria.Text = cc.NomeCategoria
        textoDesignacao.Text = cc.Designacao
        textoMatricula.Text = cc.MatriculaDoAutocarro
        ' The seat count from the record is shown in the capacity box, and GRAVAR_AUTOCARRO reads
        ' it back as the capacity.
        textoLotacao.Text = cc.NumeroAssentos
        comboCor.Text = cc.CorDoAutocarro
        textoCodigoDeBarras.Text = cc.CodigoDeBarras
        rodapeCodigoCategoria.Text = cc.CodigoCategoria
        ' Putting the real code in the footer makes the next save take the update path instead of
        ' the insert path.
        rodapeCodigoAutocarro.Text = CodigoAutocarro50
        ' Validates right away so botaoGravar reflects the loaded record before the user types
        ' anything.
        VALIDAR_TODOS_CAMPOS11()
    End Sub


    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES2()

    End Sub

    Private Function VALIDAR_FORMULARIO()

    End Function


    Private Sub GRAVAR_AUTOCARRO()
        ' The category code is looked up from the name shown in the combo, not from
        ' rodapeCodigoCategoria.
        Dim CodigoCategoria As String = kk.BUSCAR_CODIGO_DE_CATEGORIA(comboCategoria.Text)
        Dim CodigoAutocarro As String = rodapeCodigoAutocarro.Text
        Dim Designacao As String = textoDesignacao.Text
        Dim Comentario As String = "Sem comentário"
        Dim LOTAO As Integer = 0
        ' If the text passes IsNumeric, dots are removed before CInt, so "1.200" becomes 1200.
        ' Text that fails IsNumeric saves a capacity of 0.
        If IsNumeric(textoLotacao.Text) Then
            LOTAO = CInt(textoLotacao.Text.Replace(".", ""))
        End If
        Dim Cor As String = comboCor.Text
        Dim Matricula As String = textoMatricula.Text
        Dim CodigoDebarras As String = textoCodigoDeBarras.Text
        ' UCase makes the comparison match the "Novo" written by PREPARAR_PARA_NOVO_REGISTO.
        If UCase(rodapeCodigoAutocarro.Text) = "NOVO" Then
            ' ADICIONAR_AUTOCARRO returns the new code, and an empty string is treated as failure.
            Dim DEU As String = cc.ADICIONAR_AUTOCARRO(Designacao, CodigoCategoria, CodigoDebarras, Cor, Matricula, LOTAO, Comentario)
            If DEU.Length > 0 Then
                Dim Msg As String = "SERVÍÇO REGISTADO COM SUCESSO!"
                MessageBox.Show(Msg, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The new code and name are stored in shared values. botaoAddServico_Click reads
                ' these same values back after its category dialog closes.
                Codigo_do_momento = DEU
                String_do_momento = Designacao
                MOSTRAR_ESCONDER(False)
            Else
                Dim Msg As String = "A acção falhou!" & vbNewLine & "Verifique os dados e tente novamnte"
                MessageBox.Show(Msg, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ' The duplicate check passes the current bus code and category so the record being
            ' edited doesn't count against itself. If a duplicate is found, nothing is saved.
            If (cc.EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE(textoDesignacao.Text, rodapeCodigoAutocarro.Text, rodapeCodigoCategoria.Text) = False) Then
                Dim DEU As Boolean = cc.ACTUALIZAR_AUTOCARRO(CodigoCategoria, CodigoAutocarro, Designacao, LOTAO, CodigoDebarras, Cor, Matricula, Comentario)
                If DEU = True Then
                    Dim Msg As String = "DADOS ACTUALIZADOS COM SUCESSO!"
                    MessageBox.Show(Msg, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    MOSTRAR_ESCONDER(False)
                Else
                    Dim Msg As String = "A acção falhou!" & vbNewLine & "Verifique os dados e tente novamnte"
                    MessageBox.Show(Msg, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Exit Sub skips Me.Close below, so a failed update keeps the form open.
                    Exit Sub
                End If
                ' A successful update closes the whole screen; a failed one leaves the panel open
                ' for another try. An insert leaves it open with the panel hidden.
                Me.Close()
            Else
                MessageBox.Show("Este Servíço já existe no sistema!")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and the first failure sets the label text. The order is:
    ''' duplicate name, designation, category, barcode, colour, then plate format.
    ''' </summary>
    Private Function VALIDAR_TODOS_CAMPOS11() As Boolean
        Dim RR As Boolean
        ' This local instance hides the cc field and is used only for the duplicate-name query.
        Dim cc As New Autocaro(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        RR = False
        ' The check excludes the current code, so saving an edited bus under its own name passes.
        Dim EX As String = cc.EXISTE_UM_autocarro_COM_ESTE_NOME_ALEM_DESTE(textoDesignacao.Text, rodapeCodigoAutocarro.Text)
        If EX = False Then
            If Torvalor.Validar.Nome_com_mais_de_1_caracteres(textoDesignacao.Text) Then
                If Torvalor.Validar.Nome_com_mais_de_1_caracteres(comboCategoria.Text) Then
                    If Torvalor.Validar.Nome_com_mais_de_1_caracteres(textoCodigoDeBarras.Text) Then
                        If Torvalor.Validar.Nome_com_mais_de_1_caracteres(comboCor.Text) Then

                            ' The plate must pass MATRICULA_DE_VIATURA, not just be longer than
                            ' one character like the other fields.
                            If Torvalor.Validar.MATRICULA_DE_VIATURA(textoMatricula.Text) Then
                                RR = True
                                legendaValidacao.Visible = False
                            Else
                                legendaValidacao.Text = "Por favor, informe a Matrícula!"
                                legendaValidacao.Visible = True
                            End If
                        Else
                            legendaValidacao.Text = "Por favor, informe a cor do veículo!"
                            legendaValidacao.Visible = True
                        End If
                    Else
                        legendaValidacao.Text = "Por favor, informe um Identificador para esta viatura!"
                        legendaValidacao.Visible = True
                    End If
                Else
                    legendaValidacao.Text = "Por favor, escolha uma categoria!"
                    legendaValidacao.Visible = True
                End If
            Else
                legendaValidacao.Text = "Por favor, informe a designação do veículo!"
                legendaValidacao.Visible = True
            End If
        Else
            legendaValidacao.Text = "Este nome de AUTOCARRO já existe!"
            legendaValidacao.Visible = True
        End If

        ' The save button is enabled only when every check passed, and disabled on any failure.
        botaoGravar.Enabled = RR
        Return RR
    End Function

    ''' <summary>The order of the list, by name as the travel panels list by default.</summary>
    Private Function DEFINIR_FILTRO() As String
        Return " ORDER BY S.Designacao Asc"
    End Function

    ''' <summary>
    ''' True shows the edit panel and hides the top search area, and False does the opposite.
    ''' </summary>
    Private Sub MOSTRAR_ESCONDER(Codigo50 As Boolean)
        contentorCentralCONTEUDO.Visible = Codigo50
        contentorTOPO.Visible = Not Codigo50
    End Sub

    Private Sub PREPARAR_AMBIENTE()
        contentorAjustePesquisa1.BackColor = contentorPesquisa.BackColor
        contentorAjustePesquisa2.BackColor = contentorPesquisa.BackColor
    End Sub
    ''' <summary>
    ''' Categories and colours are loaded before the grid, and the grid starts with no filter.
    ''' </summary>
    Private Sub F09Autocarros7777_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PREPARAR_AMBIENTE()
        CARREGAR_CATGORIAS()
        LISTAR_ORES()
        CARREGAR_TABELA_GERAL("")
    End Sub
    ''' <summary>
    ''' Exactly one row must be selected. With zero or several selected rows, only an error is
    ''' shown.
    ''' </summary>
    Private Sub EDITAR_ESTE_REGISTO()
        If Tabela2.SelectedRows.Count = 1 Then
            Dim CodigoAutocarro As String = Tabela2.SelectedRows(0).Cells(1).Value
            BUSCAR_E_ESCREVER(CodigoAutocarro)
            MOSTRAR_ESCONDER(True)
            ' Reloading here clears the grid selection while the edit panel is open.
            CARREGAR_TABELA_GERAL("")
        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub EXCLUIR_PRODUTO()

        If Tabela2.SelectedRows.Count = 1 Then
            If MessageBox.Show("Tem certeza de que deseja excluír este produto?", "Confirmação de exclusão de produtos!", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then

                Dim Codigo50 As String = Tabela2.SelectedRows(0).Cells(1).Value.ToString
                ' Any trip linked to the bus blocks deletion. Only a count below 1 reaches
                ' EXCLUIR_PARA_RECICLAGEM.
                Dim Codgigo As Integer = CInt(vv.QUANTAS_VIAGENS_TEM_ESTE_AUTOCARRO(Codigo50))
                If Codgigo < 1 Then
                    Dim Excluiu As Boolean = cc.EXCLUIR_PARA_RECICLAGEM(Codigo50)
                    If Excluiu = True Then
                        MessageBox.Show("EXCLUÍDO COM SUCESSO!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Call CARREGAR_TABELA_GERAL("")
                    Else
                        Dim Msg As String = "Não foi possível excluir o registo!" & vbNewLine & "Por favor tente novamente."
                        MessageBox.Show(Msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Else
                    Dim Msg1 As String() = {"Este autocarro não pode ser excluído!"}
                    Dim Msg5 As String = String.Concat(Msg1)
                    Dim Msg2 As String() = {"Porque existem viagens ligadas a ele."}
                    Dim Msg6 As String = String.Concat(Msg2)

                    Dim Msg As String = Msg5 & vbNewLine & Msg6
                    MessageBox.Show(Msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End If
        Else
            MessageBox.Show("Você deve seleccionar o produto alvo!")
        End If
        ' This reload runs on every path, including a declined confirmation and a missing
        ' selection, so a successful delete reloads twice.
        Call CARREGAR_TABELA_GERAL("")
    End Sub


    Private Sub itemNovo_Click(sender As Object, e As EventArgs) Handles itemNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    ''' <summary>
    ''' Clears every edit field and marks the footer "Novo" so the next save inserts a new bus.
    ''' </summary>
    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        MOSTRAR_ESCONDER(True)
        textoDesignacao.Text = ""
        comboCategoria.Text = ""
        comboCor.Text = ""
        textoMatricula.Text = ""
        textoLotacao.Text = ""
        textoCodigoDeBarras.Text = ""
        rodapeCodigoAutocarro.Text = "Novo"
    End Sub
    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub Tabela_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    ''' <summary>
    ''' The grid is rebuilt after every save attempt, whether it succeeded or failed.
    ''' </summary>
    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        GRAVAR_AUTOCARRO()
        CARREGAR_TABELA_GERAL("")
    End Sub

    ''' <summary>
    ''' Cancel hides the panel but keeps the field values. The next new record clears them, and the
    ''' next edit overwrites them.
    ''' </summary>
    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        MOSTRAR_ESCONDER(False)
        Tabela2.ClearSelection()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        EXCLUIR_PRODUTO()
    End Sub

    Private Sub Tabela2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela2.CellDoubleClick
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub EditarEsteBancoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditarEsteBancoToolStripMenuItem.Click
        EDITAR_ESTE_REGISTO()

    End Sub

    ''' <summary>
    ''' Has no Handles clause. The wired validation for the designation box is
    ''' textoDesignacao_TextChanged_1.
    ''' </summary>
    Private Sub textoDesignacao_TextChanged(sender As Object, e As EventArgs)
        VALIDAR_FORMULARIO()
    End Sub

    Private Sub textoAbreviatura_TextChanged(sender As Object, e As EventArgs)
        VALIDAR_FORMULARIO()
    End Sub

    ''' <summary>
    ''' The bus code is handed to the seat dialog through its footer label. The grid reloads once
    ''' the modal dialog closes.
    ''' </summary>
    Private Sub VER_ASSENTOS()
        If Tabela2.SelectedRows.Count = 1 Then
            Dim CodigoAutocarro As String = Tabela2.SelectedRows(0).Cells(1).Value
            Dim OTLD As New F09MenuAssentos2
            OTLD.rodapeCodigoAutocarro.Text = CodigoAutocarro
            OTLD.ShowDialog()
            CARREGAR_TABELA_GERAL("")
        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        VER_ASSENTOS()
    End Sub

    ''' <summary>
    ''' The footer category code is refreshed here because the update branch's duplicate check reads
    ''' it.
    ''' </summary>
    Private Sub comboCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCategoria.SelectedIndexChanged
        Dim NOMECAT As String = comboCategoria.Text
        Dim CODCAT As String = kk.BUSCAR_CODIGO_DE_CATEGORIA(NOMECAT)
        rodapeCodigoCategoria.Text = CODCAT
        VALIDAR_TODOS_CAMPOS11()
    End Sub

    ''' <summary>
    ''' After the category dialog closes, categories are reloaded and the combo is set from the
    ''' shared name and code values.
    ''' </summary>
    Private Sub botaoAddServico_Click(sender As Object, e As EventArgs) Handles botaoAddServico.Click
        Dim OTUJD As New F09CategoriaCarro777
        OTUJD.rodapeCodigoCategoria.Text = "Novo"
        OTUJD.ShowDialog()
        CARREGAR_CATGORIAS()
        comboCategoria.Text = String_do_momento
        rodapeCodigoCategoria.Text = Codigo_do_momento
    End Sub

    Private Sub comboPesquisa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboPesquisa.SelectedIndexChanged
        Dim NOMECAT As String = comboPesquisa.Text
        Dim FILTRO_ESTATICO50 As String = ""
        ' Blank text adds no fragment, so CARREGAR_TABELA_GERAL lists every bus.
        If UCase(NOMECAT) <> "Todas" And NOMECAT <> "" Then
            Dim CODCAT As String = kk.BUSCAR_CODIGO_DE_CATEGORIA(NOMECAT)
            ' Single quotes are doubled before the code is inserted into the SQL fragment, so a
            ' code A'1 is written as 'A''1'.
            FILTRO_ESTATICO50 = " and C.CodigoCategoriaAutocarro= '" & Replace(CODCAT, "'", "''") & "'"

        End If
        Call CARREGAR_TABELA_GERAL(FILTRO_ESTATICO50)

    End Sub

    Private Sub RecarregarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecarregarToolStripMenuItem.Click
        Call CARREGAR_TABELA_GERAL("")
    End Sub

    ''' <summary>
    ''' Opens the generic table editor on "Tb00Cores" with the local connection, then refreshes the
    ''' colour list so new colours appear.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim ddd As New Torvalor.UniversalForms.FrmUniversalmente
        ddd.rodapeNomeTabela.Text = "Tb00Cores"
        ddd.rodapeStringDeConexao.Text = Aplicacao.CRIAR_STRING_DE_CONEXAO_LOCAL
        ddd.ShowDialog()
        Call LISTAR_ORES()
    End Sub
    Private Sub textoDesignacao_TextChanged_1(sender As Object, e As EventArgs) Handles textoDesignacao.TextChanged
        VALIDAR_TODOS_CAMPOS11()
    End Sub

    Private Sub textoCodigoDeBarras_TextChanged(sender As Object, e As EventArgs) Handles textoCodigoDeBarras.TextChanged
        VALIDAR_TODOS_CAMPOS11()
    End Sub

    Private Sub comboCor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCor.SelectedIndexChanged
        VALIDAR_TODOS_CAMPOS11()
    End Sub

    Private Sub textoMatricula_TextChanged(sender As Object, e As EventArgs) Handles textoMatricula.TextChanged
        VALIDAR_TODOS_CAMPOS11()
    End Sub
    ''' <summary>
    ''' Opens maintenance for the selected bus, passing its code and the module code "TP" through
    ''' the dialog's footer labels.
    ''' </summary>
    Private Sub IR_PARA_GERIR_MANUTENCAO()

        If Tabela2.SelectedRows.Count = 1 Then
            Dim CodigoAutocarro As String = Tabela2.SelectedRows(0).Cells(1).Value
            Dim OTLD As New F06Manutencao

            OTLD.rodapeCodigoExterno.Text = CodigoAutocarro
            OTLD.rodapeCOdigoModulo.Text = "TP"
            OTLD.ShowDialog()

        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub GerirManutençãoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GerirManutençãoToolStripMenuItem.Click
        IR_PARA_GERIR_MANUTENCAO()

    End Sub
End Class
