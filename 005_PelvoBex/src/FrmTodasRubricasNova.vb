' A dialog for one budget rubric. On load it reads the rubric id from the footer field, fetches
' that rubric and shows its expense category and predicted value. Saving, by button or Enter,
' writes the typed value back and then asks the monthly budget named in the footer to recompute
' its predicted totals. Both ids come only from the footer fields, so those must be filled before
' the form loads or saves.
Imports Lanrobex

Public Class FrmTodasRubricasNova
    Dim gg As New RubricaDoOrcamento99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim oor As New OrcamentoMensal99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim cc As New CategoriaGasto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub VALIDAR_VALORES()
    End Sub

    Private Sub BUSCAR_E_ESCREVER()
        Dim idRubrica As String = rodapeCodigoRubrica.Text
        ' The check ignores case, so any spelling of "novo" skips the lookup and leaves both boxes
        ' as they were.
        If UCase(idRubrica) <> "NOVO" Then
            Dim rr As New RubricaDoOrcamento99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            rr = gg.BUSCAR_UMA_RUBRICA_ORCAMENTAL(idRubrica)
            textoConta.Text = rr.NomeCategoriaGasto

            ' A value of zero or less shows an empty box rather than a number, for example 0 gives
            ' "".
            If rr.ValorPrevisto > 0 Then
                textoValorPrevisto.Text = rr.ValorPrevisto
            Else
                textoValorPrevisto.Text = ""
            End If
        End If
    End Sub

    Private Sub ACTUALIZAR_VALOR_DA_RUBRICA()
        Dim valor_a_gravar As Double = 0.0#
        ' Non-numeric text never reaches CDbl, which would throw on it; CDbl then converts using
        ' the current culture.
        If IsNumeric(textoValorPrevisto.Text) Then
            Dim idRubrica As String = rodapeCodigoRubrica.Text
            Dim idOrcamento As String = rodapeCodigoOrcamento.Text

            valor_a_gravar = CDbl(textoValorPrevisto.Text)

            Dim vv As String = gg.ACTUALIZAR_VALOR_PREVISTO(idRubrica, valor_a_gravar)
            ' Only the length of the reply is checked: any non-empty string counts as saved, and
            ' an empty one as failure.
            If vv.Length > 0 Then
                Dim ms As String = "Dados gravados com sucesso!"
                MessageBox.Show(ms, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                'Actualizar o Orçamento mensal
                Dim ooo As New OrcamentoMensal99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                ' This runs only after a successful save; if it fails the user is warned, but the
                ' form still closes.
                Dim ss As Boolean = ooo.AUTO_ACTUALIZAR_VALOR_PREVISTO11(idOrcamento)
                If ss = False Then
                    ms = "Não foi possível actualizar os valores previsto, todos!"
                    MessageBox.Show(ms, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Me.Close()
            Else
                Dim ms As String = "Os dados não foram gravados!" + vbNewLine
                ms += "Verifique os dados e tente novamente"
                MessageBox.Show(ms, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim ms As String = "Por favor, informe um valor numérico!"
            MessageBox.Show(ms, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub FrmTodasRubricasNova_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The footer holding both ids is shown only while this flag is set, but its fields are
        ' read either way.
        Rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        BUSCAR_E_ESCREVER()
        textoValorPrevisto.Focus()
    End Sub

    Private Sub botaoGravar2_Click(sender As System.Object, e As System.EventArgs) Handles botaoGravar2.Click
        ACTUALIZAR_VALOR_DA_RUBRICA()
    End Sub

    Private Sub textoValorPrevisto_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoValorPrevisto.TextChanged
        VALIDAR_VALORES()
    End Sub

    Private Sub textoValorPrevisto_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles textoValorPrevisto.KeyPress
        ' Enter saves exactly like the Gravar button.
        If e.KeyChar = ChrW(Keys.Enter) Then
            ACTUALIZAR_VALOR_DA_RUBRICA()
        End If
    End Sub
    Private Sub botaoCancelar2_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelar2.Click
        Me.Close()
    End Sub
End Class
