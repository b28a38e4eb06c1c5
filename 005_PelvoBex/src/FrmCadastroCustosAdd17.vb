''' <summary>
''' A Windows Forms dialog that records an additional cost against a lot. On load it fills the
''' service combo with sub-account names listed under "75.2" and the supplier combo with names from
''' a Cliente built with "Fornecedor". Picking a supplier looks up its code by name and shows it in
''' a footer label. Saving reads the lot and sub-account codes from footer labels, parses the value,
''' and sends everything to ADICIONAR with quantity 1 and unit cost 0. The form closes only when
''' ADICIONAR returns True.
''' </summary>
Public Class FrmCadastroCustosAdd17

    ''' <summary>
    ''' Clears the list before filling it, so calling this again replaces the entries instead of
    ''' appending duplicates.
    ''' </summary>
    Private Sub CARREGAR_SUB_CONTAS()

        Dim estanciadoEmSubConta As New Lanrobex.SubContaFILHO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim listaDeSubContas As List(Of String)
        comboServico.Items.Clear()
        listaDeSubContas = estanciadoEmSubConta.LISTAR_NOMES("75.2")
        For Each i As String In listaDeSubContas
            comboServico.Items.Add(i)
        Next

    End Sub

    Private Sub LISTAR_FORNECEDORES()

        ' Follows the same clear-then-fill pattern as CARREGAR_SUB_CONTAS, but for supplier names.
        Dim estanciadoEmCliente As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Fornecedor")
        Dim listaAcessoAClientes As List(Of String)
        comboFornecedor.Items.Clear()
        listaAcessoAClientes = New List(Of String)
        listaAcessoAClientes = estanciadoEmCliente.LISTAR_NOMES_DE_CLINTES()
        For Each i As String In listaAcessoAClientes
            comboFornecedor.Items.Add(i)
        Next

    End Sub

    ''' <summary>
    ''' Sets the footer's visibility from the shared test flag, then fills both combos before the
    ''' user can pick anything.
    ''' </summary>
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CARREGAR_SUB_CONTAS()
        LISTAR_FORNECEDORES()
    End Sub

    Private Sub comboServico_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboServico.SelectedIndexChanged

    End Sub

    Private Sub comboFornecedor_SelectedIndexChanged(
        sender As System.Object,
        e As System.EventArgs) Handles comboFornecedor.SelectedIndexChanged

        Dim estanciaClientePorNome As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Fornecedor")
        ' The lookup is keyed on the combo's display text, so the code shown always follows the
        ' currently selected name.
        rodapeCodigoFornecedor.Text = estanciaClientePorNome.BUSCAR_CODIGO_DE_UM_CLIENTE_POR_NOME(comboFornecedor.Text)

    End Sub

    Private Sub botaoGravar_Click(
        sender As System.Object,
        e As System.EventArgs) Handles botaoGravar.Click


        Dim servico As String,
            lote As String,
            valor As Double,
            qde As Integer,
            custoUnitario As Double,
            codigoSubConta As String,
            numFactura As String,
            comentario As String

        ' The lot and sub-account codes come from footer labels, not from user input, and are
        ' passed on exactly as they are, even when empty.
        lote = Me.rodapeCodigoLote.Text
        servico = Me.comboServico.Text

        ' Because quantity is fixed at 1 and unit cost at 0, the whole entered value becomes the
        ' cost. For example, "150,5" under a comma-decimal culture gives valor 150.5 with qde 1.
        qde = 1
        ' The text is parsed as Double using the current culture; empty or non-numeric input
        ' shows a message here, before anything is saved.
        If Not Double.TryParse(Me.textoValor.Text, valor) Then
            MessageBox.Show(
               "Valor inválido!" & vbNewLine & "Introduza um número.",
               "Notificação",
               MessageBoxButtons.OK,
               MessageBoxIcon.Error
               )
            Return
        End If
        custoUnitario = 0
        codigoSubConta = Me.rodapeCodiDeConta.Text

        numFactura = Me.textoNumeroFactura.Text
        comentario = "Sem comentários"

        Dim estanciaEm As New Lanrobex.CustosAdicionaisDoLoteSuper(
            VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            )

        ' On False the form stays open with its entries intact, so the user can retry.
        If estanciaEm.ADICIONAR(
            lote,
            servico,
            valor,
            qde,
            custoUnitario,
            codigoSubConta,
            numFactura,
            comentario
            ) Then
            Dim notification As String
            notification = "CUSTO REGISTADO COM SUCESSO!"
            MessageBox.Show(
               notification,
               "Notificação",
               MessageBoxButtons.OK,
               MessageBoxIcon.Information
               )
            Me.Close()
        Else
            Dim notification As String
            notification = "Ñão foi possível adicionar o item!" & vbNewLine &
                            "Tente novamente."
            MessageBox.Show(
               notification,
               "Notificação",
               MessageBoxButtons.OK,
               MessageBoxIcon.Error
               )
        End If

    End Sub

    Private Sub botaoSalvar_Click_1(
        sender As System.Object,
        e As System.EventArgs) Handles botaoSalvar.Click

        ' Closes the dialog without saving anything.
        Me.Close()

    End Sub

    Private Sub contentorCentro_Paint(
        sender As System.Object,
        e As System.Windows.Forms.PaintEventArgs) Handles contentorCentro.Paint


    End Sub

End Class
