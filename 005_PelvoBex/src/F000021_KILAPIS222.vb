' A main window that sets up the connection, makes sure a diary exists for today, and then hosts
' the suppliers control inside contentorSala. The fields rr and dd are built from the same
' connection string: dd checks and adds today's diary, and rr reopens the user's till. Most
' buttons open menus or reports as modal dialogs, reload the hosted control, or exit.
' SOLICITAR_VENDA uses the till state held in NAVEGANDO to decide whether a sale may proceed.
Imports Torvalor
Imports Lanrobex
Public Class F000021_KILAPIS222
    ''' <summary>
    ''' Field initializers run when the form is constructed, before Load, so the connection string
    ''' is read before the setup calls in Load run.
    ''' </summary>
    Dim rr As New CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Dim dd As New Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Loads values with the key "0", then adds today's diary, including the general till, only
    ''' when the check for today returns False.
    ''' </summary>
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Iniciando.Carregar_Valores("0")
        Dim DATA_DE_HOJE As Date = Date.Now.Date.Date
        Dim DEVE_ABRIR_AUTOMATICAMENTE_A_CAIXA = True
        If dd.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Date.Now.Date) = False Then
            dd.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Date.Now.Date.Date, True, EU2.USER_NAME)
        End If
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim form01 As New frmMenuSoTesouraria
        form01.ShowDialog()
    End Sub

    Private Sub IR_PARA_CONTAS_A_RECEBER()
        ' Disposing a hosted control also removes it from contentorSala.Controls, so index 0
        ' always points at the next remaining control until the collection is empty.
        While contentorSala.Controls.Count > 0
            contentorSala.Controls(0).Dispose()
        End While
        contentorSala.Controls.Clear()
        Dim form01 As New Fz02FornecedoresKilapieiros
        form01.Dock = DockStyle.Fill
        contentorSala.Controls.Add(form01)
    End Sub

    ''' <summary>
    ''' The link and connection setup runs before the diary check, which queries through dd, and
    ''' before the hosted control is created.
    ''' </summary>
    Private Sub F000021_KILAPIS222_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        LIGACOES_LOCAL.INICIALIZAR()
        ' Criar e abrir a caixa
        Aplicacao.INICIALIZAR_A_CONEXAO21()
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        IR_PARA_CONTAS_A_RECEBER()
    End Sub

    Private Sub CARREGAR_RELATORIO()
        ' Both strings hold today's date, so the start and end footers get the same value even
        ' though the assignments are crossed.
        Dim soma_datas As Date = Now.Date.Date
        Dim data_inicio As String = soma_datas
        Dim data_fim As String = soma_datas
        Dim form01 As New FrtVendaAdminVertical
        form01.rodapeInicio.Text = data_fim
        form01.rodapeFim.Text = data_inicio
        form01.rodapeUsername.Text = "0"
        ' Only the last of these three assignments, ExternoGeralA, is left in the label when the
        ' report opens.
        form01.rodapeTipo.Text = "ExternoDia"
        form01.rodapeTipo.Text = "ExternoMes"
        form01.rodapeTipo.Text = "ExternoGeralA"
        form01.ShowDialog()
    End Sub

    Private Sub Button20_Click(sender As System.Object, e As System.EventArgs) Handles Button20.Click
        Dim form01 As New frmMenuSoVendas
        form01.ShowDialog()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        Dim form01 As New frmRelatorioGastosDia
        form01.rodapeModelo.Text = "Dia"
        form01.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim form01 As New frmRelatorioGastosDiaMes
        form01.rodapeUsername.Text = "Todos"
        form01.ShowDialog()
    End Sub
    ''' <summary>
    ''' Returns True only when the user's till ends up open. An open till passes at once, and a
    ''' closed one is offered for reopening through rr. When no till exists, FrmCaixaIndividual is
    ''' shown first.
    ''' </summary>
    Private Function SOLICITAR_VENDA() As Boolean
        If NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe Then
            If NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto = False Then
                Dim pergunta2 As String = "A sua caixa se encontra fechada." + vbNewLine + _
                "Desja Reabrir?"
                If MessageBox.Show(pergunta2, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' Reopening passes the individual till code together with the code from
                    ' NÓS_A_NOSA_CAIXA. If the user declines the question, the function returns
                    ' False without calling rr.
                    Dim reaberto As Boolean = rr.REABRIR(NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa)
                    If reaberto Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return True
            End If
        Else
            Dim formCaixaHoje As New FrmCaixaIndividual
            formCaixaHoje.ShowDialog()
            ' EstaAberto is read after the dialog closes, so the result reflects whatever that
            ' dialog did.
            If NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    Private Sub Button5_Click(sender As Object, e As System.EventArgs) Handles Button5.Click
        SOLICITAR_VENDA()
    End Sub

    ''' <summary>
    ''' Shows an error only when the till is closed or does not exist yet. An open till produces no
    ''' message.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click

        If NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe Then
            If NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto Then
            Else

                Dim message = "A caixa já se encontra fechada! Esta notificação só aparece na fase de testes"
                MessageBox.Show(message, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim message = "A caixa de hoje para este usuário ainda não foi aberta!"
            MessageBox.Show(message, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As System.EventArgs) Handles Button6.Click
    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        ControladorDeCaixa.SAIR_DO_APLICATIVO()
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click

        IR_PARA_CONTAS_A_RECEBER()
    End Sub

    ''' <summary>
    ''' Does the same steps as IR_PARA_CONTAS_A_RECEBER and replaces whatever is hosted with a new
    ''' suppliers control.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As System.EventArgs) Handles Button10.Click
        While contentorSala.Controls.Count > 0
            contentorSala.Controls(0).Dispose()
        End While
        contentorSala.Controls.Clear()
        Dim form01 As New Fz02FornecedoresKilapieiros
        form01.Dock = DockStyle.Fill
        contentorSala.Controls.Add(form01)
    End Sub

    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        Dim form01 As New FrmCatdividasConcebidas
        form01.ShowDialog()
    End Sub
End Class
