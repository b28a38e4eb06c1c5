''' <summary>
''' The users' manager: lists the users; adds one (user name, full name, password, type) or changes the
''' one picked in the list (an empty password keeps his own), activates or deactivates him, and grants
''' his type the rights the menus read (DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO).
''' </summary>
Public Class FrmUtilizadores
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
    Public ReadOnly rodapeEstamosEmTeste As ToolStripStatusLabel = ETIQUETA("rodapeEstamosEmTeste")
    Public ReadOnly rodapeEntidade As ToolStripStatusLabel = ETIQUETA("rodapeEntidade")

    Private ReadOnly textoNomeDeUsuario As New TextBox With {.Name = "textoNomeDeUsuario", .Dock = DockStyle.Top}
    Private ReadOnly textoNomeCompleto As New TextBox With {.Name = "textoNomeCompleto", .Dock = DockStyle.Top}
    Private ReadOnly textoSenha As New TextBox With {.Name = "textoSenha", .UseSystemPasswordChar = True, .Dock = DockStyle.Top}
    Private WithEvents comboTipo As New ComboBox With {.Name = "comboTipo", .Dock = DockStyle.Top}
    Private ReadOnly selectorActivo As New CheckBox With {.Name = "selectorActivo", .Text = "Activo", .Checked = True, .Dock = DockStyle.Top}
    Private WithEvents botaoGravar As New Button With {.Name = "botaoGravar", .Text = "Gravar utilizador", .Dock = DockStyle.Top}
    Private ReadOnly listaDireitos As New CheckedListBox With {.Name = "listaDireitos", .CheckOnClick = True, .Dock = DockStyle.Fill}
    Private WithEvents botaoGravarDireitos As New Button With {.Name = "botaoGravarDireitos", .Text = "Gravar os direitos do tipo", .Dock = DockStyle.Bottom}

    Private Sub FrmUtilizadores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Utilizadores"
        Size = New Size(900, 560)
        Dim Ficha As New Panel With {.Dock = DockStyle.Right, .Width = 300}
        ' The list is first in the collection because Fill is laid out last and takes whatever
        ' space the top and bottom controls leave. The top-docked items are listed in reverse of
        ' their order on screen.
        Ficha.Controls.AddRange(New Control() {listaDireitos, New Label With {.Text = "Direitos do tipo:", .Dock = DockStyle.Top}, botaoGravarDireitos,
                                               botaoGravar, selectorActivo, comboTipo, New Label With {.Text = "Tipo:", .Dock = DockStyle.Top},
                                               textoSenha, New Label With {.Text = "Senha:", .Dock = DockStyle.Top},
                                               textoNomeCompleto, New Label With {.Text = "Nome completo:", .Dock = DockStyle.Top},
                                               textoNomeDeUsuario, New Label With {.Text = "Nome de utilizador:", .Dock = DockStyle.Top}})
        Controls.Add(Ficha)
        ' Tabela comes from the base form and is not declared WithEvents here, so its click is
        ' wired by hand.
        AddHandler Tabela.CellClick, AddressOf Tabela_CellClick
        ' The rights list is filled once, at load; LISTAR refreshes the grid and the types but not
        ' this list.
        listaDireitos.Items.AddRange(DireitosDoUsuario.LISTAR_TODOS(rodapeStringDeConexao.Text).ToArray())
        LISTAR()
    End Sub

    Private Sub LISTAR()
        MOSTRAR(rodapeStringDeConexao.Text, "SELECT U.NomeDeUsuario, U.NomeCompleto, T.Designacao, U.Estado FROM Tb00Utilizadores AS U LEFT JOIN Tb00TiposDeUtilizadores AS T ON T.CodigoTipoUtilizador = U.CodigoTipoUtilizador ORDER BY U.NomeCompleto")
        ' The combo's text is kept across the clear, so a type being typed survives the reload.
        Dim Tipo As String = comboTipo.Text
        comboTipo.Items.Clear()
        comboTipo.Items.AddRange(Utilizador.LISTAR_TIPOS(rodapeStringDeConexao.Text).ToArray())
        comboTipo.Text = Tipo
    End Sub

    ''' <summary>
    ''' The user picked in the list fills the fields, his type's rights ticked.
    ''' </summary>
    Private Sub Tabela_CellClick(sender As Object, e As DataGridViewCellEventArgs)
        ' A click on the header row gives a RowIndex of -1.
        If e.RowIndex < 0 Then Exit Sub
        ' Column 0 is NomeDeUsuario and column 3 is Estado, in the order of LISTAR's SELECT.
        ' Reordering that query breaks both lookups.
        Dim Este As Utilizador = Utilizador.BUSCAR_UM_UTILIZADOR(rodapeStringDeConexao.Text, CStr(Tabela.Rows(e.RowIndex).Cells(0).Value))
        textoNomeDeUsuario.Text = Este.NomeDeUsuario
        textoNomeCompleto.Text = Este.NomeCompleto
        ' The stored password is never shown, and an empty box on save is what keeps it.
        textoSenha.Text = ""
        ' Setting the text raises TextChanged, which ticks the rights of his type.
        comboTipo.Text = Este.NomeCategoria
        ' "" & turns a null Estado into text. Any value other than Utilizador.Inactivo, empty
        ' included, ticks Activo.
        selectorActivo.Checked = "" & Tabela.Rows(e.RowIndex).Cells(3).Value <> Utilizador.Inactivo
    End Sub

    Private Sub comboTipo_TextChanged(sender As Object, e As EventArgs) Handles comboTipo.TextChanged
        ' A text that is not one of the items, such as a half-typed name, gives no code, and every
        ' right is then unticked.
        Dim Codigo As Object = If(comboTipo.Items.Contains(comboTipo.Text), Utilizador.CODIGO_DO_TIPO(rodapeStringDeConexao.Text, comboTipo.Text), Nothing)
        Dim DoTipo As List(Of String) = If(Codigo Is Nothing, New List(Of String), DireitosDoUsuario.LISTAR_DA_CATEGORIA(rodapeStringDeConexao.Text, CStr(Codigo)))
        For i As Integer = 0 To listaDireitos.Items.Count - 1
            ' Rights are matched by their text, so the names in listaDireitos must equal those
            ' LISTAR_DA_CATEGORIA returns.
            listaDireitos.SetItemChecked(i, DoTipo.Contains(CStr(listaDireitos.Items(i))))
        Next
    End Sub

    Private Function PREENCHIDO(ByVal Preenchido50 As Boolean) As Boolean
        ' The warning appears on False, and the flag comes back so each caller can exit in one
        ' line.
        If Not Preenchido50 Then MessageBox.Show("Por favor preencha todos os campos!", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return Preenchido50
    End Function

    ''' <summary>
    ''' A new user needs a password; a type not yet known is made.
    ''' </summary>
    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        Dim St As String = rodapeStringDeConexao.Text
        ' An unknown name is taken to come back as a user whose NomeDeUsuario is Nothing.
        Dim Novo As Boolean = Utilizador.BUSCAR_UM_UTILIZADOR(St, textoNomeDeUsuario.Text.Trim).NomeDeUsuario Is Nothing
        ' A password is required only for a new user. An existing user with an empty box passes,
        ' while a new one gets the warning.
        If Not PREENCHIDO(textoNomeDeUsuario.Text.Trim <> "" And textoNomeCompleto.Text.Trim <> "" And comboTipo.Text.Trim <> "" And Not (Novo And textoSenha.Text = "")) Then Exit Sub
        If Utilizador.GRAVAR(St, textoNomeDeUsuario.Text.Trim, textoNomeCompleto.Text.Trim, textoSenha.Text, Utilizador.CODIGO_DO_TIPO(St, comboTipo.Text.Trim), selectorActivo.Checked) Then
            ' The grid is reloaded only when GRAVAR reports success, and nothing is shown here
            ' when it fails.
            LISTAR()
            MessageBox.Show("UTILIZADOR GRAVADO COM SUCESSO!", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub botaoGravarDireitos_Click(sender As Object, e As EventArgs) Handles botaoGravarDireitos.Click
        If Not PREENCHIDO(comboTipo.Text.Trim <> "") Then Exit Sub
        Dim St As String = rodapeStringDeConexao.Text
        ' The ticked rights are stored for the type, so every user of that type gets the same
        ' ones.
        DireitosDoUsuario.GRAVAR_DA_CATEGORIA(St, Utilizador.CODIGO_DO_TIPO(St, comboTipo.Text.Trim), listaDireitos.CheckedItems.Cast(Of String)())
        LISTAR()
        MessageBox.Show("DIREITOS GRAVADOS COM SUCESSO!", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
