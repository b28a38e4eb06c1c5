''' <summary>
''' The SAF-T history: the audit files of the fiscal year typed (the current one at first) registered
''' in tb100FicheiroDeAuditoriaFiscal and not excluded, a copy of the chosen one's XML (Pasta_do_Saft/Saft&lt;code&gt;.xml, as Fz02MenuSaftDocument
''' names it) saved where the user picks, and the exclusion of a registration.
''' </summary>
Public Class Fz02MenuSaft

    ''' <summary>
    ''' Rows are cleared before the year check, so a non-numeric year leaves the grid empty instead
    ''' of keeping the previous year's rows.
    ''' </summary>
    Private Sub LISTAR()
        tabela.Rows.Clear()
        If Not IsNumeric(textoAno.Text) Then Exit Sub
        For Each R In RegistoDeSaft.LISTAR_TODOS_FICHEIROS_SAFT(CInt(textoAno.Text))
            If Not R.Excluido Then
                tabela.Rows.Add(R.Codigo_Saft, R.DataRegisto, R.DataInicio, R.DataFim, R.Mes, R.Ano, R.NomeDeUsuario, R.Comentario)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns Nothing, after a hint, when no row is current; both buttons stop on Nothing.
    ''' </summary>
    Private Function CODIGO_SELECCIONADO() As String
        If tabela.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione um registo de SAF-T.", "SAF-T", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return Nothing
        End If
        Return CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value)
    End Function

    Private Sub Fz02MenuSaft_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        textoAno.Text = CStr(Now.Year)
        LISTAR()
    End Sub

    ''' <summary>
    ''' Also handles textoAno.Leave, so leaving the year box reloads the list for whatever year was
    ''' typed.
    ''' </summary>
    Private Sub botaoActualizar_Click(sender As Object, e As EventArgs) Handles botaoActualizar.Click, textoAno.Leave
        LISTAR()
    End Sub

    Private Sub botaoExportar_Click(sender As Object, e As EventArgs) Handles botaoExportar.Click
        Dim Codigo = CODIGO_SELECCIONADO()
        If Codigo Is Nothing Then Exit Sub
        Dim Origem As String = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_do_Saft & "/Saft" & Codigo & ".xml"
        ' The existence check comes first, so a missing XML is reported before the save dialog
        ' opens.
        If Not My.Computer.FileSystem.FileExists(Origem) Then
            MessageBox.Show("O ficheiro " & Origem & " não existe.", "SAF-T", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Using Dialogo As New SaveFileDialog
            Dialogo.FileName = "Saft" & Codigo & ".xml"
            Dialogo.Filter = "XML|*.xml"
            If Dialogo.ShowDialog() = DialogResult.OK Then
                ' The True argument lets the copy replace a file already at the chosen path.
                My.Computer.FileSystem.CopyFile(Origem, Dialogo.FileName, True)
            End If
        End Using
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        Dim Codigo = CODIGO_SELECCIONADO()
        If Codigo Is Nothing Then Exit Sub
        If MessageBox.Show("Excluir o registo de SAF-T " & Codigo & "?", "SAF-T", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        ' The list reloads only when EXCLUIR reports success; on False the grid is left unchanged
        ' and no message is shown.
        If RegistoDeSaft.EXCLUIR(Codigo) Then
            LISTAR()
        End If
    End Sub
End Class
