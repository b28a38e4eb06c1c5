' When the form loads, it fills a client combo box and its autocomplete list from the data layer.
' Each selection looks up that client's code into a footer label. Continue opens the
' receipt-payment form modally, passing document type "RE" and that code, then closes this form.
' Cancel simply closes the form.
Imports Lanrobex

Public Class FrmPreRecibo

    Dim pp As New KilapiDado(dalbenia.String_de_Conexao)

    Private Sub LISTAR_CLIENTES()
        Dim lista_1 As List(Of String) = New List(Of String)

        lista_1 = pp.LISTAR_NOMES_DE_CLINTES

        ' Items are cleared before refilling so the dropdown holds only the freshly fetched names.
        comboClientes.Items.Clear()

        For Each cliente_1 As String In lista_1
            comboClientes.Items.Add(cliente_1)
            comboClientes.AutoCompleteCustomSource.Add(cliente_1)
        Next
    End Sub


    Private Sub BUSCAR_E_TETALHAR_DADOS_DO_CLIENTE(ByVal Nome_do_Cliente50 As String)
        Const Tabela_45 As String = "Cliente"

        Dim Cliente_1 As New Cliente(dalbenia.String_de_Conexao, Tabela_45)

        Dim cliente_x As New Cliente(dalbenia.String_de_Conexao, Tabela_45)

        ' The returned code lands in the footer label, which later gates continuing.
        rodapeCodigoCliente.Text = Cliente_1.BUSCAR_CODIGO_DE_UM_CLIENTE_POR_NOME(Nome_do_Cliente50)


    End Sub

    Private Sub ENTRAR_NA_TELA_DE_VENDA()

        ' Typed text must exactly match the selected item, so typing "Ana" while "Ana Silva" is
        ' selected is rejected.
        If comboClientes.Text <> "" And comboClientes.Text = CStr(comboClientes.SelectedItem) And rodapeCodigoCliente.Text <> "Vazio" Then


            Dim frmo As New FrmReciboPagamento23

            frmo.ShowInTaskbar = False
            frmo.rodapeCodigoTipoDocumento.Text = "RE"
            frmo.rodapeCodigoCliente.Text = Me.rodapeCodigoCliente.Text

            ' ShowDialog blocks until the receipt form closes; only then does this form close.
            frmo.ShowDialog()

            Me.Close()

        Else
            Dim msgbox_1 As String = "Por favor seleccione um cliente!"
            MessageBox.Show(msgbox_1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub

    Private Sub FrmPreRecibo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer is shown only when the test flag is set.
        Rodape5.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        LISTAR_CLIENTES()
    End Sub

    Private Sub comboClientes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboClientes.SelectedIndexChanged
        Me.BUSCAR_E_TETALHAR_DADOS_DO_CLIENTE(comboClientes.Text)
    End Sub

    Private Sub botaoContinuar_Click(sender As Object, e As EventArgs) Handles botaoContinuar.Click
        ENTRAR_NA_TELA_DE_VENDA()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub
End Class
