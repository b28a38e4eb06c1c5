''' <summary>
''' Shows and saves one user's third-party privileges as three checkboxes. On load it reads the user
''' named in rodapeUsername.Text through Lanrobex.PrivilegiosDaTerceiros and ticks the boxes. It
''' writes the boxes back when the form is validated or Button1 is clicked. A master box copies its
''' state onto the three boxes, and Button1 and the footer appear only when the test flag is set.
''' </summary>
Public Class FzPrivTerceiros

    Private Sub FzPrivTerceiros_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        RODAPE.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' rodapeUsername.Text must already hold the username when the form loads, or the boxes are
        ' filled for an empty name.
        BUESCAR_E_ESCREVER_PRIVILEGIO(rodapeUsername.Text)
    End Sub

    Private Sub ACTUALIZAR_TODOS_PRIVILEGIOS(ByVal Username50 As String, ByVal Mostrar_SMS50 As String)
        ' Takes a snapshot of the three boxes, passed to ACTUALIZAR in the order D01, D02, D03.
        Dim est_Selected As Boolean = selectordD01.Checked
        Dim anx_Selected As Boolean = SelectorD02.Checked
        Dim eank_Selected As Boolean = selectorD03.Checked

        Dim objecto_de_privilegio_Terceiros As New Lanrobex.PrivilegiosDaTerceiros(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim isUpdated As Boolean = objecto_de_privilegio_Terceiros.ACTUALIZAR(Username50, est_Selected, anx_Selected, eank_Selected)

        If (isUpdated = True) Then
            'este apartado vizualisa mencagens especificas
            'entao, sera false por padrao
            rodapeHouveAlteracao.Text = "False"
            ' Both callers shown pass False, so they get no success message, but a failed save
            ' still shows the warning below.
            If (Mostrar_SMS50 = True) Then
                Dim notificationTextOK As String = "Os privilégios de TERCEIROS foram actualizados!"
                MessageBox.Show(notificationTextOK, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            'a peversão foi mal sucedida
            Dim notificationTextError As String = "Não foi possível actualizar os privilégios de venda!"
            MessageBox.Show(notificationTextError, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    'funcao que actualiza para as caixas de seleccao conforme o utilizador foi selecionado!
    Private Sub BUESCAR_E_ESCREVER_PRIVILEGIO(ByVal Username50 As String)
        Dim objecto_de_privilegio_Terceiros As New Lanrobex.PrivilegiosDaTerceiros(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim DataPasser As New Lanrobex.PrivilegiosDaTerceiros(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The instance made on the line above is replaced by the object this lookup returns.
        DataPasser = objecto_de_privilegio_Terceiros.BUSCAR_POR_USERNAME(Username50)

        ' The master box is set after these three, so if its state changes, its CheckedChanged
        ' handler overwrites the three values just loaded.
        selectordD01.Checked = DataPasser.D01_Gerir_Clientes
        SelectorD02.Checked = DataPasser.D02_Gerir_Fornecedores
        selectorD03.Checked = DataPasser.D03_Gerir_Terceiros_avancado
        ' This box has no column of its own: ticking or clearing it sets the three D boxes, which
        ' ACTUALIZAR saves.
        selectorA00SuperGestorRh.Checked = DataPasser.D00_VENDA_FULL
    End Sub

    Private Sub selectorA00SuperGestorRh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorA00SuperGestorRh.CheckedChanged
        selectordD01.Checked = selectorA00SuperGestorRh.Checked
        SelectorD02.Checked = selectorA00SuperGestorRh.Checked
        selectorD03.Checked = selectorA00SuperGestorRh.Checked
    End Sub

    ''' <summary>
    ''' Saves silently each time the form passes validation.
    ''' </summary>
    Private Sub FzPrivVendas_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Validated
        ACTUALIZAR_TODOS_PRIVILEGIOS(rodapeUsername.Text, False)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ACTUALIZAR_TODOS_PRIVILEGIOS(rodapeUsername.Text, False)

    End Sub
End Class
