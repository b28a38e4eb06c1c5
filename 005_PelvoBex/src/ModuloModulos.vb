' Opens the application's main menus and panels as modal dialogs, choosing each form from
' configuration values read at run time. ABRIR_O_MENU_SELECCIONADO reads the system variable
' "Package" and maps each code to one menu form; for package "A" it first calls
' VERIFICAR_PRODUTO_EXPIRADO. The other routines pick a category form or a panel form from
' settings held under NAVEGANDO.NÓS_GOSTAMOS. Every form is shown with ShowDialog, so each call
' blocks until the user closes that form.
Imports Lanrobex

Module ModuloModulos

    ''' <summary>
    ''' Public switches shared across the program, each starting as True; nothing in this module
    ''' assigns them.
    ''' </summary>
    Public Modulo_RH As Boolean = True
    Public Modulo_Vendas As Boolean = True
    Public Modulo_Contabilidade As Boolean = True
    Public Modulo_Prestacao_de_Servicos As Boolean = True
    Public Modulo_Modulo_Estudo_de_viabilidade As Boolean = True

    ''' <summary>
    ''' Chooses the menu by matching the upper-cased Package code, so "ab" and "AB" both open
    ''' FrmMenuPacoteAB. The username reaches only the forms that have rodapeUsername2 set: the AB,
    ''' AC, BC, ABC, ABCD and ABD packages, ALL/AZ and TD2. An unmatched code shows a message and
    ''' still opens frmMenuIntegrado3, without the username. The result is always the same fixed
    ''' string, whatever branch runs.
    ''' </summary>
    Public Function ABRIR_O_MENU_SELECCIONADO(ByVal UsernameReal50 As String) As String

        Dim Package As String
        ' Read once here; each branch below applies UCase to it again before comparing.
        Package = Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("Package")

        Dim SimplicidadeDoMenu As String
        ' Upper-cased so that a stored "Simples" matches "SIMPLES" below.
        SimplicidadeDoMenu = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.GERAL_SimplicidadeDoMenu)

        ' Package "A" runs the expiry check before any menu opens. Because that check's dialog is
        ' modal, the sales menu appears only after the alert is closed.
        If UCase(Package) = "A" Then

            'Alerta sobre os produtos cuja validade está prestes a expirar.
            VERIFICAR_PRODUTO_EXPIRADO()

            ' Any setting other than SIMPLES or COMPLETO shows an error and opens no menu at all.
            If SimplicidadeDoMenu = "SIMPLES" Then
                Dim nfb As New frmMenuSoVendas
                nfb.botaoVoltar.Visible = False
                nfb.botaoReiniciar2.Visible = False
                nfb.botaoVoltarSeparador.Visible = False
                nfb.ShowDialog()
            ElseIf SimplicidadeDoMenu = "COMPLETO" Then
                Dim nfb As New frmMenuSoVendas
                nfb.botaoVoltar.Visible = False
                nfb.botaoReiniciar2.Visible = False
                nfb.botaoVoltarSeparador.Visible = False
                nfb.ShowDialog()
            Else
                MessageBox.Show("O módulo de venda seleccionado é inválido!")
            End If

        ElseIf UCase(Package) = "B" Then
            Dim nfb As New frmMenuSoServicos23
            nfb.botaoVoltar.Visible = False
            nfb.botaoReiniciar2.Visible = False
            nfb.botaoVoltarSeparador.Visible = False
            nfb.ShowDialog()

        ElseIf UCase(Package) = "BI" Then
            Dim nfb As New frmMenuSoAgViagem
            nfb.botaoVoltar.Visible = False
            nfb.botaoReiniciar2.Visible = False
            nfb.botaoVoltarSeparador.Visible = False
            nfb.ShowDialog()

        ElseIf UCase(Package) = "AB" Then
            Dim nfb As New FrmMenuPacoteAB
            nfb.rodapeUsername2.Text = UsernameReal50
            nfb.ShowDialog()

        ElseIf UCase(Package) = "AC" Then
            Dim nfb As New FrmMenuPacoteAC
            nfb.rodapeUsername2.Text = UsernameReal50
            nfb.ShowDialog()

        ElseIf UCase(Package) = "BC" Then
            Dim nfb As New FrmMenuPacoteBC
            nfb.rodapeUsername2.Text = UsernameReal50
            nfb.ShowDialog()

        ElseIf UCase(Package) = "ABC" Then
            Dim nfb As New FrmMenuPacoteABC
            nfb.rodapeUsername2.Text = UsernameReal50
            nfb.ShowDialog()

        ElseIf UCase(Package) = "ABCD" Then
            Dim nfb As New FrmMenuPacoteABCD
            nfb.rodapeUsername2.Text = UsernameReal50
            nfb.ShowDialog()

        ElseIf UCase(Package) = "ABD" Then
            Dim nfb As New FrmMenuPacoteABD
            nfb.rodapeUsername2.Text = UsernameReal50
            nfb.ShowDialog()

        ElseIf UCase(Package) = "ALL" Or UCase(Package) = "AZ" Then
            Dim nfb As New frmMenuIntegrado3
            nfb.rodapeUsername2.Text = UsernameReal50
            nfb.ShowDialog()

        ElseIf UCase(Package) = "RH" Or UCase(Package) = "C" Then
            ' The "RH" and "C" codes both open the RH form. Its botaoVoltar controls are hidden
            ' and its botaoSairB controls are made visible.
            Dim nfb As New frmMenuSoRH
            nfb.botaoVoltarA.Visible = False
            nfb.botaoVoltarB.Visible = False
            nfb.botaoVoltarBSeparador.Visible = False
            nfb.botaoSairB.Visible = True
            nfb.botaoSairBSeparador.Visible = True
            nfb.ShowDialog()

        ElseIf UCase(Package) = "EU" Then
            Dim nfb As New frmMenuSoProgramador
            nfb.botaoVoltar.Visible = False
            nfb.ShowDialog()

        ElseIf UCase(Package) = "N" Then

            ' Codes "N" and "O" both open frmMenuSoVendasSimples, with no controls changed.
            Dim nfb As New frmMenuSoVendasSimples
            nfb.ShowDialog()

        ElseIf UCase(Package) = "O" Then

            Dim nfb As New frmMenuSoVendasSimples
            nfb.ShowDialog()

        ElseIf UCase(Package) = "D" Then

            Dim nfb As New frmMenuSoCtblGeral
            nfb.ShowDialog()

        ElseIf UCase(Package) = "CA" Then

            Dim nfb As New frmMenuSoConAnalit
            nfb.ShowDialog()

        ElseIf UCase(Package) = "TS" Then

            Dim nfb As New frmMenuSoTesouraria
            nfb.botaoVoltar1.Visible = False
            nfb.botaoReiniciar2.Visible = False
            nfb.botaoVoltarSeparador.Visible = False
            nfb.ShowDialog()

        ElseIf UCase(Package) = "G" Then
            Dim nfb As New frmMenuSoPatrimunio
            nfb.ShowDialog()

        ElseIf UCase(Package) = "I" Then
            Dim nfb As New frmMenuSoAgViagem
            nfb.ShowDialog()

        ElseIf UCase(Package) = "TD1" Then
            ' TD1 opens frmMenuIntegrado with no username, while TD2 below opens frmMenuIntegrado3
            ' and fills its footer.
            Dim nfb As New frmMenuIntegrado
            nfb.ShowDialog()

        ElseIf UCase(Package) = "TD2" Then
            Dim nfb As New frmMenuIntegrado3
            nfb.rodapeUsername2.Text = UsernameReal50
            nfb.ShowDialog()

        Else
            ' The fallback still opens a menu after the message, so the user is never left without
            ' a form.
            MessageBox.Show("Nenhum Menu Seleccionado!")
            Dim nfb As New frmMenuIntegrado3
            nfb.ShowDialog()

        End If

        Return "O retorno é desnecessário"

    End Function


    ''' <summary>
    ''' Asks ProdutoExpirador how many products fall within the configured alert window. The modal
    ''' list form opens only for a positive count. For example, with an alert window of 30 days and
    ''' a count of 4, F03MenuProdutosExpirados is shown. With a count of 0, or a negative count, the
    ''' routine returns silently.
    ''' </summary>
    Public Sub VERIFICAR_PRODUTO_EXPIRADO()

        Dim Alertar As Boolean
        Dim ProdutoExpirador As ProdutoExpirador

        Dim DiasDeAlerta As Integer
        Dim QuantosExperamNosProximosDias As Integer

        DiasDeAlerta = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_dias_de_alerta_de_vencimento

        ' Built on the shared connection string, so the count reflects the currently connected
        ' database.
        ProdutoExpirador = New ProdutoExpirador(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        'Bloco 02: Quantos artigos estão prestes a expirar ?
        QuantosExperamNosProximosDias = ProdutoExpirador.QUANTOS_PRRODUTOS_PRESTES_A_EXPIRAR(DiasDeAlerta)

        If QuantosExperamNosProximosDias > 0 Then
            Alertar = True
            Dim ss As New F03MenuProdutosExpirados
            ss.ShowDialog()
        Else
            'Nada'
        End If

    End Sub

    ''' <summary>
    ''' Maps the category level to a form. Level 1 opens FrmMenuCategoriaSoN1. Levels 2 and 3 both
    ''' open FrmMenuCategoriaMultiNivel and tell it the depth through rodapeNivel; for example,
    ''' level 3 sets rodapeNivel to "3". Any other level only shows a message. Each form receives
    ''' the connection string and the test flag through footer text fields, not through constructor
    ''' arguments.
    ''' </summary>
    Public Sub ABRIR_CATEGORIA_DE_PRODUTOS()

        Dim NivelDeCategorias As Integer

        NivelDeCategorias = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Nivel_de_categorias

        If NivelDeCategorias = 1 Then
            Dim nfb As New Torvalor.UniversalForms.FrmMenuCategoriaSoN1
            nfb.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao 'rodapeStringDeConexao
            nfb.rodapeEstamosEmTeste.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
            nfb.ShowDialog()
        ElseIf NivelDeCategorias = 2 Then
            Dim nfb As New Torvalor.UniversalForms.FrmMenuCategoriaMultiNivel
            nfb.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao 'rodapeStringDeConexao
            nfb.rodapeEstamosEmTeste.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
            nfb.rodapeNivel.Text = "2"
            nfb.ShowDialog()
        ElseIf NivelDeCategorias = 3 Then
            Dim nfb As New Torvalor.UniversalForms.FrmMenuCategoriaMultiNivel
            nfb.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao 'rodapeStringDeConexao
            nfb.rodapeEstamosEmTeste.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
            nfb.rodapeNivel.Text = "3"
            nfb.ShowDialog()
        Else
            MessageBox.Show("O modelo do painel não foi definido!")
        End If

    End Sub

    ''' <summary>
    ''' Compares the panel model without regard to case: "Painel 1" opens model M1 and "painel 2"
    ''' opens model M2. Any other value shows a message. Each form is hidden from the taskbar while
    ''' it is shown modally.
    ''' </summary>
    Public Sub ABRIR_PAINEL_DE_CONTROLO()
        If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModeloDoPainel) = "PAINEL 1" Then
            Dim nfb As New FrmPainelDeControloM1
            nfb.ShowInTaskbar = False
            nfb.ShowDialog()
        ElseIf UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModeloDoPainel) = "PAINEL 2" Then
            Dim nfb As New FrmPainelDeControloM2
            nfb.ShowInTaskbar = False
            nfb.ShowDialog()
        Else
            MessageBox.Show("O modelo do painel não foi definido!")
        End If
    End Sub

    ''' <summary>
    ''' Both accepted panel models open FrmPainelDeControloM3. The check still matters, because any
    ''' other model value gets the message instead of the form.
    ''' </summary>
    Public Sub ABRIR_PAINEL_DE_DOCUMENTOS()
        If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModeloDoPainel) = "PAINEL 1" Then
            Dim nfb As New FrmPainelDeControloM3
            nfb.ShowInTaskbar = False
            nfb.ShowDialog()
        ElseIf UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModeloDoPainel) = "PAINEL 2" Then
            Dim nfb As New FrmPainelDeControloM3
            nfb.ShowInTaskbar = False
            nfb.ShowDialog()
        Else
            MessageBox.Show("O modelo do painel não foi definido!")
        End If
    End Sub


End Module
