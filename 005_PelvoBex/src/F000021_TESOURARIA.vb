' Main treasury window, run as a Windows Forms form. On load it sets up connections, loads the
' current user's values and privileges, closes the previous day's cash, makes sure a diary exists
' for today and then shows the expense records panel. The panel area contentorSala holds one
' docked child at a time: each IR_PARA_ method clears it before adding its own. Every other button
' or menu item opens a modal dialog and first fills that dialog's footer ("rodape") text fields
' with the values it should work on. SOLICITAR_VENDA decides whether the user's own cash register
' ends up open, offering to reopen it or create it.
Imports Lanrobex
Public Class F000021_TESOURARIA
    ''' <summary>
    ''' Every step here takes the user name from textoUsername. The steps run in a fixed order: the
    ''' user object is created, that user's values are loaded, privileges are applied, yesterday's
    ''' cash is closed and then today's diary is checked. It is called from the Load handler after
    ''' both connection initialisers have run.
    ''' </summary>
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Dim diario As New Lanrobex.Diario(dalbenia.String_de_Conexao)
        Dim utilizador As String = textoUsername.Text

        EU2.Cria(utilizador)
        Iniciando.Carregar_Valores(utilizador)
        EUPOSSO.EXECUTAR_PRIVILEGIOS()

        ' Yesterday's cash is closed before the diary check, so any diary added below comes after
        ' the previous day has been handled.
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_ONTEM(utilizador)

        Dim dataNula As Date = Now.Date.Date
        Dim data As Date = Now.Date

        ' A diary is added only when the check returns False. If today already has one, reopening
        ' the form on the same day leaves it alone and does not add a second.
        If diario.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(data) = False Then
            diario.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, False, utilizador)
        End If

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim novoForm As New frmMenuSoTesouraria
        novoForm.ShowDialog()
    End Sub


    ''' <summary>
    ''' Clearing before adding keeps exactly one panel in contentorSala. Dock Fill makes that panel
    ''' take the whole container area.
    ''' </summary>
    Private Sub IR_PARA_REGISTOS()
        contentorSala.Controls.Clear()
        Dim novoForm As New Fz02MenuGastos
        novoForm.Dock = DockStyle.Fill
        contentorSala.Controls.Add(novoForm)
    End Sub
    Private Sub IR_PARA_ORCAMENTO()
        contentorSala.Controls.Clear()
        Dim novoForm As New Fz02MenuPreGastos
        novoForm.Dock = DockStyle.Fill
        contentorSala.Controls.Add(novoForm)
    End Sub
    Private Sub IR_PARA_DIVIDAS_A_FORNECEDORES()
        contentorSala.Controls.Clear()
        Dim novoForm As New Fz02FornecedoresKilapieiros
        novoForm.Dock = DockStyle.Fill
        contentorSala.Controls.Add(novoForm)
    End Sub

    ''' <summary>
    ''' Both connection initialisers run before INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL, because that
    ''' method builds a Diario from dalbenia.String_de_Conexao. The records panel then becomes the
    ''' first view shown.
    ''' </summary>
    Private Sub F000021_TESOURARIA_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        LIGACOES_LOCAL.INICIALIZAR()
        Aplicacao.INICIALIZAR_A_CONEXAO21()

        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        IR_PARA_REGISTOS()
    End Sub

    ''' <summary>
    ''' The start and end footers both receive today's date, converted to text with the current
    ''' culture. The report therefore covers a single day, and the username footer is given "0".
    ''' </summary>
    Private Sub CARREGAR_RELATORIO()


        Dim Data As Date = Now.Date.Date
        Dim dsdx As String = Data


        '-----------------------PARA DATASETS
        Dim DATTT As String = Data


        'CARREGA DADOS
        Dim form As New FrtVendaAdminVertical
        form.rodapeInicio.Text = DATTT
        form.rodapeFim.Text = dsdx
        form.rodapeUsername.Text = "0"
        form.rodapeTipo.Text = "ExternoDia"
        form.rodapeTipo.Text = "ExternoMes"
        form.rodapeTipo.Text = "ExternoGeralA"

        form.ShowDialog()

    End Sub

    Private Sub Button17_Click(sender As System.Object, e As System.EventArgs) Handles Button17.Click
        IR_PARA_REGISTOS()
    End Sub

    ''' <summary>
    ''' Returns True only when the user's own register is open at the end. If it exists and is open,
    ''' the result is True at once. If it exists but is closed, the user is asked whether to reopen
    ''' it: answering No gives False, and answering Yes gives whatever REABRIR returns. If no
    ''' register exists, a creation dialog is shown instead.
    ''' </summary>
    Private Function SOLICITAR_VENDA() As Boolean
        Dim controlador As New CaixaIndividual(dalbenia.String_de_Conexao)
        If NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe Then
            If NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto = False Then
                Dim mensagem As String = "A sua caixa se encontra fechada." & vbNewLine & "Desja Reabrir?"
                If MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' REABRIR receives two codes: the user's individual register code and the code
                    ' of the shared register held in NAVEGANDO.NÓS_A_NOSA_CAIXA.
                    Dim resultado As Boolean = controlador.REABRIR(NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa)
                    If resultado Then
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
            ' After the modal dialog closes, EstaAberto is read again. The result therefore
            ' reflects whatever state that dialog left in NAVEGANDO.NÓS_A_MINHA_CAIXA.
            Dim novoForm As New FrmCaixaIndividual
            novoForm.ShowDialog()
            If NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        IR_PARA_ORCAMENTO()
    End Sub
    ''' <summary>
    ''' Like the other panel methods, this replaces the contents of contentorSala. Unlike them, it
    ''' also sets the heading in Label1; the other panels leave Label1 unchanged.
    ''' </summary>
    Private Sub IR_PARA_TURNOS(Actividade_Venda_ou_PS50 As String)
        Dim novoForm As New Fz02Turnos
        novoForm.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(novoForm)
        Dim texxtoDefault As String = "LISTAGEM DE TURNOS"
        Label1.Text = texxtoDefault
    End Sub
    Private Sub IR_PARA_CONTAS_A_RECEBER()
        contentorSala.Controls.Clear()
        Dim novoForm As New Fz02MenuClientesKilapieiros
        novoForm.Dock = DockStyle.Fill
        contentorSala.Controls.Add(novoForm)
    End Sub

    Private Sub IR_PARA_CONTAS_A_PAGAR()
        contentorSala.Controls.Clear()
        Dim novoForm As New Fz02FornecedoresKilapieiros
        novoForm.Dock = DockStyle.Fill
        contentorSala.Controls.Add(novoForm)
    End Sub
    

    ''' <summary>
    ''' Shows the treasury settings as the single docked panel, replacing whatever panel was there
    ''' before.
    ''' </summary>
    Private Sub IR_PARA_DEFINICOES_DE_TESOURARIA()
        Dim novoForm As New FzConfigTesouraria
        novoForm.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(novoForm)
    End Sub

    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click
        IR_PARA_DEFINICOES_DE_TESOURARIA()
    End Sub
    Private Sub IR_PARA_CONTAS_A_RECEBER_relatorio()
        Dim novoForm As New FrtContasReceberAndPagar
        novoForm.rodapeNomeRelatorio.Text = "CORE"
        novoForm.rodapeEhProforma.Text = "False"
        novoForm.rodapeUsername.Text = "Todos"
        novoForm.ShowDialog()
    End Sub
    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        Dim novoForm As New F00MenuCategoriaGasto
        novoForm.ShowDialog()
    End Sub

    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        Dim novoForm As New frmMenuSoProgramador
        novoForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Before showing the administrative menu modally, its "voltar" buttons and separator are
    ''' hidden and its "sair" button and separator are shown. Opened from here, that menu therefore
    ''' offers only the exit option.
    ''' </summary>
    Private Sub Button21_Click(sender As System.Object, e As System.EventArgs) Handles Button21.Click
        Dim novoForm As New frmMenuSoAdministrativo01
        novoForm.botaoVoltarA.Visible = False
        novoForm.botaoVoltarB.Visible = False
        novoForm.botaoVoltarBSeparador.Visible = False
        novoForm.botaoSairB.Visible = True
        novoForm.botaoSairBSeparador.Visible = True
        novoForm.ShowDialog()
    End Sub
    

    Private Sub IR_PARA_notas_de_cobranca()
        contentorSala.Controls.Clear()
        Dim novoForm As New Fz03MenuNotaCobranca
        novoForm.Dock = DockStyle.Fill
        contentorSala.Controls.Add(novoForm)
    End Sub

    Private Sub Button26_Click(sender As System.Object, e As System.EventArgs) Handles Button26.Click
        ' The compra code footer is set to a fixed value before the dialog opens.
        Dim novoForm As New FrmGastosExtorno
        novoForm.rodapeCodigoCompra.Text = "00373"
        novoForm.ShowDialog()
    End Sub

    Private Sub VerSaldoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VerSaldoToolStripMenuItem.Click
        Dim novoForm As New FrmSaldosResumo
        novoForm.ShowDialog()
    End Sub

    Private Sub RelatórioGeralToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RelatórioGeralToolStripMenuItem.Click
        Dim novoForm As New frmRelatorioGastosGeraisM1
        novoForm.rodapeModelo.Text = "Geral"
        novoForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The Boolean from SOLICITAR_VENDA is discarded here; the menu item only runs the open or
    ''' reopen flow.
    ''' </summary>
    Private Sub AbrirCaixaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AbrirCaixaToolStripMenuItem.Click
        SOLICITAR_VENDA()
    End Sub

    Private Sub SairDoAplicativoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SairDoAplicativoToolStripMenuItem.Click
        ControladorDeCaixa.SAIR_DO_APLICATIVO()
    End Sub

    Private Sub FecharCaixaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FecharCaixaToolStripMenuItem.Click
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_HOJE()
    End Sub

    Private Sub ContasÀReceberToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContasÀReceberToolStripMenuItem.Click
        IR_PARA_CONTAS_A_RECEBER()
    End Sub

    Private Sub ContasÀPagarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ContasÀPagarToolStripMenuItem.Click
        IR_PARA_CONTAS_A_PAGAR()
    End Sub

    Private Sub RelatórioDoDiaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RelatórioDoDiaToolStripMenuItem.Click
        Dim novoForm As New frmRelatorioGastosDia
        novoForm.rodapeModelo.Text = "Dia"
        novoForm.ShowDialog()
    End Sub

    Private Sub RelatórioDoMêsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RelatórioDoMêsToolStripMenuItem.Click
        Dim novoForm As New frmRelatorioGastosDiaMes
        novoForm.rodapeUsername.Text = "Todos"
        novoForm.ShowDialog()
    End Sub

    Private Sub ContasÀReceberToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ContasÀReceberToolStripMenuItem1.Click
        IR_PARA_CONTAS_A_RECEBER_relatorio()
    End Sub

    Private Sub ModeloManualToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ModeloManualToolStripMenuItem.Click
        Dim novoForm As New frmRelatorioGastosGeraisM1TESTEjjjj
        novoForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The range covers the whole current month. inicioMes is day 1; AddMonths(1) moves to day 1 of
    ''' the next month, and AddDays(-1) steps back to this month's last day. In a 30-day month that
    ''' gives 01 to 30, both written as dd-MM-yyyy.
    ''' </summary>
    Private Sub JustificarReceitaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles JustificarReceitaToolStripMenuItem.Click
        Dim balanco As New FrmEntradaSaidaJustifica
        balanco.rodapeNatureza.Text = "Receita"
        Dim inicioMes As Date = New Date(Now.Year, Now.Month, 1)
        balanco.rodapeInicio.Text = inicioMes.ToString("dd-MM-yyyy")
        balanco.rodapeFinal.Text = inicioMes.AddMonths(1).AddDays(-1).ToString("dd-MM-yyyy")
        balanco.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same month range as the receita handler, but the dialog is opened with the natureza
    ''' "Despesa".
    ''' </summary>
    Private Sub JustificarDespesaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles JustificarDespesaToolStripMenuItem.Click
        Dim balanco As New FrmEntradaSaidaJustifica
        balanco.rodapeNatureza.Text = "Despesa"
        Dim inicioMes As Date = New Date(Now.Year, Now.Month, 1)
        balanco.rodapeInicio.Text = inicioMes.ToString("dd-MM-yyyy")
        balanco.rodapeFinal.Text = inicioMes.AddMonths(1).AddDays(-1).ToString("dd-MM-yyyy")
        balanco.ShowDialog()
    End Sub

    Private Sub MenuSóVendaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MenuSóVendaToolStripMenuItem.Click
        Dim novoform As New frmMenuSoVendas
        novoform.ShowDialog()
    End Sub

    Private Sub MenuNotasCobrançaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MenuNotasCobrançaToolStripMenuItem.Click
        IR_PARA_notas_de_cobranca()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Shows the shifts panel, passing "VD" as the activity argument.
        IR_PARA_TURNOS("VD")
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        IR_PARA_DIVIDAS_A_FORNECEDORES()
    End Sub


    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim novoForm As New FrmSaldosResumo
        novoForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The dialog gets the shared register's opening date and code. Both values are converted
    ''' implicitly to text for the footer fields.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Dim novoForm As New FrmResumoDaCaixaTesourica
        novoForm.rodapeData.Text = (NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura)
        novoForm.rodapeId.Text = (NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa)
        novoForm.ShowDialog()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim novoForm As New FrmMeuSaldoDiario
        novoForm.ShowDialog()
    End Sub
End Class
