''' <summary>
''' Shows and saves one user's treasury privileges as six checkboxes. On load, the test flag decides
''' whether the save button and footer are visible, and the footer username's privileges are read
''' into the checkboxes. Saving happens through the button, with a confirmation, or silently when
''' the form is validated. Both paths use the same update routine, which writes all six flags and
''' resets the change marker on success.
''' </summary>
Public Class FzPrivTesouraria
    Private Sub FzPrivTesouraria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        RODAPE.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' The footer username must already be set when the form loads, because it selects whose
        ' privileges are read.
        BUESCAR_E_ESCREVER_PRIVILEGIO(rodapeUsername.Text)
    End Sub
    Private Sub ACTUALIZAR_TODOS_PRIVILEGIOS(ByVal Username50 As String, ByVal Mostrar_SMS50 As String)

        ' Checkbox order B01 to B06 here is the argument order passed to ACTUALIZAR.
        Dim A01_Opcoes_avancadas50_ As Boolean = selectorB01.Checked
        Dim A02_Registar50_ As Boolean = SelectorB02.Checked
        Dim B03_ver_relatorio50_ As Boolean = selectorB03.Checked
        Dim B04_ver_relatorio_mensal50_ As Boolean = selectorB04.Checked
        Dim B05_exposicao1a_ As Boolean = selectorB05.Checked
        Dim B06_nao_definido_ As Boolean = selectorB06.Checked
        ' ''CHAMAR METODO PARA ACTUALIZAR AS ACCOES DESTE PRIVILEGIADO
        Dim PRIV_VENDAS_Controler_50 As New Lanrobex.PrivilegiosDeTesouraria(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Privilegios_Actualizados50_ As Boolean = PRIV_VENDAS_Controler_50.ACTUALIZAR(Username50, A01_Opcoes_avancadas50_, A02_Registar50_, B03_ver_relatorio50_, B04_ver_relatorio_mensal50_, B05_exposicao1a_, B06_nao_definido_)
        If Privilegios_Actualizados50_ = True Then
            ' The change marker is kept as text, so it is reset to the string "False" and not to a
            ' Boolean.
            rodapeHouveAlteracao.Text = "False"
            ' The flag only hides the success message; the failure message below is always shown.
            If Mostrar_SMS50 = True Then
                Dim Mensagem_privilegios_vendas70 As String = "Os privilégios de TESOURARIA foram actualizados!"
                MessageBox.Show(Mensagem_privilegios_vendas70, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            Dim Mensagem_privilegios_vendas71 As String = "Não foi possível actualizar os privilégios de venda!"
            MessageBox.Show(Mensagem_privilegios_vendas71, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
    Private Sub BUESCAR_E_ESCREVER_PRIVILEGIO(ByVal Username50 As String)
        Dim Privilegio_50 As New Lanrobex.PrivilegiosDeTesouraria(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Preencher_privilegios50 As New Lanrobex.PrivilegiosDeTesouraria(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Preencher_privilegios50 = Privilegio_50.BUSCAR_POR_USERNAME(Username50)

        ' All six flags are read back, as all six are written on save. Field names do not follow
        ' checkbox order, so keep this mapping.
        Me.selectorB01.Checked = Preencher_privilegios50.A05_Opcoes_avancadas
        Me.SelectorB02.Checked = Preencher_privilegios50.A01_Registar
        Me.selectorB03.Checked = Preencher_privilegios50.A04_Ver_relatorio
        Me.selectorB04.Checked = Preencher_privilegios50.A02_Exposicao5
        Me.selectorB05.Checked = Preencher_privilegios50.A03_Exposicao
        Me.selectorB06.Checked = Preencher_privilegios50.A06_Exposicao2
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ACTUALIZAR_TODOS_PRIVILEGIOS(rodapeUsername.Text, True)
    End Sub

    ''' <summary>
    ''' Validation saves without a success message, so leaving the form persists any checkbox
    ''' changes.
    ''' </summary>
    Private Sub FzPrivVendas_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Validated
        ACTUALIZAR_TODOS_PRIVILEGIOS(rodapeUsername.Text, False)
    End Sub
End Class
