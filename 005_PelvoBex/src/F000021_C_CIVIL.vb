''' <summary>
''' Sets up the working session on load and then acts as a launcher. Load first initialises the
''' connections, then registers the user named in textoUsername, then makes sure a diary exists for
''' today, and finally docks a default menu in contentorSala. The buttons do one of two things: they
''' swap the menu control hosted in contentorSala, or they open a modal dialog. Each dialog is
''' preset through its rodape* text fields with a document code, orientation, Teste or Real mode,
''' via, report type or a date range. Every value handed to a dialog is passed as text.
''' </summary>
Public Class F000021_C_CIVIL
    ''' <summary>
    ''' This field initialiser runs when the form is constructed, so it reads the connection string
    ''' before the Load handler has initialised any connections.
    ''' </summary>
    Dim rr As New Lanrobex.Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' One string, the username text, is passed to the user registration, the value loading and the
    ''' closing of yesterday's cash. The method then adds a diary dated today only when the
    ''' existence check returns False.
    ''' </summary>
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Dim A As New Lanrobex.Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        'registar no sistema os utilizadores
        Dim LIGACAO As String
        LIGACAO = textoUsername.Text
        EU2.Cria(LIGACAO)
        Iniciando.Carregar_Valores(LIGACAO)
        EUPOSSO.EXECUTAR_PRIVILEGIOS()
        ' Privileges and the previous day's cash closing both run before the diary check, so they
        ' complete before any new diary is added.
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_ONTEM(LIGACAO)

        'testar se existe o livro do dia
        Dim DATA_DE_ABERTURA As DateTime = Now.Date.Date
        Dim DATAZINHA As DateTime = Now.Date

        ' Now.Date drops the time, so at 14:35 on a given day both the check and the add receive
        ' midnight of that day.
        If A.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(DATAZINHA) = False Then
            A.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, False, LIGACAO)
        End If
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim ff As New frmMenuSoCOnstrucao114
        ff.ShowDialog()
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim ff As New F02Servicos13
        ff.rodapeCodigoServico.Text = "Novo"
        ff.ShowDialog()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The container is cleared before the new menu is added, so only one docked menu fills it.
        ' The Fill dock then stretches that menu over the whole container.
        LIMPAR_CONTENTOR(contentorSala)

        Dim y As New Fz013MenuPSUniversal
        y.Dock = DockStyle.Fill
        contentorSala.Controls.Add(y)
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

    End Sub
    Private Sub F000021_C_CIVIL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '//chama o gerador de documentos
        Call LIGACOES_LOCAL.INICIALIZAR()
        ' The connections must be initialised before the company values, because those steps open
        ' a Diario with the shared connection string.
        Call Lanrobex.Aplicacao.INICIALIZAR_A_CONEXAO21()
        '//cria uma caixa-geral  para as vendas efectuadas
        Call INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        ' Fz013MenuPSMecanica is the menu shown at start. Button1, Button25 and Button17 replace
        ' it through the same clear-then-add steps.
        LIMPAR_CONTENTOR(contentorSala)

        Dim y As New Fz013MenuPSMecanica
        y.Dock = DockStyle.Fill
        contentorSala.Controls.Add(y)
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim ff As New frm013VendaDeServico
        ff.rodapeCodigoVendaServico.Text = "Novo"
        ff.ShowDialog()
    End Sub
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click

        ' With selectorDuplicar unchecked, the vertical A4 form opens. When it is checked, the
        ' horizontal form opens. Both get code "001", the Real type and via "1ª".
        If selectorDuplicar.Checked = False Then
            Dim ff As New FrmFtPsA4SoMecanica
            ff.rodapeCodigoFactura.Text = "001"
            ff.rodapeOrientacao.Text = "Vertical"
            ' Assigning a Boolean to Text converts it implicitly, so the field receives the string
            ' "False". Button26 passes "True" the same way to produce a proforma.
            ff.rodapeEhProforma.Text = False
            ff.rodapeTipoTesteOuReal.Text = "Real"
            ff.rodapeVia.Text = "1ª"
            ff.ShowDialog()
        Else
            Dim ff As New FrmFtPsA4Horizontal
            ff.rodapeCodigoFactura.Text = "001"
            ff.rodapeEhProforma.Text = False
            ff.rodapeTipo.Text = "Real"
            ff.rodapeVia.Text = "1ª"
            ff.ShowDialog()
        End If

    End Sub
    Private Sub CARREGAR_RELATORIO()
        Dim INICIO, FIM As DateTime
        INICIO = Now.Date.Date
        FIM = INICIO
        ' These declarations convert the DateTime values to strings using the current culture's
        ' date format. Start and end are the same day.
        Dim pp$ = FIM
        Dim pp2$ = INICIO

        Dim tbi As New FrtVendaAdminVertical
        tbi.rodapeInicio.Text = pp2$
        tbi.rodapeFim.Text = pp$
        tbi.rodapeUsername.Text = "0"
        tbi.rodapeTipo.Text = "ExternoDia"
        tbi.rodapeTipo.Text = "ExternoMes"
        tbi.rodapeTipo.Text = "ExternoGeralA"
        tbi.ShowDialog()
    End Sub
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click

    End Sub
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Dim tbi As New FrtVendaAdminVertical
        Dim H2$ = Now.Date
        tbi.rodapeTipo.Text = "Sintetico"
        tbi.rodapeInicio.Text = H2$
        H2$ = Now.Date
        tbi.rodapeFim.Text = H2$
        tbi.rodapeUsername.Text = "Todos"

        tbi.ShowDialog()
    End Sub
    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        Dim tbi As New FrtVendaAdminVertical
        Dim H2$ = Now.Date
        tbi.rodapeTipo.Text = "Detalhado"
        tbi.rodapeInicio.Text = H2$
        H2$ = Now.Date
        tbi.rodapeFim.Text = H2$
        tbi.rodapeUsername.Text = "Todos"

        tbi.ShowDialog()
    End Sub
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Dim tbi As New FrtVendaAdminVertical
        Dim H2$ = Now.Date
        tbi.rodapeTipo.Text = "DetalhadoAGT"
        tbi.rodapeInicio.Text = H2$
        H2$ = Now.Date
        tbi.rodapeFim.Text = H2$
        tbi.rodapeUsername.Text = "Todos"

        tbi.ShowDialog()
    End Sub
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim ff As New FrmFtPsA4SoMecanica
        ff.selectorMostrarValorPorExtenso.Checked = True
        ff.selectorMostrarValorEmDolar.Checked = True
        ' Button8, Button23 and Button24 open the same form in Teste mode with code "0". They
        ' differ only in model number 1, 2 or 3. Button8 also turns on the amount in words and the
        ' dollar value.
        ff.rodapeCodigoFactura.Text = "0"
        ff.rodapeOrientacao.Text = "Vertical"
        ff.rodapeNumeroModelo.Text = "1"
        ff.rodapeTipoTesteOuReal.Text = "Teste"
        ff.rodapeVia.Text = "1ª"
        ff.ShowDialog()
    End Sub
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        Dim ff As New FrmFtPsA4SoMecanica
        ff.rodapeCodigoFactura.Text = "0"
        ff.rodapeNumeroModelo.Text = "2"
        ff.rodapeOrientacao.Text = "Vertical"
        ff.rodapeTipoTesteOuReal.Text = "Teste"
        ff.rodapeVia.Text = "1ª"
        ff.ShowDialog()
    End Sub
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Dim ff As New FrmFtPsA4SoMecanica
        ff.rodapeCodigoFactura.Text = "0"
        ff.rodapeNumeroModelo.Text = "3"
        ff.rodapeOrientacao.Text = "Vertical"
        ff.rodapeTipoTesteOuReal.Text = "Teste"
        ff.rodapeVia.Text = "1ª"
        ff.ShowDialog()
    End Sub
    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        LIMPAR_CONTENTOR(contentorSala)

        Dim y As New Fz02MenuPaca
        y.Dock = DockStyle.Fill
        contentorSala.Controls.Add(y)
    End Sub
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Dim ff As New FrmFtPsA4SoMecanica

        ff.rodapeCodigoFactura.Text = "001"
        ' This is the proforma variant of the real vertical invoice; it is otherwise the same as
        ' the unchecked branch of Button14.
        ff.rodapeEhProforma.Text = True

        ff.rodapeOrientacao.Text = "Vertical"
        ff.rodapeTipoTesteOuReal.Text = "Real"
        ff.rodapeVia.Text = "1ª"
        ff.ShowDialog()
    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim ff As New frmInventarioPecas
        ff.ShowDialog()
    End Sub
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim ff As New frmInventarioServicos
        ff.ShowDialog()
    End Sub
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        ' The services menu replaces whatever is docked in the container, just as the other menu
        ' buttons do.
        LIMPAR_CONTENTOR(contentorSala)

        Dim y As New Fz02MenuServicos114
        y.Dock = DockStyle.Fill
        contentorSala.Controls.Add(y)
    End Sub
End Class
