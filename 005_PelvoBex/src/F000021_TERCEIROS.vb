' Shows one docked menu control at a time inside the contentorSala panel and opens modal dialogs
' for clients, pre-invoices, sales, deposits, imports and the programmer menu. On load, connection
' setup runs first. Then the user typed in textoUsername drives the per-user start-up work before
' any menu is placed. Child forms get their context through rodape labels set before ShowDialog:
' the entity, the client code or a movement code.
Imports PelvoBex.EU2
Imports PelvoBex.Iniciando
Imports PelvoBex.EUPOSSO
Imports PelvoBex.ModuloCAIXA
Imports Lanrobex

Public Class F000021_TERCEIROS

    ''' <summary>
    ''' Runs the per-user start-up sequence against the connection already prepared by Load, using
    ''' the text of textoUsername at that moment as the user for every call.
    ''' </summary>
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Dim objdiario As New Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim USER As String
        USER = textoUsername.Text

        ' Cria runs before Carregar_Valores, and both get the same user string, so values are
        ' loaded only after creation has been attempted for that user.
        Cria(USER)
        Carregar_Valores(USER)

        EUPOSSO.EXECUTAR_PRIVILEGIOS()

        ' Privileges are executed before yesterday's cash is closed, so the closing step runs with
        ' the current user's privileges already applied.
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_ONTEM(USER)

        Dim DT As Date = Now.Date.Date

        Dim D1 As Date = Now.Date
        ' Today's diary is added only when this check returns something other than True; when it
        ' is True the empty branch leaves the diary table untouched.
        If objdiario.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(D1) = True Then

        Else
            objdiario.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, False, USER)
        End If

    End Sub

    ''' <summary>
    ''' Connection setup runs first because the next step builds a Diario from
    ''' VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao.
    ''' </summary>
    Private Sub F000021_TERCEIROS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LIGACOES_LOCAL.INICIALIZAR()

        Aplicacao.INICIALIZAR_A_CONEXAO21()
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()

        ' The client menu inherits this form's rodapeEntidade text, but
        ' MENU_CLIENTE_PARA_MARKETING is called right after and hands the same container to
        ' LIMPAR_CONTENTOR before adding its own menu.
        Dim menu As New Fz02MenuClientes
        menu.Dock = DockStyle.Fill

        menu.rodapeEntidade.Text = rodapeEntidade.Text
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(menu)

        MENU_CLIENTE_PARA_MARKETING()

    End Sub

    Private Sub MENU_CLIENTE_PARA_MARKETING()
        Dim menu As New Fz02MenuClientesMarketing
        menu.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(menu)
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim frmcliente As New F001CliForne
        frmcliente.rodapeEntidade.Text = "Cliente"
        ' "Novo" here and "0" in Button1_Click are the only difference between the two
        ' F001CliForne openings, so that form reads this label to pick its mode.
        frmcliente.rodapeCodigoCliente.Text = "Novo"

        frmcliente.ShowDialog()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frmcliente As New F001CliForne
        frmcliente.rodapeEntidade.Text = "Cliente"
        frmcliente.rodapeCodigoCliente.Text = "0"
        frmcliente.ShowDialog()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim frmprefactura As New FrmPreFactura
        ' The pre-invoice form receives "PS1" through its rodapeReurente label before it is shown
        ' modally.
        frmprefactura.rodapeReurente.Text = "PS1"
        frmprefactura.ShowDialog()

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim frmsovendas As New frmMenuSoVendas
        frmsovendas.ShowInTaskbar = False
        frmsovendas.ShowDialog()

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim frmcliente As New FrmCliFornRapido
        frmcliente.rodapeEntidade.Text = "Cliente"
        frmcliente.rodapeCodigoCliente.Text = "Novo"

        frmcliente.ShowDialog()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim frmsweeper As New FrtTalaoDeDeposito
        ' The deposit form receives "Mv1" as its movement code before opening.
        frmsweeper.rodapeCodigoMovimento.Text = "Mv1"
        frmsweeper.ShowDialog()

    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Dim frmsweeper As New frmMenuSoProgramador
        frmsweeper.ShowDialog()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim frm As New FrmClienteImportacao
        frm.ShowDialog()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        MENU_CLIENTE_PARA_MARKETING()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim menu As New Fz02MenuClientes
        menu.Dock = DockStyle.Fill

        menu.rodapeEntidade.Text = rodapeEntidade.Text
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(menu)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim menu As New Fz02MenuClientes
        menu.Dock = DockStyle.Fill

        ' Same menu as Button9, but with the entity fixed to "Fornecedor" instead of copied from
        ' this form's footer.
        menu.rodapeEntidade.Text = "Fornecedor"

        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(menu)
    End Sub


End Class
