''' <summary>
''' A Windows Forms screen that lists employees in a grid with each one's trip count, and lets the
''' user add, edit or delete them. On load the grid is filled by CARREGAR_TABELA_GERAL. New and edit
''' switch to the editing panel through MOSTRAR_ESCONDER, and GRAVAR saves the record and then
''' reloads the grid. Each grid row keeps the employee code in column 1 and the trip count in column
''' 4, and the edit and delete paths read those cells back. The footer label rodapeCodigoCategoria
''' holds either the code being edited or "Novo", and GRAVAR uses it to choose between updating and
''' adding.
''' </summary>
Public Class F01MenuFuncionariosZ
    ''' <summary>
    ''' Handles every employee read and write on this form, while dkdk below only counts trips. Both
    ''' are built from the same connection string.
    ''' </summary>
    Dim dd As New Lanrobex.Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dkdk As New Lanrobex.Viagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    '=========================================================================================================================

    Private Sub CARREGAR_TABELA_GERAL()
        Dim Codigo41 As Boolean = False
        Dim CodigoTipoEntidade42 As String = "Vazio"
        Dim ListaFornecedores43 As New List(Of Lanrobex.Funcionario)
        ' Called with False and "Vazio" as its two arguments. The list created above is replaced
        ' by the result of this call.
        ListaFornecedores43 = dd.LISTAR_TODOS_FUNCIONARIOS_COM_TODOS_ATRIBUTOS(Codigo41, CodigoTipoEntidade42)
        ' Clears the grid first so that a reload, such as after saving or deleting, does not add
        ' the rows a second time.
        Tabela2.Rows.Clear()
        Dim ContadorLocal44 As Integer = 0
        Dim Soma As Double = 0
        For Each linhazza As Lanrobex.Funcionario In ListaFornecedores43
            ContadorLocal44 += 1
            Dim Codigo43 As String = linhazza.Codigo_Funcionario
            Dim Nome As String = linhazza.Nome
            ' The variable named NIF gets the phone number, which goes into the fourth grid
            ' column.
            Dim NIF As String = linhazza.Telefone
            ' Runs one trip-count query per employee, so a list of N employees makes N extra
            ' calls. The result is converted with CInt and stored as the row's last column.
            Dim ListaConta063 As Integer = CInt(dkdk.QUANTAS_VIAGENS_TEM_ESTE_FUNCIONARIO(Codigo43))
            ' Turns the running counter, which starts at 1, into the row number text, asking for a
            ' length of 2.
            Dim ContadorEmTextoCom2Digitos45 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ContadorLocal44, 2)
            ' The column order is row number, code, name, phone, trip count. EDITAR_ESTE_REGISTO11
            ' and EXCLUIR_REGISTO11 depend on the code being at index 1 and the count at index 4.
            Tabela2.Rows.Add(ContadorEmTextoCom2Digitos45, Codigo43, Nome, NIF, ListaConta063)
        Next
        ' Leaves no row selected, so edit and delete refuse to act until the user picks exactly
        ' one row.
        Tabela2.ClearSelection()
    End Sub

    Private Sub CARREGAR_TABELA_POR_NOME()
        Dim ListaFornecedores43 As New List(Of Lanrobex.FuncionarioResumo1)
        ' Does the same as the general load but filters by the text in textoPesquisa. It uses the
        ' summary type, whose fields are ID, NOME_COMPLETO and TELEFONE.
        ListaFornecedores43 = dd.ListarFuncionarios_Resumidos_like(textoPesquisa.Text)
        Tabela2.Rows.Clear()
        Dim ContadorLocal44 As Integer = 0
        Dim Soma As Double = 0
        For Each linhazza As Lanrobex.FuncionarioResumo1 In ListaFornecedores43
            ContadorLocal44 += 1
            Dim Codigo43 As String = linhazza.ID
            Dim Nome As String = linhazza.NOME_COMPLETO
            Dim NIF As String = linhazza.TELEFONE
            Dim ListaConta063 As Integer = CInt(dkdk.QUANTAS_VIAGENS_TEM_ESTE_FUNCIONARIO(Codigo43))
            Dim ContadorEmTextoCom2Digitos45 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ContadorLocal44, 2)
            Tabela2.Rows.Add(ContadorEmTextoCom2Digitos45, Codigo43, Nome, NIF, ListaConta063)
        Next
        Tabela2.ClearSelection()
    End Sub


    Private Sub BUSCAR_E_ESCREVER(ByVal CodigoCategoria50 As String)
        ' For "Novo" or an empty code, no lookup is made and the text boxes keep whatever they
        ' already hold.
        If CodigoCategoria50 <> "Novo" And CodigoCategoria50 <> "" Then
            Dim este As New Lanrobex.Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            este = dd.Busca_um_Funcionario_por_Codigo1(CodigoCategoria50, False, "Vazio")
            textoNome.Text = este.Nome
            textoTelefone.Text = este.Telefone
            rodapeCodigoCategoria.Text = este.Codigo_Funcionario
        End If
    End Sub

    Private Sub MOSTRAR_ESCONDER(ByVal Codigo50 As Boolean)
        ' True shows the editing panel and hides the top bar, and False does the reverse. The two
        ' are never visible together.
        contentorCentralCONTEUDO.Visible = Codigo50
        contentorTOPO.Visible = Not Codigo50
    End Sub

    Private Function VALIDAR_FORMULARIO()
        Dim Estado As Boolean = False
        Return Estado
    End Function

    Private Sub GRAVAR()
        Dim Codigo As String = rodapeCodigoCategoria.Text
        Dim Entidade = "M"
        Dim Nova_designação = textoNome.Text
        Dim Nova_Designação_de_Grupo = textoTelefone.Text
        Dim um = EU2.USER_NAME
        ' The name is checked before the phone. Each check rejects only an empty string or a
        ' single space, so text such as two spaces still passes.
        If textoNome.Text <> "" And textoNome.Text <> " " Then
            If textoTelefone.Text <> "" And textoTelefone.Text <> " " Then
                ' UCase makes "novo" and "Novo" both take the add branch. Any other value is
                ' treated as the code of an existing employee to update.
                If UCase(Codigo) <> "NOVO" Then
                    ' editar 
                    Dim tudook = dd.EDITAR_SO_O_NOME_E_TELEFONE(Codigo, Nova_designação, Nova_Designação_de_Grupo)

                    If tudook = True Then
                        Dim mensagem As String = "DADOS GRAVADOS COM SUCESSO!"
                        MessageBox.Show(mensagem, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        MOSTRAR_ESCONDER(False)
                    Else
                        Dim mensagem As String = "Não foi possível actualizar os dados!" & ControlChars.NewLine & "Verifique os dados e tente novamente."
                        MessageBox.Show(mensagem, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If


                Else ' ---------------ADICIONAR NOVO
                    ' Passes the fixed entity "M" and the current user name twice. The returned
                    ' code text is treated as a failure when it is empty.
                    Dim CodigowTexto47 = dd.ADICIONAR_RESUMIDAMENTE(textoNome.Text, Entidade, um, um, Nova_Designação_de_Grupo)
                    If CodigowTexto47.Length > 0 Then
                        Dim mensagem As String = "DADOS GRAVADOS COM SUCESSO!"
                        MessageBox.Show(mensagem, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' Stores the new name and code in shared module fields, where other code
                        ' can read the record that was just created.
                        Moduloteste.String_do_momento = Nova_designação
                        Moduloteste.Codigo_do_momento = CodigowTexto47
                        MOSTRAR_ESCONDER(False)
                    Else
                        Dim mensagem As String = "Não foi possível gravar os dados!" & ControlChars.NewLine & "Verifique os dados e tente novamente."
                        MessageBox.Show(mensagem, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End If
                ' Runs after both the edit and the add branch, whether or not the save succeeded.
                ' Because it reloads the full list, any name filter shown before is replaced.
                CARREGAR_TABELA_GERAL()
            Else
                Dim mensagem6 As String = EU2.Adjectivo & "Por favor inform um número de telefone!"
                MessageBox.Show(mensagem6, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                textoTelefone.Focus()
            End If
        Else
            Dim mensagem6 As String = EU2.Adjectivo & "Por favor inform o nome do funcionário"
            MessageBox.Show(mensagem6, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            textoNome.Focus()
        End If
    End Sub


    Private Sub PREPARAR_AMBIENTE()
        contentorAjustePesquisa1.BackColor = contentorPesquisa.BackColor
        contentorAjustePesquisa2.BackColor = contentorPesquisa.BackColor
    End Sub


    '===================================================================================================================

    Private Sub F01MenuFuncionariosZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer, which shows the code being edited, is visible only when the test flag is
        ' set.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        PREPARAR_AMBIENTE()
        CARREGAR_TABELA_GERAL()
    End Sub


    Private Sub EDITAR_ESTE_REGISTO11()
        If Tabela2.SelectedRows.Count = 1 Then

            ' Reads the employee code from column 1 of the selected row and loads that record into
            ' the text boxes before the panel is shown.
            Dim CodigoTipoEntidade22 As String = CStr(Tabela2.SelectedRows(0).Cells(1).Value)
            BUSCAR_E_ESCREVER(CodigoTipoEntidade22)
            MOSTRAR_ESCONDER(True)

        Else
            Dim mensagem As String = "Por favor, seleccione um registo"
            MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
    End Sub

    Private Sub EXCLUIR_REGISTO11()
        If Tabela2.SelectedRows.Count = 1 Then
            Dim CodigoSeleccionado As String = CStr(Tabela2.SelectedRows(0).Cells(1).Value)
            Dim opcao As DialogResult = MessageBox.Show("Tem certeza de que deseja excluir este funcionário?", "Confirmação de remoção de funcionário", MessageBoxButtons.YesNo)
            If opcao = Windows.Forms.DialogResult.Yes Then
                ' Uses the trip count that was in the grid when it was last loaded, not a new
                ' query.
                Dim Qunatidade As Integer = CInt(Tabela2.SelectedRows(0).Cells(4).Value)
                ' Only employees with zero trips are deleted. With a count of 3, for example, the
                ' message below reads "Por estar registado em (3) viagens.".
                If Qunatidade < 1 Then
                    Dim sucesso As Boolean = dd.EXCLUIR(CodigoSeleccionado)
                    If sucesso = True Then
                        Dim mensagem As String = "O REGISTO FOI EXCLUÍDO!"
                        MessageBox.Show(mensagem, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CARREGAR_TABELA_GERAL()

                    Else
                        Dim mensagem As String = "Não foi possível excluir o registo!" & ControlChars.NewLine & "Por favor tente novamente."
                        MessageBox.Show(mensagem, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Else
                    Dim mensagemA As String = String.Concat("Não é possível excluir este funcionário!")
                    Dim mensagemB As String = String.Concat("Por estar registado em (", Qunatidade, ") viagens.")
                    Dim mensagem12 As String = mensagemA & ControlChars.NewLine & ControlChars.NewLine & mensagemB

                    MessageBox.Show(mensagem12, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)

                End If
            End If
        Else
            Dim mensagem As String = "Por favor, seleccione um registo"
            MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
    End Sub
    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        MOSTRAR_ESCONDER(True)
        textoNome.Text = ""
        textoTelefone.Text = ""
        ' The "Novo" marker is what makes GRAVAR add a new record instead of editing one.
        rodapeCodigoCategoria.Text = "Novo"
    End Sub
    'Eventos dos botões ________________________________________________________________________________________________________________________________________________

    Private Sub botaoNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub
    Private Sub botaoEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEditar.Click
        EDITAR_ESTE_REGISTO11()
    End Sub

    Private Sub botaoGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoGravar.Click
        GRAVAR()
    End Sub

    Private Sub Tabela2_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela2.CellDoubleClick
        ' A double-click goes through the same single-row check as the Edit button and opens the
        ' selected row.
        EDITAR_ESTE_REGISTO11()
    End Sub

    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar.Click
        ' Hides the panel without saving. The text boxes keep their contents until the next New or
        ' Edit fills them again.
        Me.MOSTRAR_ESCONDER(False)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        EXCLUIR_REGISTO11()
    End Sub


End Class
