''' <summary>
''' Main form shell that fills the panel contentorSala with one docked user control at a time or
''' opens modal dialogs. On load it first sets up the connections, then loads company values and
''' makes sure today's journal exists, and finally shows the projects panel. Each panel switch calls
''' LIMPAR_CONTENTOR before adding the new control with Dock set to Fill, so the container shows
''' only the chosen view. The dialog buttons create a new form per click and block until it closes.
''' Some dialogs take their parameters through footer text fields that are set before ShowDialog.
''' </summary>
Public Class F000021_C_CIVIL114

    ''' <summary>
    ''' Loads the values with argument "0". It then asks Diario whether exactly one journal exists
    ''' for today. Only when that check returns False does it call
    ''' ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL, passing today's date, ligada as True and the current
    ''' user name. Opening the form a second time on the same day therefore adds nothing.
    ''' </summary>
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Iniciando.Carregar_Valores("0")
        Dim hoje As DateTime = Now().Date.Date

        Dim Kileria As New Lanrobex.Diario(VARIAVEIS_DE_CONEXAO.Dalbenia.String_de_Conexao)
        Dim ligada As Boolean = True
        ' Now.Date and Now().Date.Date both give today at midnight, so the check and the addition
        ' use the same day value.
        If Kileria.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Now.Date) = False Then
            Kileria.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now().Date.Date, ligada, EU2.USER_NAME)
        End If
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Button3 and Button6 carry the same caption and both open the 114 menu.
        Dim MENU As New frmMenuSoCOnstrucao114
        MENU.ShowDialog()
    End Sub

    Private Sub IR_PARA_CONTAS_A_RECEBER()
        ' The container is cleared before the new control is added. Dock Fill then sizes the
        ' control to the whole container.
        LIMPAR_CONTENTOR(contentorSala)
        Dim Actualizados As New Fz02MenuClientesKilapieiros
        Actualizados.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Actualizados)
    End Sub
    ''' <summary>
    ''' Connections are set up before the company values and the journal check, which build Diario
    ''' from VARIAVEIS_DE_CONEXAO.Dalbenia.String_de_Conexao. The projects panel is loaded last as
    ''' the default view.
    ''' </summary>
    Private Sub F000021_C_CIVIL114_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LIGACOES_LOCAL.INICIALIZAR()
        Lanrobex.Aplicacao.INICIALIZAR_A_CONEXAO21()
        Call INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Call ir_para_projectos()
    End Sub

    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        Dim nova As New frm013VendaDeServico
        nova.rodapeCodigoVendaServico.Text = "Novo"
        nova.ShowDialog()
    End Sub

    Private Sub CARREGAR_RELATORIO()
        Dim HOJE As DateTime = Now().Date.Date
        ' Both bounds are today converted with the current culture's date format, so the report
        ' period is a single day.
        Dim fimdoperiodo As String = CType(HOJE, String)
        Dim iniciodoperiodo As String = CType(HOJE, String)
        Dim Relatorio As New FrtVendaAdminVertical
        Relatorio.rodapeInicio.Text = iniciodoperiodo
        Relatorio.rodapeFim.Text = fimdoperiodo
        Relatorio.rodapeUsername.Text = "0"
        Relatorio.rodapeTipo.Text = "ExternoDia"
        Relatorio.rodapeTipo.Text = "ExternoMes"
        Relatorio.rodapeTipo.Text = "ExternoGeralA"
        ' The dialog opens with rodapeTipo holding ExternoGeralA, the value assigned last.
        Relatorio.ShowDialog()
    End Sub
    Private Sub Button25_Click(sender As System.Object, e As System.EventArgs) Handles Button25.Click
        ' Same swap pattern as the other panel buttons, here with Fz02MenuPaca.
        LIMPAR_CONTENTOR(contentorSala)
        Dim COnta As New Fz02MenuPaca
        COnta.Dock = DockStyle.Fill
        contentorSala.Controls.Add(COnta)
    End Sub

    ''' <summary>
    ''' The startup view, Button4 and Button5 use Fz02MenuServicos114.
    ''' </summary>
    Private Sub ir_para_projectos()
        LIMPAR_CONTENTOR(contentorSala)
        Dim proj As New Fz02MenuServicos114
        proj.Dock = DockStyle.Fill
        contentorSala.Controls.Add(proj)
    End Sub

    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click
        Dim dlg__relatorio As New F02RelatMapaProjecos
        dlg__relatorio.rodapeUsuarioMesmo.Text = "Todos"
        dlg__relatorio.ShowDialog()
    End Sub

    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        Dim DLG As New F14RelatMapaFinanceiro
        DLG.ShowDialog()
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        LIMPAR_CONTENTOR(contentorSala)
        Dim proj As New Fz02MenuServicos114
        proj.Dock = DockStyle.Fill
        contentorSala.Controls.Add(proj)
    End Sub

    Private Sub IR_PARA_FACTURA()
        Dim Areas As String = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.Area_de_Actuacao)

        ' The control is created before the container is cleared. It is added only afterwards, so
        ' it still ends up as the only child.
        Dim Serviçoso As New Fz013MenuPSUniversal
        LIMPAR_CONTENTOR(contentorSala)
        Serviçoso.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Serviçoso)
    End Sub
    Private Sub IR_PARA_PRO_FORMA()
        Dim Areas As String = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.Area_de_Actuacao)
        Dim Proforma As New Fz013MenuPSUniversalPROF
        LIMPAR_CONTENTOR(contentorSala)
        Proforma.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Proforma)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        IR_PARA_FACTURA()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        IR_PARA_PRO_FORMA()
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Call ir_para_projectos()
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Dim MENU As New frmMenuSoCOnstrucao114
        MENU.ShowDialog()
    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        IR_PARA_CONTAS_A_RECEBER()
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Dim USAR_GESTOR_FONTE As String = "PS"
        Dim CODIGO_DO_FILAPI As String = Nothing
        Dim CODIGO_ESTE As String = "Ps1"
        ' Uses the same connection string as the journal check. It looks up a code for the fixed
        ' value Ps1, and the result is handed to the detail dialog through its footer field.
        Dim Filapi As New Lanrobex.KilapiDado(VARIAVEIS_DE_CONEXAO.Dalbenia.String_de_Conexao)
        CODIGO_DO_FILAPI = Filapi.BUSCAR_CODIGO_DO_ILAPI_DESTA_VENDA23(CODIGO_ESTE)

        Dim DLG As New FrDetalheDeUmKilapiDado
        DLG.rodapeCodigoKilapi.Text = CODIGO_DO_FILAPI
        DLG.ShowDialog()
    End Sub

    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        ' The menu opens as a modal dialog, and a new instance is created on each click.
        Dim MENU As New frmMenuSoProgramador
        MENU.ShowDialog()
    End Sub

    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        Dim MENU_ESTATISTICA As New FrmMenuEstatistica
        MENU_ESTATISTICA.ShowDialog()
    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        Dim MENU As New frmMenuIntegrado3
        ' Hiding the taskbar entry keeps the modal menu from showing a taskbar button of its own.
        MENU.ShowInTaskbar = False
        MENU.ShowDialog()
    End Sub

End Class
