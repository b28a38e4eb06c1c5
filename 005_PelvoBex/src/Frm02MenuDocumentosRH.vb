''' <summary>
''' The documents of human resources, one button each, opened as the HR menu opens them.
''' </summary>
Public Class Frm02MenuDocumentosRH

    Private Sub botaoMapaDeFuncionarios_Click(sender As Object, e As EventArgs) Handles botaoMapaDeFuncionarios.Click
        ' Each button creates a new form and shows it modally, so this menu waits until that form
        ' is closed.
        Call New FrmFuncionariosLista10().ShowDialog()
    End Sub

    Private Sub botaoMapaDeCandidatos_Click(sender As Object, e As EventArgs) Handles botaoMapaDeCandidatos.Click
        Call New FrmCandidatoLista().ShowDialog()
    End Sub

    Private Sub botaoResumoMensal_Click(sender As Object, e As EventArgs) Handles botaoResumoMensal.Click
        ' Footer values go onto the new form's controls before ShowDialog, so they are already set
        ' when it opens and loads.
        Dim Tela As New FrmPresencasMensais
        Tela.rodapeDocumento.Text = "3"
        Tela.comboModelos.Text = "01"
        Tela.ShowDialog()
    End Sub

    Private Sub botaoCargaHoraria_Click(sender As Object, e As EventArgs) Handles botaoCargaHoraria.Click
        Dim Tela As New FrmResumoDaChamada001
        ' The period starts and ends on today's date, written as text in the current culture's
        ' date format.
        Tela.rodapeDataInicio.Text = CStr(Now.Date)
        Tela.rodapeDataFim.Text = CStr(Now.Date)
        Tela.ShowDialog()
    End Sub

    Private Sub botaoResumoDiario_Click(sender As Object, e As EventArgs) Handles botaoResumoDiario.Click
        Dim Tela As New FrmResumoDaChamada001K
        Tela.rodapModelo.Text = "1"
        Tela.ShowDialog()
    End Sub

    Private Sub botaoDemonstracaoSalarial_Click(sender As Object, e As EventArgs) Handles botaoDemonstracaoSalarial.Click
        Dim Tela As New F_Teste_dos_calculos
        ' The employee code text is set to "0" before the form is shown.
        Tela.rodapeCodigoFuncionario.Text = "0"
        Tela.ShowDialog()
    End Sub
End Class
