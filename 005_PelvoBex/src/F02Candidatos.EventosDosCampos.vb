' Event handlers for the candidate form's input fields. Every text, date and list change reruns
' validat_tudo, so validation follows each edit. The name and BI fields also change colour when
' another record already uses the same value. Two link labels open modal dialogs for managing
' training areas and employee categories, then reload the matching list once the dialog closes.
' KeyPress handlers on the combo boxes discard typed characters, so those fields change only
' through their lists.
Imports System.Windows.Forms
Imports Lanrobex
Imports torvalor.universalforms


Partial Public Class F02Candidatos
    Inherits System.Windows.Forms.Form

    Private Sub textoNome_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoNome.TextChanged
        validat_tudo()
        ' The record code in rodapeCodigoFuncionario is passed so the current record is not
        ' counted against itself. A True from the lookup means some other record shares this name,
        ' and Not turns that into liberado being False.
        Dim liberado As String = Not dd.EXISTE_ALGUEM_COM_ESTE_NOME_ALEM_DESTE(rodapeCodigoFuncionario.Text, textoNome.Text)
        If liberado Then
            textoNome.ForeColor = Color.Black
        Else
            ' Red marks a duplicate name. The field text is kept as typed, and only its colour
            ' changes.
            textoNome.ForeColor = Color.Red
        End If
    End Sub

    Private Sub textoPai_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoPai.TextChanged
        validat_tudo()
    End Sub

    Private Sub textoMae_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoMae.TextChanged
        validat_tudo()
    End Sub

    Private Sub comboGenero_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboGenero.SelectedIndexChanged
        validat_tudo()
    End Sub

    Private Sub textoEstadoCivil_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles textoEstadoCivil.SelectedIndexChanged
        validat_tudo()
    End Sub

    Private Sub textoBi_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoBi.TextChanged
        validat_tudo()
        ' This is the same duplicate test as for the name, keyed on the BI text and excluding the
        ' record in rodapeCodigoFuncionario.
        Dim liberado As String = Not dd.EXISTE_ALGUEM_COM_ESTE_BI_ALEM_DESTE(rodapeCodigoFuncionario.Text, textoBi.Text)
        If liberado Then
            textoBi.ForeColor = Color.Black
        Else
            textoBi.ForeColor = Color.Red
        End If
    End Sub

    Private Sub textoDataBi_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoDataBi.ValueChanged
        validat_tudo()
    End Sub

    Private Sub comboProvinciaBI_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboProvinciaBI.SelectedIndexChanged
        validat_tudo()
    End Sub

    Private Sub textoMorada_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoMorada.TextChanged
        validat_tudo()
    End Sub

    Private Sub comboMunicipio_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboMunicipio.SelectedIndexChanged
        validat_tudo()
    End Sub

    Private Sub textoTelefone_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoTelefone.TextChanged
        validat_tudo()
    End Sub

    Private Sub textoEmail_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoEmail.TextChanged
        validat_tudo()
    End Sub

    Private Sub textoAreaFormacao_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs) Handles textoAreaFormacao.SelectedIndexChanged
        validat_tudo()
    End Sub

    Private Sub textoNivelAcademico_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles textoNivelAcademico.SelectedIndexChanged
        validat_tudo()
    End Sub

    Private Sub textoObservacao_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoObservacao.TextChanged
        validat_tudo()
    End Sub

    Private Sub botaoGerirAreas_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoGerirAreas.LinkClicked
        Dim rrr As New FrmUniversalmente
        ' The generic editing form learns which table to edit and which connection string to use
        ' through its footer text boxes. Both are set before ShowDialog so they are in place when
        ' it opens.
        rrr.rodapeNomeTabela.Text = "tb02AreasDeFormacao"
        rrr.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        rrr.ShowDialog()
        ' ShowDialog blocks until the editor closes, so this reload picks up any areas added or
        ' changed in it.
        LISTAR_AREAS_DE_FORMACAO()
    End Sub

    Private Sub botaoGerirCategoria_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoGerirCategoria.LinkClicked
        Dim jj As New Frm02Categoria04
        jj.ShowDialog()
        ' Categories are reloaded before the combo text is set, so the list reflects any changes
        ' made in the dialog.
        CARREGAR_CATEGORIAS_DE_FUNCIONARIOS()
        ' String_do_momento carries a value back from the dialog. The combo is left alone when
        ' that value is "VAZIO" in any letter case, or is empty.
        If Not UCase(String_do_momento) = "VAZIO" And Not UCase(String_do_momento) = "" Then
            Me.ComboCategorias.Text = String_do_momento
        End If
    End Sub


    Private Sub comboGenero_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles comboGenero.KeyPress
        ' Marking the key as handled drops typed characters, so the combo's text can only change
        ' by picking from its list. The other KeyPress handlers below do the same for their
        ' combos.
        e.Handled = True
    End Sub

    Private Sub textoEstadoCivil_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoEstadoCivil.KeyPress
        e.Handled = True
    End Sub

    Private Sub comboProvinciaBI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles comboProvinciaBI.KeyPress
        e.Handled = True
    End Sub

    Private Sub comboProvincia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles comboProvincia.KeyPress
        e.Handled = True
    End Sub

    Private Sub comboMunicipio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles comboMunicipio.KeyPress
        e.Handled = True

    End Sub

    Private Sub textoAreaFormacao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoAreaFormacao.KeyPress
        e.Handled = True
    End Sub

    Private Sub ComboCategorias_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboCategorias.KeyPress
        e.Handled = True
    End Sub

    Private Sub textoNivelAcademico_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoNivelAcademico.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Edits to the naturalidade field rerun validation like the other fields.
    ''' </summary>
    Private Sub textoNaturalidade_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoNaturalidade.TextChanged
        validat_tudo()
    End Sub


End Class
