' A borderless form for opening an employee's interval. It loads the interval category names into
' a combo box, and each choice writes the matching category code into a footer label. The enter
' button reads that code, plus the employee and page codes from other footer labels, and saves the
' opening with the current time. On success it ends the whole application.
Imports Lanrobex


Public Class FrmIntervaloAbertura

    Dim intervalo80 As New IntervalosDoFuncionario(String_de_Conexao)
    Dim categoria80 As New CategoriaIntervalo(String_de_Conexao)

    Private Sub LISTAR_CATEGORIAS()
        Dim categorias As New List(Of String)
        ' The empty list created above is replaced by the one the lookup returns.
        categorias = categoria80.LISTAR_NOMES_DE_TODAS_CATEGORIAS

        ' Items are appended without clearing the combo, so this relies on being called once, from
        ' Load.
        For Each categoria In categorias
            comboTipoInscricao.Items.Add(categoria)
        Next

    End Sub


    Private Sub FrmIntervaloAbertura_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.FormBorderStyle = FormBorderStyle.None
        LISTAR_CATEGORIAS()

    End Sub

    Private Sub comboTipoInscricao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTipoInscricao.SelectedIndexChanged

        ' Each selection looks up the code by the displayed name. The footer label it fills is the
        ' only place botaoEntrar_Click reads the category from.
        Dim categoria As New CategoriaIntervalo(String_de_Conexao)
        Dim nome As String = comboTipoInscricao.Text
        Dim codigo As String = categoria.BUSCAR_CODIGO_POR_NOME(nome)
        rodapeCodigoCategoriaIntervalo.Text = codigo

    End Sub

    Private Sub botaoEntrar_Click(sender As Object, e As EventArgs) Handles botaoEntrar.Click

        Dim actionCompletedSucessfully As Boolean = False
        Dim autoPontuacaoDeHorasExtras As Boolean = AutoHoraExtra10

        Dim intervalo As New IntervalosDoFuncionario(String_de_Conexao)

        Dim dataAtual As Date = Now.Date
        Dim horaDeCadastro As Date = Date.Now

        Dim codigoFuncionario As String = rodapeCodigoFuncionario.Text
        Dim codigoCategoria As String
        Dim codigoPagina As String = rodapeCodigoPagina.Text
        Dim comentario As String

        codigoCategoria = rodapeCodigoCategoriaIntervalo.Text
        ' "Vazio" in the footer marks that no category was chosen, so nothing is saved.
        If codigoCategoria = "Vazio" Then
            MessageBox.Show("Selecione uma categoria de intervalo.",
                            "Jalnevan/Notificação",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Warning)
            Exit Sub
        End If
        comentario = textoComentario.Text
        ' The same comment text fills two parameters. The time is passed as text converted by CStr
        ' under the current culture.
        Dim dado As String = intervalo.ADICIONAR_INTERVALO(codigoCategoria,
                                                  codigoFuncionario,
                                                  comentario,
                                                  comentario,
                                                  codigoPagina,
                                                  CStr(horaDeCadastro),
                                                  autoPontuacaoDeHorasExtras,
                                                  actionCompletedSucessfully)

        ' Success is judged only by the returned string being longer than one character. On
        ' success, End stops the application rather than just closing this form.
        If dado.Length > 1 Then

            MessageBox.Show("O INTERVALOR FOI REGISTADO COMO ABERTO!",
                            "Jalnevan/Notificação",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)

            End
        Else
            MessageBox.Show("Falha ao tenta gravar os dados",
                            "Jalnevan/Notificação",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub BunifuThinButton21_Click(sender As Object, e As EventArgs) Handles BunifuThinButton21.Click

        ' Closes the form without saving anything.
        Me.Close()

    End Sub

End Class
