''' <summary>
''' Lets the user choose a package by name and a registrations folder, and saves both as system
''' variables. On load the combo is filled with every package name from the local register. The
''' saved "Package" code and "ServidorRegistrations" path are then read, and the code is translated
''' to its name for display. Picking a name looks up its code and writes it into the footer label,
''' which is the value the save reads. Saving writes the footer code and the text box path, and
''' reports success only when both writes return True.
''' </summary>
Public Class FzConfigBdLocal

    'listar o modulos
    Private Sub LISTAR_MODULOS()
        'limpar lista
        comboModulo.Items.Clear()
        'buscar
        Dim todos_modulos As New List(Of String)
        ' The empty list created above is replaced by the returned list, so only the returned
        ' names are added.
        todos_modulos = Lanrobex.RegistoLocal.LISTAR_TODOS_NOMES_DE_PACOTES
        'inserir
        For Each todos_modulos_pacote As String In todos_modulos
            comboModulo.Items.Add(todos_modulos_pacote)
        Next

    End Sub

    'buscar e escrever
    Private Sub BUSCAR_E_ESCREVER()
        'buscar os valores das variaveis
        'buscar o codigo do pacote(modulo escolhido)
        Dim codigo_pacote_escolhido As String _
            = Lanrobex.Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("Package")

        Dim path_registos As String = _
            Lanrobex.Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("ServidorRegistrations")

        'traduzir o codigo do pacote para o nome
        Dim nome_pacote_escolhido As String _
            = Lanrobex.RegistoLocal.BUSCAR_NOME_POR_CODIGO(codigo_pacote_escolhido)

        'ecrever propriamente dito
        rodapeCodigoModulo.Text = codigo_pacote_escolhido
        comboModulo.Text = nome_pacote_escolhido
        textoServidorDeRegistos.Text = path_registos

    End Sub

    'actualizar
    Private Sub ACTUALIZAR()
        'parametros
        'codigo
        Dim valor_package As String = rodapeCodigoModulo.Text
        Dim path_registos As String = textoServidorDeRegistos.Text
        'gravar
        Dim BUSCAR_E_GRAVAR_VALOR_PACKAGE As Boolean = Lanrobex.Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("Package", valor_package)
        ' Both writes run before the check, so a failed first write does not stop the second, and
        ' the error message does not say which one failed.
        Dim BUSCAR_E_GRAVAR_SERVIDOR_REGISTOS As Boolean = Lanrobex.Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("ServidorRegistrations", path_registos)
        ' mensagem
        If BUSCAR_E_GRAVAR_VALOR_PACKAGE And BUSCAR_E_GRAVAR_SERVIDOR_REGISTOS Then
            'sucesso
            MessageBox.Show("Definições guardadas com sucesso!", "Notificação para o Programador", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else 'erro
            MessageBox.Show("Falha ao tentara garavar!", "Notificação para o Programador", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub FzConfigBdLocal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'listar
        LISTAR_MODULOS()
        'ler e ecrever
        BUSCAR_E_ESCREVER()

    End Sub


    Private Sub botaoSalvar_Click(sender As Object, e As EventArgs) Handles botaoSalvar.Click
        'metodo de Actualizar
        ACTUALIZAR()
    End Sub

    Private Sub comboModulo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboModulo.SelectedIndexChanged
        'parametros
        Dim nome_pacote As String = comboModulo.Text
        'buscar
        Dim codigo_do_pacote As String = Lanrobex.RegistoLocal.BUSCAR_CODIGO_PACOTE_POR_NOME(nome_pacote)
        'expor
        rodapeCodigoModulo.Text = codigo_do_pacote

    End Sub

    Private Sub linkBuscar_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkBuscar.LinkClicked
        Dim objectoProcura As New FolderBrowserDialog

        ' Only OK replaces the path; cancelling leaves the current text unchanged.
        If objectoProcura.ShowDialog() = DialogResult.OK Then
            textoServidorDeRegistos.Text = objectoProcura.SelectedPath
        End If

    End Sub
End Class
