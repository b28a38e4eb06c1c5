Imports Lanrobex

''' <summary>
''' How an employee's salary is worked out: for the month in rodapeAno/rodapeMes as it would be
''' calculated now, or, with selectorprocessamento checked, as the salary run in
''' rodapeCodigoprocessamento stored it. Another employee is chosen by name in comboFuncionario.
''' </summary>
Public Class F_Teste_dos_calculos

    Private Sub CARREGAR()
        Dim Codigo As String = rodapeCodigoFuncionario.Text
        If selectorprocessamento.Checked Then
            MOSTRAR_RELATORIO(ReportViewer1, "PelvoBex.RelatorioFolhaDeSalarioPessoal01.rdlc", "DataSetFolhaDeSalarioPessoal01",
                              FolhaDeSalarioPessoalRELATORIO01.CRIAR_FOLHA_DE_SALARIO_INDIVIDUAL(Codigo, rodapeCodigoprocessamento.Text, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS))
        Else
            MOSTRAR_RELATORIO(ReportViewer1, "PelvoBex.RelatorioFolhaDeSalarioDemostracao01.rdlc", "DataSetFolhaDeSalarioDemostracao01",
                              FolhaDeSalarioDemostracaoRELATORIO01.CRIAR_FOLHA_DE_SALARIO_INDIVIDUAL(Codigo, CInt(rodapeAno.Text), CInt(rodapeMes.Text)))
        End If
    End Sub

    Private Sub F_Teste_dos_calculos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        comboFuncionario.Items.AddRange(NOMES_DOS_FUNCIONARIOS())
        comboFuncionario.Text = New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_NOME_DE_UM_FUNCIONARIO_POR_CODIGO(rodapeCodigoFuncionario.Text)
        If rodapeAno.Text = "Vazio" Then rodapeAno.Text = CStr(Now.Year)
        If rodapeMes.Text = "Vazio" Then rodapeMes.Text = CStr(Now.Month)
        ' The stored figures exist only for a run; without one, only the calculation of now is shown.
        selectorprocessamento.Enabled = rodapeCodigoprocessamento.Text <> "Vazio"
        CARREGAR()
    End Sub

    Private Sub comboFuncionario_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles comboFuncionario.SelectionChangeCommitted
        rodapeCodigoFuncionario.Text = New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_CODIGO_DE_UM_FUNCIONARIO1(CStr(comboFuncionario.SelectedItem))
        CARREGAR()
    End Sub

    Private Sub selectorprocessamento_CheckedChanged(sender As Object, e As EventArgs) Handles selectorprocessamento.CheckedChanged
        If IsHandleCreated Then CARREGAR()
    End Sub
End Class
