''' <summary>
''' Shows one user's HR privilege flags as checkboxes and writes them back to the store through
''' Lanrobex.PrivilegiosDeRh. On load it reads the username from rodapeUsername and fills the
''' checkboxes. Edits are saved either from Button1, with a confirmation message, or silently when
''' the form is validated. Only the seven B checkboxes are written back, and rodapeHouveAlteracao
''' records "False" after a successful save and "True" after a failed one.
''' </summary>
Public Class FzPrivRecHumanos

    ''' <summary>
    ''' Button1 and RODAPE are visible only while the test flag is set, so outside test mode the
    ''' Validated handler is the only save path.
    ''' </summary>
    Private Sub FzPrivRecHumanos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        RODAPE.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        BUESCAR_E_ESCREVER_PRIVILEGIO(rodapeUsername.Text)
    End Sub
    ''' <summary>
    ''' The seven flags are passed by position, so their order must match ACTUALIZAR's parameters. A
    ''' failure always shows a warning, whatever Mostrar_SMS50 says.
    ''' </summary>
    Private Sub ACTUALIZAR_TODOS_PRIVILEGIOS(ByVal Username50 As String, ByVal Mostrar_SMS50 As Boolean)
        Dim A01_Gerir_candidatos70 As Boolean = selectorB01.Checked
        Dim A02_Registar_Funcionarios70 As Boolean = SelectorB02.Checked
        Dim A03_Fazer_chamada70 As Boolean = selectorB03.Checked
        Dim A04_Opcoes_avancadas70 As Boolean = selectorB04.Checked
        Dim A05_Processar_salarios As Boolean = selectorB05.Checked
        Dim A06_Gerir_Usuarios70 As Boolean = selectorB06.Checked
        Dim A07_Exposicao70 As Boolean = selectorB07.Checked

        Dim PRIVI As New Lanrobex.PrivilegiosDeRh(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        If PRIVI.ACTUALIZAR(Username50, A01_Gerir_candidatos70, A02_Registar_Funcionarios70, A03_Fazer_chamada70, A04_Opcoes_avancadas70, A05_Processar_salarios, A06_Gerir_Usuarios70, A07_Exposicao70) = True Then
            rodapeHouveAlteracao.Text = "False"
            If Mostrar_SMS50 = True Then
                Dim texto_de_apresentacao As String = "Os privilégios de venda foram actualizados!"
                MessageBox.Show(texto_de_apresentacao, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            rodapeHouveAlteracao.Text = "True"
            Dim texto_de_apresentacao As String = "Não foi possível actualizar os privilégios de venda!"
            MessageBox.Show(texto_de_apresentacao, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    Private Sub BUESCAR_E_ESCREVER_PRIVILEGIO(ByVal Username50 As String)
        Dim PRIVI As New Lanrobex.PrivilegiosDeRh(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The object built here is replaced at once by the lookup result.
        Dim Retornado As New Lanrobex.PrivilegiosDeRh(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Retornado = PRIVI.BUSCAR_POR_USERNAME(Username50)
        selectorB01.Checked = Retornado.A01_Gerir_candidatos
        SelectorB02.Checked = Retornado.A02_Registar_Funcionarios
        selectorB03.Checked = Retornado.A03_Fazer_chamada
        selectorB04.Checked = Retornado.A04_Opcoes_avancadas
        selectorB05.Checked = Retornado.A05_Processar_salarios
        selectorB06.Checked = Retornado.A06_Gerir_Usuarios
        selectorB07.Checked = Retornado.A07_Exposicao3
        ' selectorA00SuperGestorRh is loaded here but never read when saving.
        selectorA00SuperGestorRh.Checked = Retornado.A00_RH_FULL
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ACTUALIZAR_TODOS_PRIVILEGIOS(rodapeUsername.Text, True)
    End Sub

    ''' <summary>
    ''' Passing False keeps a successful save silent.
    ''' </summary>
    Private Sub FzPrivVendas_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Validated
        ACTUALIZAR_TODOS_PRIVILEGIOS(rodapeUsername.Text, False)
    End Sub
End Class
