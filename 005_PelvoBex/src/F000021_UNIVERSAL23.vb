' Hosts the application's main window. On load it sets up the local and remote connections, loads
' the current company's values for the username in textoUsername, and then opens the integrated
' menu as a modal dialog. After that, buttons either open more modal dialogs or swap a menu user
' control into contentorSala. Each swap clears contentorSala first, so it holds one menu at a
' time. Helpers for sales, invoices and categories pass their context to the dialogs they open
' through footer text fields prefixed rodape.
Imports Torvalor.UniversalForms
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports PelvoBex.VARIAVEIS_DE_CONEXAO
Imports System.Drawing.Imaging
Imports PelvoBex.NAVEGANDO
Imports PelvoBex.CLASSES_GERAIS

Public Class F000021_UNIVERSAL23

    ''' <summary>
    ''' Opens the services menu modally with its back, separator and restart buttons shown, and
    ''' keeps it off the taskbar.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim chamar As New frmMenuSoServicos23
        chamar.ShowInTaskbar = False
        chamar.botaoVoltar.Visible = True
        chamar.botaoVoltarSeparador.Visible = True
        chamar.botaoReiniciar2.Visible = True
        chamar.ShowDialog()
    End Sub


    ''' <summary>
    ''' Calls EU2.Cria and then Iniciando.Carregar_Valores, both with the same username read from
    ''' textoUsername.
    ''' </summary>
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Dim username As String = textoUsername.Text

        EU2.Cria(username)
    
        Iniciando.Carregar_Valores(username)
    
    End Sub
    ''' <summary>
    ''' Connections are set up first, then the company values are loaded. ShowDialog on the
    ''' integrated menu then blocks until that menu closes, so the window appears only afterwards.
    ''' </summary>
    Private Sub F000021_UNIVERSAL23_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LIGACOES_LOCAL.INICIALIZAR()
        Lanrobex.Aplicacao.INICIALIZAR_A_CONEXAO21()

        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()

        ABRIR_MEGA_MENU()

    End Sub

    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS()
        ' Clearing before adding keeps a single menu in the container, and Dock Fill makes it fill
        ' the whole area.
        contentorSala.Controls.Clear()
        Dim chamar As New Fz013MenuPSUniversal
        chamar.Dock = DockStyle.Fill
        contentorSala.Controls.Add(chamar)
    End Sub
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Dim chamar As New frmMenuSoProgramador
        chamar.ShowInTaskbar = False
        chamar.ShowDialog()
    End Sub

    Private Sub MENU_PRODUTO()
        contentorSala.Controls.Clear()

        Dim chamar As New Fz02MenuProdutos
        chamar.Dock = DockStyle.Fill
        contentorSala.Controls.Add(chamar)
    End Sub

    ''' <summary>
    ''' Looks up the sale that is still open and hands its document type and code to the credit note
    ''' dialog through its footer fields.
    ''' </summary>
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()

        Dim verificarSeHaVendaAberta As New ContraVenda

        verificarSeHaVendaAberta = ContraVenda.BUSCAR_VENDA_QUE_ESTA_ABERTA()
        'Verificar se há Vendas Abertas

        Dim chamar As New FrmNotaCredito10
        chamar.ShowInTaskbar = False

        chamar.rodapeCodigoTipoDocumento.Text = verificarSeHaVendaAberta.Tipo_de_documento
        chamar.rodapeCodigoContraVenda.Text = verificarSeHaVendaAberta.Codigo_Venda
        chamar.ShowDialog()

    End Sub

    Private Sub IR_PARA_NOTA_DE_CREDITO()
        contentorSala.Controls.Clear()

        Dim chamar As New Fz03MenuDocumentosNC
        chamar.Dock = DockStyle.Fill
        contentorSala.Controls.Add(chamar)
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        IR_PARA_MENU_VENDAS_DE_SERVICOS()
    End Sub

    Private Sub ABRIR_MEGA_MENU()
        Dim chamar As New frmMenuIntegrado3
        chamar.ShowInTaskbar = False
        chamar.ShowDialog()
    End Sub

    ''' <summary>
    ''' The level is a string compared with numbers, so "2" opens the level-two form and any other
    ''' value shows the error message. Each form receives "Novo", the connection string and the test
    ''' flag as text.
    ''' </summary>
    Private Sub BUSCAR_UMA_CATEGORIA(ByVal Nivel50 As String)
        Dim conn50 As String = dalbenia.String_de_Conexao

        Dim estamos_em_teste As Boolean

        estamos_em_teste = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        If Nivel50 = 1 Then

            Dim chamar As New F02MicroCategoriaProdutoSoN1
            chamar.rodapeCodigoMicroCategoria.Text = "Novo"
            chamar.rodapeStringDeConexao.Text = conn50
            ' Assigning the Boolean to Text stores it as "True" or "False".
            chamar.rodapeEstamosEmTeste.Text = estamos_em_teste
            chamar.ShowDialog()
        ElseIf Nivel50 = 2 Then

            Dim chamar As New F02MicroCategoriaProdutoSoN2
            chamar.rodapeCodigoMicroCategoria.Text = "Novo"
            chamar.rodapeStringDeConexao.Text = conn50
            chamar.rodapeEstamosEmTeste.Text = estamos_em_teste
            chamar.ShowDialog()

        ElseIf Nivel50 = 3 Then

            Dim chamar As New F02MicroCategoriaN3
            chamar.rodapeCodigoMicroCategoria.Text = "Novo"
            chamar.rodapeStringDeConexao.Text = conn50
            chamar.rodapeEstamosEmTeste.Text = estamos_em_teste
            chamar.ShowDialog()
        Else
            MessageBox.Show("Nível de categoria inválido!")

        End If
    End Sub

    Private Sub Button8_Click_1(sender As Object, e As EventArgs)
        BUSCAR_UMA_CATEGORIA(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Nivel_de_categorias)
    End Sub

    Private Sub ADICIONAR_NOVA_FACTURA()
        ' The invoice form opens only while the cash register state is true. It is marked as not
        ' proforma, tied to the current register code and started as a new sale.
        If NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoBooleano Then
            Dim chamar As New FrmFtPsA4PRE
            chamar.rodapeEhProforma.Text = "False"
            chamar.rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa
            chamar.rodapeIdVenda.Text = "Novo"
            chamar.ShowDialog()
        Else
            Dim frp00 = "A caixa não foi aberta" & vbNewLine
            frp00 += "Por favor, Abra a caixa."

            MessageBox.Show(frp00)
        End If

    End Sub

    ''' <summary>
    ''' Reopens the same integrated menu that is shown on load.
    ''' </summary>
    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        ABRIR_MEGA_MENU()
    End Sub
End Class
