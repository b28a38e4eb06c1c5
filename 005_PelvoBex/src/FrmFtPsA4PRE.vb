' Lets the user pick a client and a service category from two auto-completing combo boxes, and
' shows the code of each choice in footer labels. Load fills both lists. Each selection change
' looks up the matching code by the displayed name. Each add button opens a registration dialog
' modally, refills its list, then takes the name and code from String_do_momento and
' Codigo_do_momento.
Imports Lanrobex

Public Class FrmFtPsA4PRE
    ''' <summary>
    ''' One category service is created with the form and shared by the list refill and the code
    ''' lookup.
    ''' </summary>
    Dim cc As New CategoriaServico(dalbenia.String_de_Conexao)
    Private Sub LISTAR_CLIENTES()

        ' Items and the autocomplete source are both cleared first, so refilling after adding a
        ' client doesn't duplicate names.
        comboCliente.Items.Clear()
        comboCliente.AutoCompleteCustomSource.Clear()
        Dim lista As New List(Of String)

        Dim cliente As New Cliente(dalbenia.String_de_Conexao, "Cliente")
        lista = cliente.LISTAR_NOMES_DE_CLINTES

        For Each item As String In lista
            comboCliente.Items.Add(item)
            comboCliente.AutoCompleteCustomSource.Add(item)

        Next

    End Sub

    Private Sub LISTAR_CATEGORIA_DE_SERVOCOS()

        comboTipoServico.Items.Clear()
        comboTipoServico.AutoCompleteCustomSource.Clear()
        Dim lista As New List(Of String)

        lista = cc.LISTAR_NOME_DE_CATEGORIA_Activas
        For Each item As String In lista
            comboTipoServico.Items.Add(item)
            comboTipoServico.AutoCompleteCustomSource.Add(item)

        Next

    End Sub
    Private Sub BUSCAR_E_CARREGAR()

    End Sub
    Private Sub cadastrar_novo()

    End Sub
    Private Sub FrmFtPsA4PRE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer holding the code labels is visible only while the SIGE_Estamos_em_teste flag
        ' is true.
        Rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        LISTAR_CLIENTES()
        LISTAR_CATEGORIA_DE_SERVOCOS()
        BUSCAR_E_CARREGAR()
    End Sub

    Private Sub comboCliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCliente.SelectedIndexChanged

        Dim cliente As New Cliente(dalbenia.String_de_Conexao, "Cliente")
        ' The code is found by the combo's text, so it depends on the exact displayed name.
        rodapeCodigoCliente.Text = cliente.BUSCAR_CODIGO_DE_UM_CLIENTE_POR_NOME(comboCliente.Text)
        ' The comparison is upper-cased, so "padrão" also matches. Generic clients get an empty,
        ' editable nickname; any other name is copied locked, so "Maria" becomes "MARIA".
        Select Case UCase(comboCliente.Text)
            Case "PADRÃO", "CONSUMIDOR FINAL"
                textoApelido.Text = ""
                textoApelido.Enabled = True
            Case Else
                textoApelido.Text = UCase(comboCliente.Text)
                textoApelido.Enabled = False
        End Select

    End Sub

    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        cadastrar_novo()
    End Sub

    Private Sub comboTipoServico_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTipoServico.SelectedIndexChanged
        rodapeCategoriaServico.Text = cc.BUSCAR_CODIGO_DE_CATEGORIA1(comboTipoServico.Text)
    End Sub

    Private Sub botaoAddCliente_Click(sender As Object, e As EventArgs) Handles botaoAddCliente.Click
        Dim frm = New F001CliForne()
        frm.rodapeCodigoCliente.Text = "Novo"
        frm.rodapeEntidade.Text = "Cliente"
        ' ShowDialog blocks until the dialog closes, so the refill below runs afterwards. The form
        ' is disposed explicitly because closing a modal dialog doesn't dispose it.
        frm.ShowDialog()
        frm.Dispose()

        LISTAR_CLIENTES()
        ' After the refill, the combo and code label take whatever String_do_momento and
        ' Codigo_do_momento hold once the dialog closes.
        comboCliente.Text = String_do_momento
        rodapeCodigoCliente.Text = Codigo_do_momento

    End Sub

    Private Sub botaoAddCatServ_Click(sender As Object, e As EventArgs) Handles botaoAddCatServ.Click
        Dim frm = New frmGeralCategoriaServico13()
        frm.rodapeCodigoCategoria.Text = "Novo"
        frm.ShowDialog()
        frm.Dispose()

        LISTAR_CATEGORIA_DE_SERVOCOS()

        ' Same refill-then-select pattern as for clients, applied to service categories.
        comboTipoServico.Text = String_do_momento
        rodapeCategoriaServico.Text = Codigo_do_momento
    End Sub

    Private Sub btaoCancelar_Click(sender As Object, e As EventArgs) Handles btaoCancelar.Click
        Me.Close()
    End Sub
End Class
