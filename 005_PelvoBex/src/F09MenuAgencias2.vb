' Windows form that lists Agencias records from gg in grid Tabela2, filters them by the search box
' and creates, edits or deletes them through a panel that swaps with the list via
' MOSTRAR_ESCONDER. On load the environment is set up and every record is listed. New and edit
' both fill the panel, and the footer label rodapeCodigoDiagnostico carries either "Novo" or the
' record's code to GRAVAR, which uses it to choose insert or update. Every database call goes
' through the one shared gg instance, and each successful save or any delete attempt rebuilds the
' grid from scratch.
Imports Torvalor
Imports Lanrobex

Public Class F09MenuAgencias2
    'Varaveis globais lar
    '
    'necessário para instanciar
    '================================================================================
    Dim gg As New Lanrobex.Agencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    'Procedimento/FUNÇÕES/PROCEDIMENTOS privados
    '================================================================================
    Private Sub LISTAR_TODOS_REGISTO()
        'Preparar_ambientes
        Dim Tabela As New List(Of Agencias)


        ' The empty list created above is discarded; gg returns a full list, so every refresh
        ' re-reads all records.
        Tabela = gg.LISTAR_TODAS_CATEGORIAS

        ' Clearing first keeps rows from piling up across repeated refreshes.
        Tabela2.Rows.Clear()


        'para todo os registos.
        Dim cont As Integer = 0
        ' cont is only a display counter starting at 1 for the first row; the record's own code
        ' goes in column 1.
        For Each registo In Tabela
            'Calculo das conters
            cont += 1


            'enviar para tabela.
            Dim numero = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(cont, 2)
            Dim Id As String = registo.CodigoCategoria
            Dim Designacao As String = registo.Designacao
            Dim Nome50 As String = registo.NomeMunicipio
            Dim Telefone As String = registo.Telefone
            Dim Endereco As String = registo.Endereco
            Dim Nome As String = registo.NomeDoResponsavelDabase


            ' Column order matters: column 1 holds the code that EDITAR_ESTE_REGISTO and
            ' EXCLUIR_REGISTO read back with Cells(1). Endereco is placed before Telefone here.
            Tabela2.Rows.Add(numero, Id, Designacao, Nome50, Endereco, Telefone, Nome)

        Next

        ' No row starts selected, so edit and delete only proceed after the user picks exactly one
        ' row.
        Tabela2.ClearSelection()
    End Sub

    ''' <summary>
    ''' Same filling as LISTAR_TODOS_REGISTO, but the rows come from the lookup by the search text;
    ''' it runs on every change of textoPesquisa, so each typed character triggers a new query.
    ''' </summary>
    Private Sub LISTAR_TODOS_REGISTO_por_nome()
        'Preparar_ambientes
        Dim Tabela As New List(Of Agencias)


        Tabela = gg.LISTAR_TODAS_CATEGORIAS_por_nome(textoPesquisa.Text)

        Tabela2.Rows.Clear()


        'para todo os registos.
        Dim cont As Integer = 0
        For Each registo In Tabela
            'Calculo das conters
            cont += 1


            'enviar para tabela.
            Dim numero = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(cont, 2)
            Dim Id As String = registo.CodigoCategoria
            Dim Designacao As String = registo.Designacao
            Dim Nome50 As String = registo.NomeMunicipio
            Dim Telefone As String = registo.Telefone
            Dim Endereco As String = registo.Endereco
            Dim Nome As String = registo.NomeDoResponsavelDabase


            Tabela2.Rows.Add(numero, Id, Designacao, Nome50, Endereco, Telefone, Nome)

        Next

        Tabela2.ClearSelection()
    End Sub

    ''' <summary>
    ''' Loads one record by code into the edit panel and stores its code in the footer label, which
    ''' GRAVAR later reads to send an update instead of an insert.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER(ByVal Codigo50 As String)
        ' This freshly built instance is replaced by the lookup result on the next step.
        Dim ExisNotNull As New Agencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ExisNotNull = gg.BUSCAR_UMA_CATEGORIA_POR_CODIGO(Codigo50)

        ' NomeMunicipio, shown in the grid, is not written here and is not sent by GRAVAR.
        textoDesignacao.Text = ExisNotNull.Designacao
        textoEndereco.Text = ExisNotNull.Endereco
        textotelefone.Text = ExisNotNull.Telefone
        textoNomeResponsavel.Text = ExisNotNull.NomeDoResponsavelDabase

        rodapeCodigoDiagnostico.Text = ExisNotNull.CodigoCategoria
    End Sub

    ''' <summary>
    ''' True shows the edit panel and hides the top list area; False does the reverse, so exactly
    ''' one of the two is visible.
    ''' </summary>
    Private Sub MOSTRAR_ESCONDER(ByVal Codigo50 As Boolean)
        contentorCentralCONTEUDO.Visible = Codigo50
        contentorTOPO.Visible = Not Codigo50
    End Sub

    ''' <summary>
    ''' Função: Validar_formulario()
    ''' Resumo: Verifica se os dados introduzidos estão correctos
    ''' </summary>
    ''' <returns>Booliana, True ou False</returns>
    ''' <remarks></remarks>
    Private Function VALIDAR_FORMULARIO()
        ' Stays False unless both checks pass.
        Dim result As Boolean = False

        'validação se for válido o código continua
        Dim nome As Boolean = Validar.Nome_com_mais_de_1_caracteres(textoDesignacao.Text)
        Dim estadoMilitar As Boolean = Validar.Qualquer_campo_de_texto_nao_vazio(textoEndereco.Text)

        ' Each failing field is painted red; when the designation fails, the address colour is
        ' left as it was because its branch is not reached.
        If nome Then
            textoDesignacao.ForeColor = Color.Black
            If estadoMilitar Then
                textoEndereco.ForeColor = Color.Black

                result = True
            Else
                textoEndereco.ForeColor = Color.Red
                result = False
            End If
        Else
            textoDesignacao.ForeColor = Color.Red
            result = False
        End If

        Return result
    End Function

    ''' <summary>
    ''' Validates, then inserts or updates depending on the footer text, reports the outcome, and on
    ''' success returns to the refreshed list.
    ''' </summary>
    Private Sub GRAVAR()
        'Preparar
        Dim validado As Boolean = VALIDAR_FORMULARIO()
        Dim resultadoDaInsercao As String
        Dim resultadoDoUpdate As Boolean

        'Verificar se esta correcto e está tudo preenchido
        If validado Then

            'Ler dados/valores
            Dim designação35SQL As String = textoDesignacao.Text
            Dim Endereco30SQL As String = textoEndereco.Text
            Dim Telefone17SQL As String = textotelefone.Text
            Dim nomeDoResponsavel80SQL As String = textoNomeResponsavel.Text


            ' These two values are fixed and are sent on every insert and update; the form has no
            ' fields for them.
            Dim Obs30SQL As String = "Sem comentário"
            Dim idEncodeCode As String = "UIG11"

            'travar
            If UCase(rodapeCodigoDiagnostico.Text) = "NOVO" Then
                'Inserir
                resultadoDaInsercao = gg.ADICIONAR1(designação35SQL, idEncodeCode, Endereco30SQL, Telefone17SQL, Obs30SQL, nomeDoResponsavel80SQL)

                'Verificar a inserção se correu bem
                If resultadoDaInsercao.Length > 1 Then
                    ' Reached when ADICIONAR1 returns a string longer than one character; an empty
                    ' or one-character result is treated as failure.
                    MessageBox.Show("Registo Gravado com sucesso", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    MOSTRAR_ESCONDER(False)

                    LISTAR_TODOS_REGISTO()
                Else
                    MessageBox.Show("Falha ao tenta gravar os dados", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    ' On failure the panel stays open so the typed values survive for another
                    ' attempt.
                    MOSTRAR_ESCONDER(True)
                End If
            Else 'update
                ' Any footer text other than "Novo" (compared in upper case) is taken as the code
                ' of an existing record, as written by BUSCAR_E_ESCREVER.
                Dim CódigoEditar As String = rodapeCodigoDiagnostico.Text

                resultadoDoUpdate = gg.ACTUALIZAR1(CódigoEditar, designação35SQL, idEncodeCode, Endereco30SQL, Telefone17SQL, Obs30SQL, nomeDoResponsavel80SQL)

                'Verificar a inserção se correu bem
                If resultadoDoUpdate Then
                    MessageBox.Show("Registo Gravado com sucesso", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    MOSTRAR_ESCONDER(False)

                    LISTAR_TODOS_REGISTO()
                Else
                    MessageBox.Show("Falha ao tenta gravar os dados", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    MOSTRAR_ESCONDER(True)
                End If
            End If

        Else
            ' The failing fields were already coloured red by VALIDAR_FORMULARIO.
            Dim Msg As String = "Por favor preencha correctamento o formulário"

            MessageBox.Show(Msg, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' The code label is shown only in test mode, but GRAVAR reads its text regardless of
    ''' visibility.
    ''' </summary>
    Private Sub PREPARAR_AMBIENTE()
        'internas
        rodapeCodigoDiagnostico.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        'alterar cores.
        contentorAjustePesquisa1.BackColor = contentorPesquisa.BackColor
        ' Both adjustment panels take the search container's colour.
        contentorAjustePesquisa2.BackColor = contentorPesquisa.BackColor


    End Sub
    'Eventos
    '================================================================================
    Private Sub F09MenuAgencias2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The whole footer is visible only in test mode.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste


        PREPARAR_AMBIENTE()
        ' Runs after PREPARAR_AMBIENTE so the grid is filled once the layout is set.
        LISTAR_TODOS_REGISTO()

    End Sub

    Private Sub EDITAR_ESTE_REGISTO()
        ' Zero or several selected rows give the message instead of opening a record.
        If Tabela2.SelectedRows.Count = 1 Then
            ' Column 1 is the Id column as filled by the listing methods.
            Dim Codigo50 As String = Tabela2.SelectedRows(0).Cells(1).Value

            BUSCAR_E_ESCREVER(Codigo50)
            ' The panel is shown only after its fields are filled.
            MOSTRAR_ESCONDER(True)
        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub EXCLUIR_REGISTO()
        ' Seleciona exatamente uma linha
        If Tabela2.SelectedRows.Count = 1 Then
            ' Only a Yes answer proceeds; No leaves everything unchanged.
            Dim resultadoDaConfir As Boolean = MessageBox.Show("Tem certeza de que deseja excluir este banco?", "Confirmação de exclusão!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes

            If resultadoDaConfir Then
                'Se está confirmado que pretendemos excluir, começa...


                Dim IdSQL As String = Tabela2.SelectedRows(0).Cells(1).Value
                Dim resultado = gg.EXCLUIR(IdSQL)

                If resultado Then
                    MessageBox.Show("O registo foi excluído com sucesso!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LISTAR_TODOS_REGISTO()
                Else
                    MessageBox.Show("Falha ao tentar excluir o registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' The grid is reloaded even after a failure so it matches what the database
                    ' now holds.
                    LISTAR_TODOS_REGISTO()
                End If
            End If

        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub itemNovo_Click(sender As Object, e As EventArgs) Handles itemNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        MOSTRAR_ESCONDER(True)
        textoDesignacao.Text = ""
        textoEndereco.Text = ""
        textotelefone.Text = ""
        textoNomeResponsavel.Text = ""
        ' This marker sends GRAVAR down the insert path.
        rodapeCodigoDiagnostico.Text = "Novo"
    End Sub

    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub Tabela_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        GRAVAR()
    End Sub


    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        MOSTRAR_ESCONDER(False)
        ' Cancel saves nothing; the panel's text stays until the next new or edit overwrites it.
        Tabela2.ClearSelection()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        EXCLUIR_REGISTO()
    End Sub


    Private Sub textoPesquisa_TextChanged(sender As Object, e As EventArgs) Handles textoPesquisa.TextChanged
        LISTAR_TODOS_REGISTO_por_nome()
    End Sub

    Private Sub Tabela2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela2.CellDoubleClick
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub EditarEsteBancoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditarEsteBancoToolStripMenuItem.Click
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub ExcluirEsteBancoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExcluirEsteBancoToolStripMenuItem.Click
        EXCLUIR_REGISTO()
    End Sub

    Private Sub textoDesignacao_TextChanged(sender As Object, e As EventArgs) Handles textoDesignacao.TextChanged
        ' The result is discarded; it runs for the field colouring as the user types.
        VALIDAR_FORMULARIO()
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is attached to textoEndereco.
    ''' </summary>
    Private Sub textoAbreviatura_TextChanged(sender As Object, e As EventArgs) Handles textoEndereco.TextChanged
        VALIDAR_FORMULARIO()
    End Sub
End Class
