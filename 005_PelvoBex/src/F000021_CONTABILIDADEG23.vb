' Hosts the accounting screens in one window. On load it sets up the connections, checks the typed
' username and password, loads that user's values and privileges, and opens the records menu. Most
' buttons empty contentorSala and dock a new panel there, so only one panel shows at a time. Two
' buttons open modal forms instead.
Imports Lanrobex.Aplicacao
Public Class F000021_CONTABILIDADEG23

    ''' <summary>
    ''' ShowDialog blocks until the form closes, and a modal form is only hidden on close, so it is
    ''' disposed explicitly.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim frmSo As New frmMenuSoCtblGeral
        frmSo.ShowDialog()
        frmSo.Dispose()
    End Sub
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()

        Dim utilizador As String = textoUsername.Text
        ' If the credentials fail, the method returns before creating the user state or running
        ' privileges, yet the load handler still opens the records menu.
        If Torvalor.UniversalForms.Utilizador.ESTE_USUARIO_EXISTE(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, utilizador, textoSenha.Text) = False Then Exit Sub
        EU2.Cria(utilizador)
        Iniciando.Carregar_Valores(utilizador)
        EUPOSSO.EXECUTAR_PRIVILEGIOS()

    End Sub

    Private Sub F000021_CONTABILIDADEG23_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs before the user check, which reads a connection string from VARIAVEIS_DE_CONEXAO.
        LIGACOES_LOCAL.INICIALIZAR()
        Lanrobex.Aplicacao.INICIALIZAR_A_CONEXAO21()
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        IR_PARA_REGISTOS()


    End Sub
    Private Sub IR_PARA_COMPRA_DE_MERCADORIAS()
        Dim ComprasEfectuadas1 As New Fz45ComparaMercadoria
        ComprasEfectuadas1.Dock = DockStyle.Fill
        ' Clearing first leaves the new panel as the container's only control, and DockStyle.Fill
        ' makes it fill the area.
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(ComprasEfectuadas1)
    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        ABRIR_PAINEL_DE_CONTROLO()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        IR_PARA_COMPRA_DE_MERCADORIAS()
    End Sub


    Private Sub IR_PARA_COMPRA_DE_SERVICOS()
        Dim Servicos As New Fz45ServicoTerceirosNovo
        Servicos.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(Servicos)

    End Sub
    Private Sub IR_PARA_VENDA_DE_MERCADORIAS()
        Dim VendasComprovativo As New Fz45VendaDeMercadoria
        VendasComprovativo.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(VendasComprovativo)

    End Sub


    Private Sub IR_PARA_VENDA_DE_SERVICOS()
        Dim VendasDeServicos As New Fz45VendaDeServicos
        VendasDeServicos.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(VendasDeServicos)
    End Sub

    ''' <summary>
    ''' Unlike the docked screens, this one opens modally and is disposed once closed.
    ''' </summary>
    Private Sub IR_PARA_LANCAMENTOS_DIVERCOS()

        Dim diversos As New Diversos000
        diversos.ShowDialog()
        diversos.Dispose()

    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        IR_PARA_COMPRA_DE_SERVICOS()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        IR_PARA_VENDA_DE_MERCADORIAS()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        IR_PARA_VENDA_DE_SERVICOS()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        IR_PARA_LANCAMENTOS_DIVERCOS()
    End Sub
    ''' <summary>
    ''' Also the startup view chosen by the load handler, and Button7 returns to it.
    ''' </summary>
    Private Sub IR_PARA_REGISTOS()
        LIMPAR_CONTENTOR(contentorSala)
        Dim Form2 As New Fz02MenuLancamentosCTBL

        Form2.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Form2)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        IR_PARA_REGISTOS()
    End Sub
End Class
