Imports Lanrobex

''' <summary>
''' The maintenance of one vehicle (the footer's external code; the module "TP" names the fleet):
''' the services done, newest first, a new one added and the selected one changed. The next service
''' falls the given number of days after the service date (Manutencao777).
''' </summary>
Public Class F06Manutencao

    Private Function MANUTENCOES() As Manutencao777
        Return New Manutencao777(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub LISTAR()
        tabela.Rows.Clear()
        For Each M As Manutencao777 In MANUTENCOES().LISTAR_MANUTENCOES(rodapeCodigoExterno.Text)
            tabela.Rows.Add(M.CodigoManutencao, M.DataManutencao, M.IntervaloDeManutencao, M.DataProximaManutencao, M.NomeFuncionarioTecnico, M.TipoDeManutencao, M.Descricao)
        Next
    End Sub

    ''' <summary>The chosen technician's code; Nothing, with a message, when none is chosen.</summary>
    Private Function CODIGO_DO_TECNICO() As String
        If comboTecnico.SelectedValue Is Nothing Then
            MessageBox.Show("Escolha o técnico da manutenção.", "Manutenção", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return Nothing
        End If
        Return CStr(comboTecnico.SelectedValue)
    End Function

    Private Sub F06Manutencao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        comboTecnico.DisplayMember = "Nome"
        comboTecnico.ValueMember = "ID"
        comboTecnico.DataSource = New Trabalhador_RESUMO1(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_TODOS_FUNCIONARIOS_COM_TODOS_ATRIBUTOS()
        LISTAR()
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        Dim Tecnico = CODIGO_DO_TECNICO()
        If Tecnico Is Nothing Then Exit Sub
        MANUTENCOES().ADICIONAR1("", rodapeCodigoExterno.Text, textoData.Value.Date, Tecnico, CInt(textoIntervalo.Value), comboTipo.Text, textoDescricao.Text)
        LISTAR()
    End Sub

    Private Sub botaoGuardar_Click(sender As Object, e As EventArgs) Handles botaoGuardar.Click
        If tabela.CurrentRow Is Nothing Then Exit Sub
        Dim Tecnico = CODIGO_DO_TECNICO()
        If Tecnico Is Nothing Then Exit Sub
        MANUTENCOES().ACTUALIZAR1(CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value), textoData.Value.Date, Tecnico, CInt(textoIntervalo.Value), comboTipo.Text, textoDescricao.Text)
        LISTAR()
    End Sub

    Private Sub tabela_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim Linha = tabela.Rows(e.RowIndex)
        textoData.Value = CDate(Linha.Cells(colunaData.Index).Value)
        textoIntervalo.Value = CInt(Linha.Cells(colunaIntervalo.Index).Value)
        comboTecnico.Text = CStr(Linha.Cells(colunaTecnico.Index).Value)
        comboTipo.Text = CStr(Linha.Cells(colunaTipo.Index).Value)
        textoDescricao.Text = CStr(Linha.Cells(colunaDescricao.Index).Value)
    End Sub
End Class
