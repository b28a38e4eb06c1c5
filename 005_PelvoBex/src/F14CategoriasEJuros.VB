Imports Lanrobex
Public Class F14CategoriasEJuros
    Dim hh As New CategoriaImobilizadoRESUMO01(dalbenia.String_de_Conexao)
    Dim vv As New Lanrobex.CategoriaImobilizado(dalbenia.String_de_Conexao)

    Private Sub LISTAR_TODOS_REGISTO()
        Dim resultado As New List(Of CategoriaImobilizadoRESUMO01)
        resultado = hh.LISTAR()
        resultado = hh.LISTAR()
        Tabela.Rows.Clear()
        Dim numero As Integer = 0
        For Each res As CategoriaImobilizadoRESUMO01 In resultado
            numero += 1
            Dim codigo As String
            Dim nome As String
            Dim campo3 As String
            Dim Natureza As String
            Dim tempo As String
            nome = res.Codigo_Categoria_Imobilizado
            codigo = res.Designacao
            campo3 = res.Taxa
            tempo = res.Tempo & " Anos"
            Natureza = res.Natureza
            Tabela.Rows.Add(numero, nome, codigo, Natureza, tempo, campo3)
        Next
        Tabela.ClearSelection()
    End Sub

    Private Sub LISTAR_REGISTOS_POR_NOME(ByVal Designacao50 As String)
    End Sub

    Private Sub BUSCAR_E_ESCREVER(ByVal Codigo50 As String)
    End Sub

    Private Sub MOSTRAR_ESCONDER(ByVal Codigo50 As Boolean)
        contentorCentralCONTEUDO.Visible = Codigo50
        contentorTOPO.Visible = Not (Codigo50)
    End Sub

    ''' <summary>
    ''' As FrmCategoriaImobilizado saves: the footer "Novo" adds the category (ADICIONAR returns its
    ''' new code), any other footer text is the code of the category to change.
    ''' </summary>
    Private Sub GRAVAR()
        Dim Taxa As Double = textoTaxa.Text
        Dim TempoVidaUtil As Integer = CInt(textoTempo.Text)
        Dim Gravado As Boolean
        If UCase(rodapeCodigoCategoria.Text) = "NOVO" Then
            Dim NovoRegisto As String = vv.ADICIONAR(textoDesignacao.Text, Taxa, TempoVidaUtil, comboUnidadeDeTempo.Text, textoConta.Text,
                                                     comboNatureza.Text, comboTipoAmorizacao.Text, "Sem comentário")
            Gravado = NovoRegisto.Length > 1
            If Gravado Then
                Moduloteste.String_do_momento = textoDesignacao.Text
                Moduloteste.Codigo_do_momento = NovoRegisto
            End If
        Else
            Gravado = vv.EDITAR(rodapeCodigoCategoria.Text, textoDesignacao.Text, Taxa, TempoVidaUtil, comboUnidadeDeTempo.Text, textoConta.Text,
                                comboNatureza.Text, comboTipoAmorizacao.Text, "Sem comentário")
        End If
        If Gravado Then
            MessageBox.Show("Registo Gravado com sucesso", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            MOSTRAR_ESCONDER(False)
            LISTAR_TODOS_REGISTO()
        Else
            MessageBox.Show("Falha ao tenta gravar os dados", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub PREPARAR_AMBIENTE()
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        contentorAjustePesquisa1.BackColor = contentorPesquisa.BackColor
        contentorAjustePesquisa2.BackColor = contentorPesquisa.BackColor
    End Sub

    Private Sub F14CategoriasEJuros_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PREPARAR_AMBIENTE()
        LISTAR_TODOS_REGISTO()
    End Sub

    Private Sub EDITAR_ESTE_REGISTO()
        If Tabela.SelectedRows.Count = 1 Then
            Dim Codigo50 As String
            Codigo50 = Tabela.SelectedRows(0).Cells(1).Value
            BUSCAR_E_ESCREVER(Codigo50)
            MOSTRAR_ESCONDER(True)
        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub EXCLUIR_REGISTO()
        If Tabela.SelectedRows.Count = 1 Then
            Dim Codigo50 As String
            Codigo50 = Tabela.SelectedRows(0).Cells(1).Value
            Dim liquidos As Boolean = vv.EXCLUIR_PARA_RECICLAGEM(Codigo50)
            If liquidos Then
                MessageBox.Show("O registo foi excluído com sucesso!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LISTAR_TODOS_REGISTO()
            Else
                MessageBox.Show("Falha ao tentar excluir o registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LISTAR_TODOS_REGISTO()
            End If
        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub itemNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        MOSTRAR_ESCONDER(True)
        textoDesignacao.Text = ""
        rodapeCodigoCategoria.Text = "Novo"

    End Sub

    Private Sub botaoNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    Private Sub botaoEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEditar.Click
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub botaoGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoGravar.Click
        If textoDesignacao.Text = "" Then
            MessageBox.Show("Por favor preenche o campo vazio", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            GRAVAR()
        End If
    End Sub

    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar.Click
        MOSTRAR_ESCONDER(False)
        Tabela.ClearSelection()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        EXCLUIR_REGISTO()
    End Sub

    Private Sub textoPesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoPesquisa.TextChanged
        LISTAR_REGISTOS_POR_NOME(textoPesquisa.Text)
    End Sub

    Private Sub botaoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoPesquisa.Click
        LISTAR_REGISTOS_POR_NOME(textoPesquisa.Text)
    End Sub

    Private Sub Tabela_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela.CellDoubleClick
        EDITAR_ESTE_REGISTO()
    End Sub
End Class
