' Lists an employee's subsidies in a grid and lets the user add, edit or delete them. The employee
' code is read from the footer text box, and the shared Subssidio instance supplies the list, the
' id and category lookups and the delete. Clicking a grid row routes to EXCLUIR_EDITAR, which acts
' only when the clicked column is one of the two image columns. Each path that opens the
' FrmSubssidio dialog or deletes a row then reloads the grid, so the grid follows the stored data.
Imports Lanrobex

Public Class CadastroDeSubssidios

    ''' <summary>
    ''' One shared data-access object, built from the connection string, is used for listing, for
    ''' looking up ids and categories, and for deleting.
    ''' </summary>
    Dim dd As New Subssidio(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


    Private Sub Carregar_Tabela_de_Subssidios1()

        Dim Codigo_do_Funcioario_No_Rodapé As String = rodapeCodigo.Text

        ' The grid is cleared first, so each reload replaces the rows rather than adding to them.
        Tabela2.Rows.Clear()

        Dim Lista_Das_Minhas_Instancias_Do_Subssidio_Resumido As New List(Of SubssidioResumido)


        Lista_Das_Minhas_Instancias_Do_Subssidio_Resumido = dd.LISTAR_SUBSSIDIOS_RESUMIDOS_DE_UM_FUNCIONARIO(Codigo_do_Funcioario_No_Rodapé)

        Dim cont As Integer = 0

        For Each d As SubssidioResumido In Lista_Das_Minhas_Instancias_Do_Subssidio_Resumido

            ' The counter starts at 1 and fills the first column as a row number, not as a
            ' database key.
            cont += 1

            Dim Designaçao_Do_Subssidio As String = d.Designação
            Dim Valor_Do_Subssidio As String = d.Valor.ToString("#,###.00, Kz")

            ' Normal rows show images 0 and 1 in the edit and delete columns. Rows in category DES
            ' or HEX show image 2 in both columns, which matches EXCLUIR_EDITAR refusing to act on
            ' those categories.
            Dim ImagemB_2B As Integer = 0
            Dim ImagemD_3D As Integer = 1

            If d.IdCategoria = "DES" Or d.IdCategoria = "HEX" Then

                ImagemB_2B = 2
                ImagemD_3D = 2

            End If

            ' The cell order sets the column indices used elsewhere: 0 number, 1 designation, 2
            ' value, 3 edit image, 4 delete image.
            Tabela2.Rows.Add(cont, Designaçao_Do_Subssidio, Valor_Do_Subssidio, ImageList2.Images.Item(ImagemB_2B), ImageList2.Images.Item(ImagemD_3D))

        Next

        ' Clearing the selection leaves no row highlighted after a reload.
        Tabela2.ClearSelection()


    End Sub

    Private Sub CadastroDeSubssidios_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The footer, which holds the employee code, is shown only when this flag is true.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste


        Carregar_Tabela_de_Subssidios1()

    End Sub


    Private Sub EXCLUIR_EDITAR()

        '=============================================
        ' VARIAVEIS QUEM SÃO NECESSARIAS PARA EDIÇÃO
        '=============================================

        Dim numero_da_LINHA_A_SER_VERIFICADA As Integer
        ' After a CellClick, the first selected cell is the clicked cell, so its row and column
        ' identify the target.
        numero_da_LINHA_A_SER_VERIFICADA = Tabela2.SelectedCells(0).RowIndex

        Dim Numero_DO_BOTÂO_ED As Integer = 3
        Dim Numero_DO_BOTÂO_EX As Integer = 4

        Dim coluna_da_designacao_subssidio As Integer = 1
        Dim codigo_do_funcionario As String = rodapeCodigo.Text

        ' The row's subsidy is identified by its designation text in column 1 together with the
        ' employee code, not by a stored id.
        Dim designacao_subssidio As String = CStr(Tabela2.Rows(numero_da_LINHA_A_SER_VERIFICADA).Cells(1).Value)

        '=============================================
        ' INSTANCIA NOVA
        '=============================================

        Dim SUBSSIDIO_A_SER_MANUSEADO As New SubssidioGestao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        '=============================================
        ' VARIAVEIS NECESSARIAS PARA EXCLUIR E EDITAR
        '=============================================

        Dim Codigo_do_Subssidio As String = dd.Buscar_Id_de_um_Subssidio_por_if_Funcionario_Designacao_do_subssidio(codigo_do_funcionario, designacao_subssidio)

        ' Both lookups run for a click in any column, including clicks outside columns 3 and 4,
        ' which then do nothing.
        Dim categoria_do_funcionario As String = dd.BUSCAR_CODIGO_DA_CATEGORIA_DE_UM_SUBSSIDIO_por_codigo_subssidio(Codigo_do_Subssidio)

        '=============================================
        ' EDITAR
        '=============================================

        If Tabela2.SelectedCells(0).ColumnIndex = Numero_DO_BOTÂO_ED Then

            If categoria_do_funcionario <> "DES" And categoria_do_funcionario <> "HEX" Then

                'Bloco: actualizador de subssidios.
                Dim Novo_Grande_Formulario_do_Funcionario As New FrmSubssidio

                Novo_Grande_Formulario_do_Funcionario.rodapeCodigo.Text = rodapeCodigo.Text
                Novo_Grande_Formulario_do_Funcionario.rodapeCodigoSubssidio.Text = Codigo_do_Subssidio

                Novo_Grande_Formulario_do_Funcionario.ShowDialog()

                ' ShowDialog blocks until the dialog closes, so the reload sees any changes the
                ' dialog saved.
                Carregar_Tabela_de_Subssidios1()

            Else

                Dim Text_A_ser_Exibido_Na_messagem_de_Confirmação_de_acesso_a_EXCLUSÃO_de_registro_obtida_no_Datagrid As String = "Exte subssídio não é actualizável!"

                MessageBox.Show(Text_A_ser_Exibido_Na_messagem_de_Confirmação_de_acesso_a_EXCLUSÃO_de_registro_obtida_no_Datagrid,
                                "Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

            '=============================================
            ' EXCLUIR
            '=============================================

        ElseIf Tabela2.SelectedCells(0).ColumnIndex = Numero_DO_BOTÂO_EX Then

            If categoria_do_funcionario <> "DES" And categoria_do_funcionario <> "HEX" Then

                ' Deletion happens only after the user confirms with Yes. No and closing the box
                ' both leave the data unchanged.
                If MessageBox.Show("Tem certeza de que deseja excluir este perfil?",
                                  "Confirmação de exclusão!", MessageBoxButtons.YesNo) = DialogResult.Yes Then

                    dd.EXCLUIR(codigo_do_funcionario, Codigo_do_Subssidio)

                    Carregar_Tabela_de_Subssidios1()

                End If

            Else

                Dim Text_A_ser_Exibido_Na_messagem_de_Confirmação_de_acesso_a_EXCLUSÃO_de_registro_obtida_no_Datagrid As String = "Exte subssídio não pode ser excluído!"

                MessageBox.Show(Text_A_ser_Exibido_Na_messagem_de_Confirmação_de_acesso_a_EXCLUSÃO_de_registro_obtida_no_Datagrid,
                                "Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If


        End If

    End Sub

    Private Sub Tabela2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela2.CellClick

        ' A negative row index means the header row was clicked, which has no subsidy behind it.
        If e.RowIndex < 0 Then Return

        EXCLUIR_EDITAR()

    End Sub

    Private Sub botaoAdicionarSubssidio_Click(sender As Object, e As EventArgs) Handles botaoAdicionarSubssidio.Click


        Dim Novo_Grande_Formulario_do_Funcionario As New FrmSubssidio

        Novo_Grande_Formulario_do_Funcionario.rodapeCodigo.Text = rodapeCodigo.Text
        ' The literal "Novo" goes in the field that the edit path fills with a real subsidy id.
        Novo_Grande_Formulario_do_Funcionario.rodapeCodigoSubssidio.Text = "Novo"

        Novo_Grande_Formulario_do_Funcionario.ShowDialog()

        Carregar_Tabela_de_Subssidios1()


    End Sub
End Class
