' A hub form for administration. On load it sets up connections and tries to start a session for
' the name and password typed into the form. Each button then does one of two things: it opens a
' modal dialog, or it swaps a user control into contentorSala. Swapped panels are docked to fill,
' and the container is cleared first, so it shows only the panel added last. Some buttons act only
' when EUPOSSO.EMITIR_ADMINISTRAR_SISTEMA is true.
Imports Lanrobex.Aplicacao

Public Class F000021_SEGURANCA40
    Private Data_Inicio80 As Date
    Private Data_Fim80 As Date
    Private Data_Criacao80 As Date
    Private Ano80 As Integer = 2020
    Private Comentario80 As String = "Sem comentário"

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Modal dialogs are not disposed on close, so the explicit Dispose after ShowDialog
        ' releases this one.
        Dim B As New frmMenuSoVendas
        B.ShowInTaskbar = False
        B.ShowDialog()
        B.Dispose()
    End Sub

    ''' <summary>
    ''' Reads textoUsername only here, which runs only from Load, so it uses the designer default
    ''' "admin" unless changed before Load. Editing the box later does not reload. With a password
    ''' in textoSenha that is not that user's, no session is started.
    ''' </summary>
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Dim USERNAME As String = Me.textoUsername.Text
        If Torvalor.UniversalForms.Utilizador.ESTE_USUARIO_EXISTE(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, USERNAME, Me.textoSenha.Text) = False Then Exit Sub
        EU2.Cria(USERNAME)
        Iniciando.Carregar_Valores(USERNAME)
    End Sub

    ''' <summary>
    ''' The session step runs last, after both initialization calls, and it reads the shared
    ''' connection string VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao.
    ''' </summary>
    Private Sub F000021_SEGURANCA40_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LIGACOES_LOCAL.INICIALIZAR()
        INICIALIZAR_A_CONEXAO21()
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
    End Sub

    Private Sub IR_PARA_MENU_VENDAS()
        ' Clear only detaches the previous panels; Fz03MenuVendaAdinheiro then becomes the only
        ' child.
        Me.contentorSala.Controls.Clear()
        Dim A As New Fz03MenuVendaAdinheiro
        A.Dock = DockStyle.Fill
        Me.contentorSala.Controls.Add(A)
    End Sub

    Private Sub IR_PARA_MENU_USUARIOS()

    End Sub


    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        Dim zac As New frmMenuSoProgramador
        zac.ShowInTaskbar = False
        zac.ShowDialog()
    End Sub

    ''' <summary>
    ''' Loads the open sale from ContraVenda.BUSCAR_VENDA_QUE_ESTA_ABERTA and puts its document type
    ''' and sale code into the dialog's footer boxes before ShowDialog, so the dialog's Load already
    ''' sees them.
    ''' </summary>
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()
        Dim A As FrmNotaCredito10
        Dim I As New ContraVenda
        I = ContraVenda.BUSCAR_VENDA_QUE_ESTA_ABERTA()
        A = New FrmNotaCredito10
        A.ShowInTaskbar = False
        A.rodapeCodigoTipoDocumento.Text = I.Tipo_de_documento
        A.rodapeCodigoContraVenda.Text = I.Codigo_Venda
        A.ShowDialog()
    End Sub

    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        Dim B As New F000021_PROGRAMADOR
        B.ShowInTaskbar = False
        B.ShowDialog()
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        ' Shows the PEM key text only when the administration permission is true; otherwise the
        ' click does nothing.
        If EUPOSSO.EMITIR_ADMINISTRAR_SISTEMA Then MessageBox.Show(CStr(NAVEGANDO.NÓS_ENCRIPTAMOS.Chave_privada_PEM))
    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        If EUPOSSO.EMITIR_ADMINISTRAR_SISTEMA Then MessageBox.Show(CStr(NAVEGANDO.NÓS_ENCRIPTAMOS.Chave_privada_XML))
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click

    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Dim A As New Torvalor.UniversalForms.FrmUtilizadores
        ' The connection string is handed over through a footer text box and is set before
        ' ShowDialog, so the dialog has it when it opens.
        A.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        A.ShowDialog()
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim A As New FzPrivTesouraria
        A.Dock = DockStyle.Fill
        A.rodapeUsername.Text = "0"
        ' Disposing a control removes it from its parent's collection, so Count drops by one on
        ' each pass and the loop ends once the container is empty.
        While Me.contentorSala.Controls.Count > 0
            Me.contentorSala.Controls(0).Dispose()
        End While
        Me.contentorSala.Controls.Clear()
        Me.contentorSala.Controls.Add(A)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim A As New FzPrivRecHumanos
        A.Dock = DockStyle.Fill
        A.rodapeUsername.Text = "0"
        ' Clear detaches whatever panel was shown, so FzPrivRecHumanos is the only child
        ' afterwards.
        Me.contentorSala.Controls.Clear()
        Me.contentorSala.Controls.Add(A)
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim A As New FzPrivVendas
        A.Dock = DockStyle.Fill
        A.rodapeUsername.Text = "0"
        Me.contentorSala.Controls.Clear()
        Me.contentorSala.Controls.Add(A)
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Dim A As New FgCopiaDeSeguranca
        A.ShowDialog()
    End Sub

    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        Dim A As New FrmReorioDeTodosDireitos
        A.ShowDialog()
    End Sub

    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        Dim A As New FzConfiguracaoDeSeguranca
        A.Dock = DockStyle.Fill
        Me.contentorSala.Controls.Clear()
        Me.contentorSala.Controls.Add(A)
    End Sub

End Class
