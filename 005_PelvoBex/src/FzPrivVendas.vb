''' <summary>
''' Shows and saves the sales privileges of one user, whose username comes from the footer label
''' rodapeUsername. On load, the form reads that user's record through Lanrobex.PrivilegiosDaVenda
''' and ticks its checkboxes. Saving reads the fourteen checkboxes A01 to A14 back and passes them
''' to the same class's ACTUALIZAR. Button1 saves with a success message, and validating the form
''' saves silently. Button1 and the footer are visible only while the test flag is on.
''' </summary>
Public Class FzPrivVendas


    Private Sub FzPrivVendas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Button1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.RODAPE.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' The footer label must already hold the username when the form loads, because the lookup
        ' reads it before the user can act.
        BUESCAR_E_ESCREVER_PRIVILEGIO(Me.rodapeUsername.Text)
    End Sub

    ''' <summary>
    ''' Mostrar_SMS50 controls only the success message; a failed update always shows the warning.
    ''' </summary>
    Private Sub ACTUALIZAR_TODOS_PRIVILEGIOS(ByVal Username50 As String, ByVal Mostrar_SMS50 As Boolean)

        Dim A01 As Boolean = Me.selectorA01.Checked
        Dim A02 As Boolean = Me.SelectorA02.Checked
        Dim A03 As Boolean = Me.selectorA03.Checked
        Dim A04 As Boolean = Me.selectorA04.Checked
        Dim A05 As Boolean = Me.selectorA05.Checked
        Dim A06 As Boolean = Me.selectorA06.Checked
        Dim A07 As Boolean = Me.selectorA07.Checked
        Dim A08 As Boolean = Me.selectorA08.Checked
        Dim A09 As Boolean = Me.selectorA09.Checked
        Dim A10 As Boolean = Me.selectorA10.Checked()
        Dim A11 As Boolean = Me.selectorA11.Checked()
        Dim A12 As Boolean = Me.selectorA12.Checked
        Dim A13 As Boolean = Me.selectorA13.Checked
        Dim A14 As Boolean = Me.selectorA14.Checked
        Dim ACTUALIZAR_GERAL As Boolean

        Dim CONTROLADOR_VENDAS As New Lanrobex.PrivilegiosDaVenda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' The flags are passed by position, so their order must match ACTUALIZAR's parameters and
        ' the A01 to A14 properties read back in BUESCAR_E_ESCREVER_PRIVILEGIO.
        ACTUALIZAR_GERAL = CONTROLADOR_VENDAS.ACTUALIZAR(Username50, A01, A02, A03, A04, A05, A06, A07, A08, A09, A10, A11, A12, A13, A14)

        Select Case ACTUALIZAR_GERAL

            Case True
                ' Once the write succeeds, the footer's pending-change marker is cleared by
                ' setting its text to "False".
                Me.rodapeHouveAlteracao.Text = "False"

                If Mostrar_SMS50 = True Then
                    MessageBox.Show("Os privilégios de R. H foram actualizados!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If


            Case False

                MessageBox.Show("Não foi possível actualizar os privilégios de venda!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Select

    End Sub

    Private Sub BUESCAR_E_ESCREVER_PRIVILEGIO(ByVal Username50 As String)

        ' Both objects use the same connection string. The first only runs the query, and the
        ' second's new instance is replaced by the object that query returns.
        Dim PrivelegioVenda1, PrivegioVenda2 As New Lanrobex.PrivilegiosDaVenda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        PrivegioVenda2 = PrivelegioVenda1.BUSCAR_POR_USERNAME(Username50)

        selectorA01.Checked = PrivegioVenda2.A01_Emitir_VD
        SelectorA02.Checked = PrivegioVenda2.A02_Emitir_FR
        selectorA03.Checked = PrivegioVenda2.A03_Emitir_FT
        selectorA04.Checked = PrivegioVenda2.A04_Emitir_RE
        selectorA05.Checked = PrivegioVenda2.A05_FT_PROFORMA
        selectorA06.Checked = PrivegioVenda2.A06_Encomendas
        selectorA07.Checked = PrivegioVenda2.A07_Anular_Venda
        selectorA08.Checked = PrivegioVenda2.A08_Gerir_Produtos
        selectorA09.Checked = PrivegioVenda2.A09_Adicionar_Estoque
        selectorA10.Checked = PrivegioVenda2.A10_Exposicao0
        selectorA11.Checked = PrivegioVenda2.A11_Opcoes_avancadas
        selectorA12.Checked = PrivegioVenda2.A12_Exposicao1
        selectorA13.Checked = PrivegioVenda2.A13_Exposicao2
        selectorA14.Checked = PrivegioVenda2.A14_Exposicao3
        ' selectorA00SuperVendedor is filled from A00_VENDA_FULL but is not among the flags that
        ' ACTUALIZAR_TODOS_PRIVILEGIOS sends.
        selectorA00SuperVendedor.Checked = PrivegioVenda2.A00_VENDA_FULL

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.RODAPE.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ACTUALIZAR_TODOS_PRIVILEGIOS(Me.rodapeUsername.Text, True)

    End Sub

    Private Sub FzPrivVendas_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Validated
        ' Saves the checkbox state without showing a message, so validating the form does not
        ' prompt the user.
        ACTUALIZAR_TODOS_PRIVILEGIOS(Me.rodapeUsername.Text, False)
    End Sub
End Class
