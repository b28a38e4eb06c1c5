''' <summary>
''' The civil-construction module's menu (a tile of frmMenuIntegrado3, and F000021_C_CIVIL114): its
''' projects, invoices, clients, suppliers and accounts receivable, each shown in contentorSala.
''' The caller shows botaoVoltar and botaoReiniciar2 when there is a menu to go back to.
''' </summary>
Public Class frmMenuSoCOnstrucao114

    Private Sub MOSTRAR(ByVal Ecra50 As Control)
        LIMPAR_CONTENTOR(contentorSala)
        Ecra50.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Ecra50)
    End Sub

    Private Sub IR_PARA_CLIENTES(ByVal Entidade50 As String)
        Dim Lista As New Fz02MenuClientes
        Lista.rodapeEntidade.Text = Entidade50
        MOSTRAR(Lista)
    End Sub

    Private Sub frmMenuSoCOnstrucao114_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MOSTRAR(New Fz02MenuServicos114)
    End Sub

    Private Sub botaoInicio_Click(sender As Object, e As EventArgs) Handles botaoInicio.Click
        MOSTRAR(New Fz00PaginaInicialGeral)
    End Sub

    Private Sub botaoProjectos_Click(sender As Object, e As EventArgs) Handles botaoProjectos.Click
        MOSTRAR(New Fz02MenuServicos114)
    End Sub

    Private Sub botaoFacturas_Click(sender As Object, e As EventArgs) Handles botaoFacturas.Click
        MOSTRAR(New Fz013MenuPSUniversal)
    End Sub

    Private Sub botaoClientes_Click(sender As Object, e As EventArgs) Handles botaoClientes.Click
        IR_PARA_CLIENTES("Cliente")
    End Sub

    Private Sub botaoFornecedores_Click(sender As Object, e As EventArgs) Handles botaoFornecedores.Click
        IR_PARA_CLIENTES("Fornecedor")
    End Sub

    Private Sub botaoContasAReceber_Click(sender As Object, e As EventArgs) Handles botaoContasAReceber.Click
        MOSTRAR(New Fz02MenuClientesKilapieiros)
    End Sub

    ''' <summary>Back to the modules' choice, as the other module menus do.</summary>
    Private Sub VOLTAR()
        Me.ShowInTaskbar = False
        Me.Hide()
        ModuloModulos.ABRIR_O_MENU_SELECCIONADO(EU2.USER_NAME)
        Me.Close()
    End Sub

    Private Sub botaoVoltar_Click(sender As Object, e As EventArgs) Handles botaoVoltar.Click
        Close()
    End Sub

    Private Sub botaoReiniciar2_Click(sender As Object, e As EventArgs) Handles botaoReiniciar2.Click
        VOLTAR()
    End Sub

    Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click
        ControladorDeCaixa.SAIR_DO_APLICATIVO()
    End Sub
End Class
