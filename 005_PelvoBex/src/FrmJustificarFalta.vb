' Shows an employee's absence justification request and lets HR approve or reject it. On load, the
' employee and page codes are read from the footer labels, and the employee's stored request and
' any earlier HR comment are loaded into the two text boxes. Saving requires one of the two radio
' buttons to be chosen, and that choice becomes the Boolean decision passed to JUSTIFICAR_FALTA.
' The form closes on success or cancel and stays open after a failure.
Imports FacturacaoElectronica

Public Class FrmJustificarFalta

    Private Sub Panel4_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel4.Paint

    End Sub


    ''' <summary>
    ''' The employee and page codes come from the footer labels, so those labels must be filled
    ''' before the form loads; their text is readable even when the footer is hidden.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER_OS_DADOS()
        Dim Codigo_do_funcionario As String = rodapeCodigoFuncionario.Text
        Dim Codigo_da_pagina As String = rodapeCodigoPagina.Text

        Dim ObjAssinaturaNoLivro As New Lanrobex.AssinaturaDoLivroDePontos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Assinante As New Lanrobex.FuncionarioAssinante(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Assinante = ObjAssinaturaNoLivro.BUSCAR_ASSINATURA_DE_UM_FUNCIONARIO(Codigo_da_pagina, Codigo_do_funcionario)

        Dim Pedido As New Lanrobex.FuncionarioListaDeFaltas01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim pedido_ As New Lanrobex.FuncionarioListaDeFaltas01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Replaces the empty instance with the stored request found by employee and page code; its
        ' two descriptions fill the comment boxes below.
        Pedido = pedido_.BUSCAR_UMA_ASSINATURA(Codigo_do_funcionario,
        Codigo_da_pagina)

        textoCometarioFuncionario.Text = Pedido.JustificacaoSolicitadaDescricao
        textoComentarioRH.Text = Pedido.JustificaoVistaDADescricao

    End Sub

    Private Sub FrmJustificarFalta_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The footer that carries the codes is shown only in test mode.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste


        ' Runs after the visibility step, so the form opens already filled.
        BUSCAR_E_ESCREVER_OS_DADOS()

    End Sub
    Private Sub JUSTIFICAR_FALTA_MESMO()
        ' If neither option is chosen, nothing is saved and an error prompt is shown.
        If RadioButton1.Checked = True Or RadioButton2.Checked = True Then
            ' RadioButton2 (authorised) gives True and RadioButton1 (rejected) gives False.
            Dim justificacao As Boolean = RadioButton2.Checked
            Dim Codigo_do_funcionario As String = rodapeCodigoFuncionario.Text
            Dim Codigo_da_pagina As String = rodapeCodigoPagina.Text
            Dim JustificacaoVistaDADescricao As String = textoComentarioRH.Text
            ' A fixed page note is always sent with this call.
            Dim Nota_de_pagina As String = "Vazio"
            Dim ObjAssinaturaNoLivro As New Lanrobex.AssinaturaDoLivroDePontos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            '    EXECUTA A ALTERAÇÂO

            If ObjAssinaturaNoLivro.JUSTIFICAR_FALTA(Codigo_do_funcionario,
         Codigo_da_pagina,
       justificacao,
         JustificacaoVistaDADescricao,
         Nota_de_pagina) = True Then
                MessageBox.Show("" + "INFORMAÇÃO REGISTADA COM SUCESSO!",
                       "JALNEVAN/Confirmação",
                       MessageBoxButtons.OK,
                       MessageBoxIcon.Information)

                Me.Close()
            Else
                MessageBox.Show("" + "Não foi possível concluir a operação!",
                "JALNEVAN/Confirmação",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            End If
        Else
            MessageBox.Show("" + "Por favor, escolha uma opção!",
                            "JALNEVAN/Confirmação",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub botaoCancelar_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub botaoGravar_Click(sender As System.Object, e As System.EventArgs) Handles botaoGravar.Click
        JUSTIFICAR_FALTA_MESMO()
    End Sub

    Private Sub GroupBox2_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub textoCometarioFuncionario_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoCometarioFuncionario.TextChanged

    End Sub

    Private Sub GroupBox1_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ' Either decision enables the HR comment box and changes the group box title to ask why
        ' that decision was made.
        textoComentarioRH.Enabled = True
        GroupBox2.Text = "Porque o pedido foi Autorizado?"
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        textoComentarioRH.Enabled = True
        GroupBox2.Text = "Porque o pedido foi indeferido?"
    End Sub

    Private Sub StatusStrip1_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles rodape.ItemClicked

    End Sub
End Class
