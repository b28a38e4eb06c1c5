' Builds a settings screen that, on load, sets up the connection, starts the current company
' session for the user typed in textoUsername, and then shows the sales settings panel. The
' session setup applies privileges, closes yesterday's cash box and makes sure today has a diary.
' Buttons swap the panel inside contentorSala or open other menus as modal dialogs.
Imports Lanrobex.sigenat_voucherEP.clsTextoSigenatVoucherEP
Public Class F000021_DEFINIÇÕES

    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Dim DRI As New Lanrobex.Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        EU2.Cria(textoUsername.Text)

        Iniciando.Carregar_Valores(textoUsername.Text)

        EUPOSSO.EXECUTAR_PRIVILEGIOS()
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_ONTEM(textoUsername.Text)
        Dim dia As Date
        Dim dia2 As Date
        dia = Now.Date.Date
        dia2 = Now.Date
        ' A diary that includes the general cash box is added for today only when the check for
        ' exactly one diary today fails.
        If DRI.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(dia2) = False Then
            DRI.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, False, textoUsername.Text)
        End If


    End Sub
    Private Sub F000021_DEFINIÇÕES_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The connection calls run before the company setup, which builds a Diario from the stored
        ' connection string.
        LIGACOES_LOCAL.INICIALIZAR()
        Lanrobex.Aplicacao.INICIALIZAR_A_CONEXAO21()
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        CARREGAR_DEFINICOES_DE_VENDA()
    End Sub
    Private Sub CARREGAR_DEFINICOES_DE_VENDA()
        ' Clearing first leaves the new panel alone in contentorSala.
        Me.contentorSala.Controls.Clear()
        Dim tela As New FzConfigVendas
        tela.Dock = DockStyle.Fill
        contentorSala.Controls.Add(tela)


    End Sub

    Private Sub IR_PARA_CONFIG_EXPOSTO()
        Dim tela As New FzConfigGerais1
        tela.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(tela)

    End Sub

    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click

        Dim F As New frmMenuSoProgramador
        F.ShowInTaskbar = False
        ' ShowDialog blocks this form until the menu closes.
        F.ShowDialog()

    End Sub

    Private Sub Button31_Click(sender As System.Object, e As System.EventArgs) Handles Button31.Click

        Dim F As New frmMenuIntegrado3
        F.ShowInTaskbar = False
        F.ShowDialog()

    End Sub

    Private Sub Button17_Click(sender As System.Object, e As System.EventArgs) Handles Button17.Click
        CARREGAR_DEFINICOES_DE_VENDA()

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        IR_PARA_CONFIG_EXPOSTO()
    End Sub
End Class
