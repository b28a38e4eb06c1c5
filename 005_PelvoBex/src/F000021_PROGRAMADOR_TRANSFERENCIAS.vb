' Serves as a developer and installation panel: each button either opens a modal dialog or swaps a
' single docked menu into contentorSala, and other handlers run database setup, emptying or
' transfer jobs. The load sequence prepares the local links and the connection first, then loads
' the user typed into textoUsername and makes sure today's journal exists. Every database action
' reads the dalbenia connection string at click time rather than caching it, and each transfer
' handler fetches the local string from Raiz and passes it first. Dialogs receive their parameters
' through footer controls whose Text is set before ShowDialog, so each value travels as a string.
Imports Lanrobex
Imports Torvalor.UniversalForms
Imports Torvalor
''' <summary>
''' Developer and installation panel. Menus are either docked into contentorSala or opened as modal
''' dialogs. Database actions use the dalbenia connection string, and transfers copy from the local
''' string to it.
''' </summary>
Public Class F000021_PROGRAMADOR_TRANSFERENCIAS
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The three return and restart controls are made visible before the dialog opens, so the
        ' menu shows them only when launched from this panel.
        Dim Menu As New frmMenuSoServicos23
        Menu.ShowInTaskbar = False
        Menu.botaoVoltar.Visible = True
        Menu.botaoVoltarSeparador.Visible = True
        Menu.botaoReiniciar2.Visible = True
        Menu.ShowDialog()
    End Sub
    ''' <summary>
    ''' Loads the session for the name in textoUsername and then ensures a journal for today exists
    ''' on the dalbenia database.
    ''' </summary>
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Dim DC As New Lanrobex.Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Username As String = textoUsername.Text
        ' The order matters here: the user object is created, that user's values are loaded and
        ' privileges applied, and only then is yesterday's cash box closed for the same username.
        EU2.Cria(Username)
        Iniciando.Carregar_Valores(Username)
        EUPOSSO.EXECUTAR_PRIVILEGIOS()
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_ONTEM(Username)
        Dim DateDataTime As Date = Now.Date.Date
        Dim Data As Date = Now.Date
        ' A journal including the general cash box is added only when the check for today's date
        ' returns False, so opening the panel again on the same day does not add another.
        If (DC.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Data) = False) Then
            DC.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, False, Username)
        End If
    End Sub

    ''' <summary>
    ''' The user and journal setup runs last, after the local links and the connection are
    ''' initialised, because it opens a journal on the dalbenia connection string.
    ''' </summary>
    Private Sub F000021_PROGRAMADOR_TRANSFERENCIAS_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LIGACOES_LOCAL.INICIALIZAR()
        Lanrobex.Aplicacao.INICIALIZAR_A_CONEXAO21()
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
    End Sub

    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL_PROFORMA()
        ' Clearing before adding keeps at most one menu docked in contentorSala, and Fill makes it
        ' take the whole area; every IR_PARA_ and MENU_ method below follows this pattern.
        contentorSala.Controls.Clear()
        Dim MENU_A_SER_INSERIDA As New Fz013MenuPSUniversalPROF
        MENU_A_SER_INSERIDA.Dock = DockStyle.Fill
        contentorSala.Controls.Add(MENU_A_SER_INSERIDA)
    End Sub
    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS_MECANICA_PROFORMA()
        contentorSala.Controls.Clear()
        Dim MENU_A_SER_INSERIDA As New Fz013MenuPSMecanicaProF
        MENU_A_SER_INSERIDA.Dock = DockStyle.Fill
        contentorSala.Controls.Add(MENU_A_SER_INSERIDA)
    End Sub
    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL()
        contentorSala.Controls.Clear()
        Dim MENU_A_SER_INSERIDA As New Fz013MenuPSUniversal
        ' The footer labels carry the module code and the pro forma flag as text, here "PS" and
        ' "False", so the menu gets its mode through strings.
        MENU_A_SER_INSERIDA.rodapeCodigoModulo.Text = "PS"
        MENU_A_SER_INSERIDA.rodapeEhProForma.Text = "False"
        MENU_A_SER_INSERIDA.Dock = DockStyle.Fill
        contentorSala.Controls.Add(MENU_A_SER_INSERIDA)
    End Sub
    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL_PROF()
        contentorSala.Controls.Clear()
        Dim MENU_A_SER_INSERIDA As New Fz013MenuPSUniversalPROF
        MENU_A_SER_INSERIDA.rodapeCodigoModulo.Text = "PS"
        ' Same as the general sales menu, but the PROF control is used and the pro forma flag is
        ' the string "True".
        MENU_A_SER_INSERIDA.rodapeEhProForma.Text = "True"
        MENU_A_SER_INSERIDA.Dock = DockStyle.Fill
        contentorSala.Controls.Add(MENU_A_SER_INSERIDA)
    End Sub
    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS_MECANICA()
        contentorSala.Controls.Clear()
        Dim MENU_A_SER_INSERIDA As New Fz013MenuPSMecanica
        MENU_A_SER_INSERIDA.Dock = DockStyle.Fill
        contentorSala.Controls.Add(MENU_A_SER_INSERIDA)
    End Sub
    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS()
        contentorSala.Controls.Clear()
        Dim MENU_A_SER_INSERIDA As New Fz013MenuPSUniversal
        MENU_A_SER_INSERIDA.Dock = DockStyle.Fill
        contentorSala.Controls.Add(MENU_A_SER_INSERIDA)
    End Sub
#Region "MENU EM UM FORMULÁRIO"
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Dim PAINEL As New frmMenuSoProgramador
        PAINEL.ShowInTaskbar = False
        PAINEL.ShowDialog()
    End Sub
    Private Sub MENU_PRODUTO()
        contentorSala.Controls.Clear()
        Dim MENU_A_SER_INSERIDA As New Fz02MenuProdutos
        MENU_A_SER_INSERIDA.Dock = DockStyle.Fill
        contentorSala.Controls.Add(MENU_A_SER_INSERIDA)
    End Sub
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()
        Dim VENDA_ABERTA As New ContraVenda
        ' The newly constructed ContraVenda is replaced by whatever sale
        ' BUSCAR_VENDA_QUE_ESTA_ABERTA returns, and that sale's document type and code are handed
        ' to the credit note form through its footer labels.
        VENDA_ABERTA = ContraVenda.BUSCAR_VENDA_QUE_ESTA_ABERTA
        Dim APRESENTACAO As New FrmNotaCredito10
        APRESENTACAO.ShowInTaskbar = False
        APRESENTACAO.rodapeCodigoTipoDocumento.Text = VENDA_ABERTA.Tipo_de_documento
        APRESENTACAO.rodapeCodigoContraVenda.Text = VENDA_ABERTA.Codigo_Venda
        APRESENTACAO.ShowDialog()
    End Sub
    Private Sub IR_PARA_NOTA_DE_CREDITO()
        contentorSala.Controls.Clear()
        Dim MENU_A_SER_INSERIDA As New Fz03MenuDocumentosNC
        MENU_A_SER_INSERIDA.Dock = DockStyle.Fill
        contentorSala.Controls.Add(MENU_A_SER_INSERIDA)
    End Sub
    Private Sub IR_PARA_MENU_SERVICOS()
        contentorSala.Controls.Clear()
        Dim MENU_A_SER_INSERIDA As New Fz02MenuServicos114
        MENU_A_SER_INSERIDA.Dock = DockStyle.Fill
        contentorSala.Controls.Add(MENU_A_SER_INSERIDA)
    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        Dim Menu As New frmMenuIntegrado3
        Menu.ShowInTaskbar = False
        Menu.ShowDialog()
    End Sub

    ''' <summary>
    ''' Picks the level-specific micro category form and opens it to create a new entry, passing the
    ''' connection string and the test flag as text.
    ''' </summary>
    Private Sub BUSCAR_UMA_CATEGORIA(ByVal Nivel50 As String)
        Dim STRINGDECONEXAO As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' The Boolean flag is later assigned to a Text property, so the form receives "True" or
        ' "False".
        Dim EstamosEmTeste As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' Nivel50 is a String compared with numbers, so it is converted to a number for each test;
        ' "2" opens the level-two form, and any value other than 1, 2 or 3 shows the invalid level
        ' message.
        If Nivel50 = 1 Then
            Dim PRODUTO As New Torvalor.UniversalForms.F02MicroCategoriaProdutoSoN1
            ' "Novo" tells the form to create a category rather than load an existing code.
            PRODUTO.rodapeCodigoMicroCategoria.Text = "Novo"
            PRODUTO.rodapeStringDeConexao.Text = STRINGDECONEXAO
            PRODUTO.rodapeEstamosEmTeste.Text = EstamosEmTeste
            PRODUTO.ShowDialog()
        ElseIf Nivel50 = 2 Then
            Dim PRODUTO As New Torvalor.UniversalForms.F02MicroCategoriaProdutoSoN2
            PRODUTO.rodapeCodigoMicroCategoria.Text = "Novo"
            PRODUTO.rodapeStringDeConexao.Text = STRINGDECONEXAO
            PRODUTO.rodapeEstamosEmTeste.Text = EstamosEmTeste
            PRODUTO.ShowDialog()
        ElseIf Nivel50 = 3 Then
            Dim PRODUTO As New Torvalor.UniversalForms.F02MicroCategoriaN3
            PRODUTO.rodapeCodigoMicroCategoria.Text = "Novo"
            PRODUTO.rodapeStringDeConexao.Text = STRINGDECONEXAO
            PRODUTO.rodapeEstamosEmTeste.Text = EstamosEmTeste
            PRODUTO.ShowDialog()
        Else
            MessageBox.Show("Nível de categoria inválido!")
        End If
    End Sub
    Private Sub Button8_Click_1(sender As Object, e As EventArgs)
        ' The configured category level is converted to a string before it is passed, then
        ' converted back to a number by the comparisons in BUSCAR_UMA_CATEGORIA.
        BUSCAR_UMA_CATEGORIA(CStr(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Nivel_de_categorias))
    End Sub
    Private Sub ADICIONAR_NOVA_FACTURA()
        ' A new invoice can only be opened while the cash box state is True; otherwise the user is
        ' asked to open the cash box first.
        If NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoBooleano = True Then
            Dim APRE_FACTURA As New FrmFtPsA4PRE
            APRE_FACTURA.rodapeEhProforma.Text = "False"
            ' The invoice is tied to the current cash box code, marked as not pro forma, and given
            ' the id "Novo" so the form starts a new sale.
            APRE_FACTURA.rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa
            APRE_FACTURA.rodapeIdVenda.Text = "Novo"
            APRE_FACTURA.ShowDialog()
        Else
            Dim Mensagem As String = "A caixa não foi aberta" & vbCrLf & _
                                     "Por favor, Abra a caixa."
            MessageBox.Show(Mensagem)
        End If
    End Sub
    Private Sub Button8_Click_2(sender As Object, e As EventArgs) Handles Button8.Click
        Dim STRING_DE_CONEXAO As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim FB As New EstruturaDaBD
        ' A True result means the dalbenia database is empty, which is shown as information, while
        ' a non-empty database is shown with the error icon.
        If FB.ESTE_BANCO_ESTA_ZERRADO(STRING_DE_CONEXAO) = True Then
            Dim Message As String = "CLARO QUE ESTÁ VAZIO!"
            MessageBox.Show(Message, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim Message As String = "NÃO ESTÁ NADA VAZIO!"
            MessageBox.Show(Message, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub IR_PARA_VENDAS()
        ' The control is docked before the container is cleared; because the clear happens before
        ' the add, the result is the same as in the other menu methods.
        Dim M67 As New FzConfigVendas
        M67.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(M67)
    End Sub
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Dim TR As New FrtEstruturaSGBD
        TR.ShowDialog()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim STRING_DE_CONEXAO As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim FB As New EstruturaDaBD
        ' Empties every table in the database named by dalbenia's connection string. Only a True
        ' result shows the success message.
        If FB.ESVAZIAR_TODAS_TABELAS(STRING_DE_CONEXAO) = True Then
            Dim Message As String = "Todas tabelas foram esvaziadas com sucesso!"
            MessageBox.Show(Message, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim Message As String = "Falha ao esvaziar as tabelas!"
            MessageBox.Show(Message, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Copies users from the local database to the server database given by dalbenia. The local
        ' string is the first argument.
        Dim StringDeConexaoLocal As String = Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL
        Dim StringDeConexaoSERVIDOR As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' The Boolean result alone picks which message box is shown.
        Dim RESULTADO As Boolean = TransferenciaDeDadosUSER.TU4_TRANSFERIR_TODOS_UTILIZADORES(StringDeConexaoLocal, StringDeConexaoSERVIDOR)
        If RESULTADO = True Then
            Dim Message As String = "Todas tabelas foram esvaziadas com sucesso!"
            MessageBox.Show(Message, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim Message As String = "Falha ao esvaziar as tabelas!"
            MessageBox.Show(Message, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim StringDeConexaoLocal As String = Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL
        Dim StringDeConexaoSERVIDOR As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' Runs the full initial transfer from the local database to the dalbenia database, with
        ' the local string passed first.
        Dim RESULTADO As Boolean = TransferenciaDeDadosUSER.TRANSFERIR_TUDO_INICIAL(StringDeConexaoLocal, StringDeConexaoSERVIDOR)
        If RESULTADO = True Then
            Dim Message As String = "Todas tabelas foram esvaziadas com sucesso!"
            MessageBox.Show(Message, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim Message As String = "Falha ao esvaziar as tabelas!"
            MessageBox.Show(Message, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
#End Region

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim StringDeConexaoLocal As String = Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL
        Dim StringDeConexaoSERVIDOR As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' The local database is the source and the dalbenia connection is the target, in that
        ' argument order.
        Dim RESULTADO As Boolean = TransferenciaVARIAVEIS.T1_TRANSFERIR_VARIAVEIS_INTEIRAS(StringDeConexaoLocal, StringDeConexaoSERVIDOR)
        ' SUCESSO! is shown only when the variable transfer returns True, and Falha! in every
        ' other case.
        If RESULTADO = True Then
            Dim Message As String = "SUCESSO!"
            MessageBox.Show(Message, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim Message As String = "Falha!"
            MessageBox.Show(Message, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim YO As New FrmCriandoTabelasPadrao
        YO.ShowDialog()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' Both table-creation calls run and are stored before the test, so the second is attempted
        ' even if the first fails; success needs both to return True.
        Dim Resultado0 As Boolean = ModuloCREATETABLE.TB_RH_ADICIONAT_TABELA_CATEGORIA_DE_INTERVALOS
        Dim Resultado00 As Boolean = ModuloCREATETABLE.TB_RH_ADICIONAT_TABELA_DE_INTERVALOS
        If Resultado0 And Resultado00 Then
            MessageBox.Show("Sucesso!")
        Else
            MessageBox.Show("Falha ao adicionar tabelas!")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim StringDeConexaoLocal As String = Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL
        Dim StringDeConexaoSERVIDOR As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' Runs the same user transfer as Button2, from the local string to the dalbenia string,
        ' and chooses the message from the Boolean result.
        Dim RESULTADO As Boolean = TransferenciaDeDadosUSER.TU4_TRANSFERIR_TODOS_UTILIZADORES(StringDeConexaoLocal, StringDeConexaoSERVIDOR)
        If RESULTADO = True Then
            Dim Message As String = "Todas tabelas foram esvaziadas com sucesso!"
            MessageBox.Show(Message, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim Message As String = "Falha ao esvaziar as tabelas!"
            MessageBox.Show(Message, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
