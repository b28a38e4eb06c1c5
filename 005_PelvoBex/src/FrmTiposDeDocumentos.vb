Imports Lanrobex

''' <summary>
''' The document types (tb100TiposDocAGT) with their application, manual and integrated series. The
''' menus open it when Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS is False and check again when it closes:
''' here a series of tb100SerieDeDocumentos is given to the selected type, for one origin, or to every
''' type for all three.
''' </summary>
Public Class FrmTiposDeDocumentos

    Private Function TIPOS() As TiposDeDocumentos
        Return New TiposDeDocumentos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    ''' <summary>P, M or I, in the order of comboOrigem's items.</summary>
    Private Function ORIGEM() As String
        Return {"P", "M", "I"}(Math.Max(comboOrigem.SelectedIndex, 0))
    End Function

    Private Sub LISTAR()
        tabela.Rows.Clear()
        For Each T In TIPOS().LISTAR_TODOS_TIPOS_DE_DOCUMENTO(selectorSoSemSerie.Checked, True, True)
            tabela.Rows.Add(T.Codigo_Tipo, T.Nome, T.Modulo, T.Codigo_da_serie_Aplicacao, T.Codigo_da_serie_Manual, T.Codigo_da_serie_Integrado)
        Next
    End Sub

    Private Function SERIE_ESCOLHIDA() As String
        If comboSerie.Text.Trim = "" Then
            MessageBox.Show("Escolha uma série.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return Nothing
        End If
        Return comboSerie.Text.Trim
    End Function

    Private Sub FrmTiposDeDocumentos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        comboOrigem.DropDownStyle = ComboBoxStyle.DropDownList
        comboOrigem.Items.AddRange({"Aplicação", "Manual", "Integrado"})
        comboOrigem.SelectedIndex = 0
        For Each S In New SerieDeDocumento(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_TODAS_SERIES("", False)
            comboSerie.Items.Add(S.Codigo_Serie)
        Next
        LISTAR()
    End Sub

    Private Sub selectorSoSemSerie_CheckedChanged(sender As Object, e As EventArgs) Handles selectorSoSemSerie.CheckedChanged
        LISTAR()
    End Sub

    Private Sub botaoAtribuir_Click(sender As Object, e As EventArgs) Handles botaoAtribuir.Click
        Dim Serie = SERIE_ESCOLHIDA()
        If Serie Is Nothing Then Exit Sub
        If tabela.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione um tipo de documento.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        TIPOS().ACTUALIZAR_UMA_SERIE(CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value), ORIGEM(), Serie)
        LISTAR()
    End Sub

    Private Sub botaoAtribuirTodos_Click(sender As Object, e As EventArgs) Handles botaoAtribuirTodos.Click
        Dim Serie = SERIE_ESCOLHIDA()
        If Serie Is Nothing Then Exit Sub
        If MessageBox.Show("Atribuir a série " & Serie & " a todos os documentos?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        TIPOS().ATRIBUIR_SERIE_A_TODOS_DOCUMENTOS_so_P(Serie)
        LISTAR()
    End Sub

    Private Sub botaoFechar_Click(sender As Object, e As EventArgs) Handles botaoFechar.Click
        Close()
    End Sub
End Class
