' Shows a borderless screen for a closed cash box: on load it displays how many boxes the current
' user opened today, then either hands off to a new FrmCaixaIndividual or ends the application.
Imports Lanrobex

Public Class FrmCaixaFechada


    Private Sub CONTINUAR_PARA_NOVO_CAIXA()
        Me.ShowInTaskbar = False
        ' Hiding this form, rather than closing it, lets ShowDialog block until the new form is
        ' dismissed, and only then is this one closed.
        Hide()
        Dim novoform As New FrmCaixaIndividual
        novoform.rodapeUsername.Text = EU2.USER_NAME
        novoform.RodapeMudandodeCaixa.Text = RodapeMudandodeCaixa.Text
        novoform.ShowDialog()
        Me.Close()
    End Sub

    Private Sub botaoLancarPS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoLancarPS.Click
        CONTINUAR_PARA_NOVO_CAIXA()
    End Sub

    Private Sub CONTROLO_DE_CAIXAS_JA_ABERTAS()

        Dim temp As New Lanrobex.CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' The current user's count is written straight into the footer label.
        rodapeTotalDeCaixasJaCriadas.Text = temp.QUANTAS_CAIXAS_JA_ABRIRAM_HOJE(EU2.USER_NAME)

    End Sub

    Private Sub FrmCaixaFechada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        CONTROLO_DE_CAIXAS_JA_ABERTAS()
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Under Mono, Application.Exit ends only the innermost ShowDialog loop: End ends the process.
            Application.Exit()
            End
        Catch ex As Exception

        End Try
    End Sub

End Class
