''' <summary>
''' Opens an individual cash box for the current user. On load it shows how many boxes that user has
''' opened today, then waits for an initial balance. Pressing Enter in textoValorInicial or clicking
''' botaoLancarPS runs CONTINUAR, which checks the amount and asks Lanrobex.CaixaIndividual to
''' create the box with the date and code in NÓS_A_NOSA_CAIXA. On success it stores the new box in
''' NÓS_A_MINHA_CAIXA and closes. Button2 closes only after a Yes answer.
''' </summary>
Public Class FrmCaixaIndividual

    Private Sub FrmCaixaIndividual_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        ' The footer total is looked up by user name and set only here, at load.
        CONTAR_CAIXAS_CRIADAS()
    End Sub
    Private Sub CONTAR_CAIXAS_CRIADAS()
        Dim user As String = EU2.USER_NAME
        Dim caixa As New Lanrobex.CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim NºCAIXAS As Integer = caixa.QUANTAS_CAIXAS_JA_ABRIRAM_HOJE(user)
        rodapeTotalDeCaixasJaCriadas.Text = CStr(NºCAIXAS)

    End Sub
    Private Sub CONTINUAR()
        Dim Saldo_Inicial As Double = 0
        ' Dots are removed before both the check and the conversion, so "1.500" becomes "1500" and
        ' is read as 1500; input that is still not numeric skips to the error message.
        If IsNumeric(textoValorInicial.Text.Replace(".", "")) Then
            Saldo_Inicial = CDbl(textoValorInicial.Text.Replace(".", ""))
            Dim caixa As New Lanrobex.CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim respostaId As String = caixa.ADICIONAR1(Saldo_Inicial, NÓS_A_NOSA_CAIXA.Data_Abertura, NÓS_A_NOSA_CAIXA.Codigo_Caixa, EU2.USER_NAME)

            ' ADICIONAR1 reports failure with the text VAZIO, compared without regard to case; any
            ' other reply is used as the new box's code.
            If UCase(respostaId) <> "VAZIO" Then
                Dim NOVA_CAIXA As New Lanrobex.CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                NOVA_CAIXA = caixa.BUSCAR_CAIXA_POR_CODIGO_CAIXA_INDIVIDUAL(respostaId)
                NÓS_A_MINHA_CAIXA = NOVA_CAIXA
                Dim Status_Mudar_de_Caixa As Boolean = CBool(Me.RodapeMudandodeCaixa.Text)
                Me.Close()
            Else
                Dim Msn As String = "Não foi possível abrir a caixa!"
                MessageBox.Show(Msn, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Else
            Dim msg_Numero As String = "Este não é um número válido!" & vbNewLine & vbNewLine
            Dim msg_numero_obs As String = "Por favor, digite um número."
            Dim msg_total As String = msg_Numero & msg_numero_obs
            MessageBox.Show(msg_total, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim Msn As String = "Se cancelar a abertura do caixa," & vbNewLine & "O sistema será encerrado!"
        Dim answ = MessageBox.Show(Msn, "Controlo de Caixa", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If answ = DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub textoValorInicial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoValorInicial.KeyPress
        ' Chr(13) is Enter, which takes the same path as botaoLancarPS.
        If e.KeyChar = Chr(13) Then
            CONTINUAR()
        End If
    End Sub

    Private Sub botaoLancarPS_Click(sender As Object, e As EventArgs) Handles botaoLancarPS.Click
        CONTINUAR()
    End Sub
End Class
