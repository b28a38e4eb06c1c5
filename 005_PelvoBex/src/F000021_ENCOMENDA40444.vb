' On load, this form sets up the connections, checks the typed username and password, loads that
' user's values and privileges, closes the previous day's cash register and adds today's journal
' when the check for it returns False, then fills contentorSala with the orders menu. The buttons
' either open modal forms, each disposed once it closes, or swap what contentorSala shows between
' the orders menu and the receivables panel.
Imports Lanrobex
Public Class F000021_ENCOMENDA40444

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim Menu As New frmMenuSoVendas
        Menu.ShowInTaskbar = False
        Menu.botaoVoltar.Visible = True
        Menu.botaoVoltarSeparador.Visible = True
        Menu.botaoReiniciar2.Visible = True
        ' ShowDialog blocks until the menu closes, and a form shown modally is not disposed on
        ' close, so the Dispose call that follows is what frees it.
        Menu.ShowDialog()
        Menu.Dispose()
    End Sub

    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Dim OBJECTO_DE_DIARIO As New Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim _LOGIN As String
        ' *** atribuicao dos valores necessários à finalidade desta funçao

        _LOGIN = textoUsername.Text
        ' If the credentials do not match, the sub exits before EU2.Cria, so no values,
        ' privileges, cash closing or journal are set up, yet Load still goes on to show the
        ' orders menu.
        If Torvalor.UniversalForms.Utilizador.ESTE_USUARIO_EXISTE(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, _LOGIN, textoSenha.Text) = False Then Exit Sub
        EU2.Cria(_LOGIN)

        Call Iniciando.Carregar_Valores(_LOGIN)

        Call EUPOSSO.EXECUTAR_PRIVILEGIOS()

        Call ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_ONTEM(_LOGIN)

        Dim dataDeHoje As Date = Now.Date.Date

        Dim dataDeHoje2 As Date = Now.Date

        ' Both dates hold today with the time part removed, so the check and the insert use the
        ' same day.
        If OBJECTO_DE_DIARIO.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(dataDeHoje2) = False Then
            OBJECTO_DE_DIARIO.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, False, _LOGIN)
        End If


    End Sub
    ''' <summary>
    ''' The connection setup must run before the credential check, because that check reads the
    ''' connection string. With valid credentials, EU2.Cria runs twice: once here and once in
    ''' INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL.
    ''' </summary>
    Private Sub F000021_ENCOMENDA40444_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LIGACOES_LOCAL.INICIALIZAR()
        Aplicacao.INICIALIZAR_A_CONEXAO21()
        If Torvalor.UniversalForms.Utilizador.ESTE_USUARIO_EXISTE(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, textoUsername.Text, textoSenha.Text) Then EU2.Cria(textoUsername.Text)
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        IR_PARA_MENU_VENDAS()
    End Sub

    Private Sub IR_PARA_MENU_VENDAS()
        ' Disposing a control removes it from its parent's Controls, so index 0 moves to the next
        ' control on each pass and the loop ends when the panel is empty.
        While contentorSala.Controls.Count > 0
            contentorSala.Controls(0).Dispose()
        End While
        contentorSala.Controls.Clear()
        Dim OBJECTO As New Fz03MenuEncomenda444
        OBJECTO.Dock = DockStyle.Fill
        contentorSala.Controls.Add(OBJECTO)
    End Sub
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Dim Menu As New frmMenuSoProgramador
        Menu.ShowInTaskbar = False
        Menu.ShowDialog()
        Menu.Dispose()
    End Sub
    Private Sub MENU_PRODUTO()
    End Sub

    Private Sub CONCLUIR_UMA_VENDA_ABERTA()


    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim TELA_DE_VENDA As New FrmTelaDeVenda2021_NE()
        TELA_DE_VENDA.ShowInTaskbar = False
        ' The footer fields are filled before ShowDialog so the sales screen already sees document
        ' type NE and client 0 when it opens.
        TELA_DE_VENDA.rodapeCodigoTipoDocumento.Text = "NE"
        TELA_DE_VENDA.rodapeCodigoCliente.Text = "0"
        TELA_DE_VENDA.rodapeCodigoDaVendaAberta.Text = "Vazio"
        TELA_DE_VENDA.ShowDialog()
        TELA_DE_VENDA.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim OBJ As New FrmProformaView2023()
        Dim NumeroDeCopias As Integer
        '* Variaveis de Impresao
        OBJ.rodapeVia.Text = "1"
        OBJ.rodapeCodigoFactura.Text = "001"
        OBJ.rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_PP_MERCADORIA
        ' The footer values, such as the copy, the model read from the invoice settings and the PP
        ' type, are set before the proforma view is shown.
        OBJ.rodapeCodigoTipoDocumento.Text = "PP"
        NumeroDeCopias = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias
        Dim aux As Integer = 0
        OBJ.RodapeNumeroDaDuplicidade.Text = "1"
        OBJ.ShowDialog()
        OBJ.Dispose()
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        IR_PARA_MENU_VENDAS()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim f As New FrmRelatProdEnco
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim TELA_DE_VENDA As New FrmTelaDeVenda2021_FR()
        TELA_DE_VENDA.ShowInTaskbar = False
        TELA_DE_VENDA.rodapeCodigoTipoDocumento.Text = "FR"
        TELA_DE_VENDA.rodapeCodigoCliente.Text = "0"
        TELA_DE_VENDA.rodapeCodigoDaVendaAberta.Text = "Vazio"
        TELA_DE_VENDA.ShowDialog()
        TELA_DE_VENDA.Dispose()
    End Sub
    Private Sub IR_PARA_CONTAS_A_RECEBER()

        ' This clears the panel the same way as IR_PARA_MENU_VENDAS, so the two panels replace
        ' each other without leaving earlier controls behind.
        While contentorSala.Controls.Count > 0
            contentorSala.Controls(0).Dispose()
        End While
        contentorSala.Controls.Clear()
        Dim sala As New Fz02MenuClientesKilapieiros
        sala.Dock = DockStyle.Fill
        contentorSala.Controls.Add(sala)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        IR_PARA_CONTAS_A_RECEBER()
    End Sub
End Class
