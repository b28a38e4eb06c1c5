' Main form: on load it sets up the connections, loads the current company's values, makes sure
' today's diary exists, and then shows the expenses menu inside contentorSala. The other buttons
' open modal menu forms or show a message.
Imports System.Data.OleDb
Imports Lanrobex
Imports System.Windows.Forms.DataVisualization.Charting
Public Class F000021_EMAIL


    '-objectos de Base de Dados
    Private rr As Diario = New Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()

        Iniciando.Carregar_Valores(SucessoKkkkkk.NomeCompleto)

        Dim hoje As Date = Now.Date.Date
        Dim existemVariasContaDssd As Boolean = True

        Dim data_da_opercao As Date = Now.Date
        ' A diary with the general cash box is added only when the check for today returns False,
        ' which avoids creating a second one.
        If rr.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(data_da_opercao) = False Then
            rr.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, True, EU2.USER_NAME)
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim t As frmMenuSoTesouraria = New frmMenuSoTesouraria

        t.ShowDialog()
    End Sub


    Private Sub IR_PARA_REGISTOS()
        ' Clearing first keeps a single child view in the panel when the menu is opened again.
        contentorSala.Controls.Clear()
        Dim germano As Fz02MenuGastos = New Fz02MenuGastos
        germano.Dock = DockStyle.Fill
        contentorSala.Controls.Add(germano)

    End Sub

    Private Sub F000021_EMAIL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection setup runs before the company values and the diary check, since both of
        ' those use the database.
        LIGACOES_LOCAL.INICIALIZAR()
        Lanrobex.Aplicacao.INICIALIZAR_A_CONEXAO21()

        'validar valores apartir das configuracoes
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()

        IR_PARA_REGISTOS()


    End Sub
    ''' <summary>
    ''' Both footer dates hold today's date as text. rodapeTipo is assigned three times, so only
    ''' "ExternoGeralA" is set when the form is shown.
    ''' </summary>
    Private Sub CARREGAR_RELATORIO()

        Dim principal As FrtVendaAdminVertical

        Dim hoje2 As Date = Now.Date.Date
        Dim hoje As String = CStr(hoje2)
        Dim hojetexto As String = CStr(hoje2)

        principal = New FrtVendaAdminVertical

        principal.rodapeInicio.Text = hojetexto
        principal.rodapeFim.Text = hoje
        principal.rodapeUsername.Text = "0"
        principal.rodapeTipo.Text = "ExternoDia"
        principal.rodapeTipo.Text = "ExternoMes"
        principal.rodapeTipo.Text = "ExternoGeralA"

        principal.ShowDialog()
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        IR_PARA_REGISTOS()
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Dim t As frmMenuSoVendas = New frmMenuSoVendas

        t.ShowDialog()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim t As frmMenuSoLavandariaMesmo = New frmMenuSoLavandariaMesmo

        t.ShowDialog()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        MessageBox.Show("ENVIANDO EMAIL PARA O ADMINISTRADOR...")
    End Sub
End Class
