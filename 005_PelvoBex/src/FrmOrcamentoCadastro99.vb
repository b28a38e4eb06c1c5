' Creates or edits one monthly budget. On load, the month combo gets 1 to 12, and the fields
' default to the current year and month with zero values. Unless rodapeCodigoCompra is "Novo", the
' stored budget is then loaded over those defaults. Saving checks the numbers, then either adds a
' budget for a month that has none or updates the existing one by its code.
Imports Lanrobex

''' <summary>
''' One monthly budget: rodapeCodigoCompra holds "Novo" to open the budget of a month (with every
''' account of the plan as its lines), or the code of the budget whose planned revenue and expenses
''' change.
''' </summary>
Public Class FrmOrcamentoCadastro99

    ''' <summary>
    ''' Builds a new OrcamentoMensal99 on every call, so each database call gets its own instance.
    ''' </summary>
    Private Function ORCAMENTOS() As OrcamentoMensal99
        Return New OrcamentoMensal99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub FrmOrcamentoCadastro99_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Mes As Integer = 1 To 12
            comboMesLista.Items.Add(Mes)
        Next
        textoAno.Text = Now.Year
        ' Items 1 to 12 are added in order, so the index is the month minus one: March is index 2.
        comboMesLista.SelectedIndex = Now.Month - 1
        textoReceitas.Text = "0"
        textoDespesas.Text = "0"
        ' Any text other than "Novo" is used as the code of a stored budget.
        If rodapeCodigoCompra.Text = "Novo" Then Exit Sub
        Dim O = ORCAMENTOS().BUSCAR_UMA_VENDA(rodapeCodigoCompra.Text)
        textoAno.Text = O.AnoFiscal
        comboMesLista.SelectedIndex = O.CodigoMes - 1
        textoReceitas.Text = O.ReceitasPrevistas
        textoDespesas.Text = O.DespesasPrevistas
    End Sub

    Private Sub botaoGuardar_Click(sender As Object, e As EventArgs) Handles botaoGuardar.Click
        If Not IsNumeric(textoAno.Text) OrElse Not IsNumeric(textoReceitas.Text) OrElse Not IsNumeric(textoDespesas.Text) Then
            MessageBox.Show("Indique o ano e os valores previstos.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' CInt rounds a decimal year, so "2024.6" becomes 2025.
        Dim Ano As Integer = CInt(textoAno.Text)
        Dim Mes As Integer = comboMesLista.SelectedIndex + 1
        If rodapeCodigoCompra.Text = "Novo" Then
            ' Only new budgets are checked for an existing budget in the same year and month.
            If ORCAMENTOS().EXISTE_ORCAMENTO_DESTE_MES(Ano, Mes) Then
                MessageBox.Show("Este mês já tem o seu orçamento.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ORCAMENTOS().ADICIONAR14(Ano, Mes, EU2.USER_NAME, CDbl(textoReceitas.Text), CDbl(textoDespesas.Text))
        Else
            ORCAMENTOS().ACCTUALIZAR_VALORES(rodapeCodigoCompra.Text, Ano, Mes, CDbl(textoReceitas.Text), CDbl(textoDespesas.Text))
        End If
        Me.Close()
    End Sub
End Class
