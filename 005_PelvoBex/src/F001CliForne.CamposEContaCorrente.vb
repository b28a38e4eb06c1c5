' Event handlers for the client form's contact, address and current-account controls. Every
' contact-field edit or combo selection reruns VALIDAT_TUDO, and the address combos cascade: a
' country refills the provinces, a province refills the cities, and a city is copied into the
' municipality box. Keystrokes in the name and taxpayer-number boxes are discarded once the footer
' flags show issued documents. The deposit link reads an amount, updates the stored balance,
' records a movement, shows a receipt and then refreshes the table and balance labels. The picture
' boxes open maintenance dialogs for countries, provinces and cities, then reload the matching
' combo.
Imports Lanrobex

Partial Public Class F001CliForne
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each change handler from here to comboMunicipio only calls VALIDAT_TUDO, so every keystroke
    ''' or selection in these fields re-evaluates the form.
    ''' </summary>
    Private Sub textoTelefone1_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoTelefone1.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoTelefone2_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoTelefone2.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoEmail_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoEmail.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoCodigoPostal_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoCodigoPostal.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoFax_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoFax.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoSite_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoSite.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoNomeContactoNaEmpresa_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoNomeContactoNaEmpresa.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoCodigoDeContas_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoCodigoDeContas.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoNomeDaEmpresa_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoNomeDaEmpresa.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoIdAutoFacturacao_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoIdAutoFacturacao.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub comboMunicipio_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboMunicipio.SelectedIndexChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub comboPais_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboPais.SelectedIndexChanged
        ' Provinces are relisted before validation runs, so VALIDAT_TUDO sees the province list
        ' for the newly chosen country.
        LISTAR_PROVINCIAS(comboPais.Text)
        VALIDAT_TUDO()
    End Sub

    Private Sub comboProvincia_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboProvincia.SelectedIndexChanged
        Dim codigoDaProvincia As String
        Dim objectoProvincia As New Torvalor.UniversalForms.Provincia(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        codigoDaProvincia = objectoProvincia.BUSCAR_CODIGO_POR_DESIGNACAO(Me.comboProvincia.Text)
        ' Cities are listed by the province's designation text as shown in the combo, not by the
        ' looked-up code.
        LISTAR_CIDADES(Me.comboProvincia.Text)

        VALIDAT_TUDO()
    End Sub

    Private Sub comboCidade_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboCidade.SelectedIndexChanged
        ' The municipality box takes the chosen city's name, so picking a city also fills the
        ' municipality before validation.
        Me.comboMunicipio.Text = Me.comboCidade.Text
        VALIDAT_TUDO()
    End Sub

    Private Sub textoDesignacao_KeyPress_1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles textoDesignacao.KeyPress
        ' The footer label's text is converted implicitly to Boolean, so it must hold text that
        ' converts, such as "True" or "False"; other text raises a conversion error.
        If Me.rodapeTemVendas.Text Then
            Dim mensagemDeErro As String = "Este cliente já tem documentos emitidos" & Chr(13) & Chr(10) &
            "Portanto, seu nome não pode ser alterado!" & Chr(13) & Chr(10) & "DEC. 312/20"

            ' Marking the keystroke handled discards it before the message appears, so the name
            ' text stays unchanged.
            e.Handled = True
            MessageBox.Show(mensagemDeErro, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub textoContribuinte_KeyPress_1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles textoContribuinte.KeyPress
        ' Both flags must be true, so a client with documents but no NIF recorded can still have a
        ' NIF typed in.
        If Me.rodapeTemVendas.Text = True And Me.rodapeTemNif.Text = True Then
            Dim mensagemDeErro As String = "Este cliente já tem documentos emitidos" & Chr(13) &
            Chr(10) & "Portanto, seu NIF não pode ser alterado!" & Chr(13) &
            Chr(10) & "DEC. 312/20"

            e.Handled = True
            MessageBox.Show(mensagemDeErro, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        CARREGAR_TABELA_DE_ENDERECOS222222()
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' The movements dialog is given the client code and entity through its footer labels
        ' before it opens modally; it is disposed once closed.
        Dim FrtClientesMovimento As New Frt01ClientesMovmto
        FrtClientesMovimento.rodapeCodigoPessoa.Text = Me.rodapeCodigoCliente.Text
        FrtClientesMovimento.rodapePessoa.Text = Me.rodapeEntidade.Text
        FrtClientesMovimento.ShowDialog()
        FrtClientesMovimento.Dispose()
    End Sub

    Private Sub botaoDeposito_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoDeposito.LinkClicked
        ' The Cliente object is built with the entity from the footer, and the balance update and
        ' the later balance read both go through it.
        Dim objectoCliente As New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Me.rodapeEntidade.Text)
        Dim codigoDoCliente As String = Me.rodapeCodigoCliente.Text

        Dim actualizarSaldo As Boolean
        ' Cancelling the prompt returns an empty string. Like any non-numeric entry, it leaves the
        ' amount at 0, which is rejected below together with negative amounts.
        Dim valorASerDepositado As String = InputBox("Informe o valor para depositar:", "Capturando o valor do depósito")

        Dim valorDoDeposito As Double = 0
        ' CType runs only after IsNumeric accepts the text; for example "abc" leaves 0 and "-20"
        ' gives -20, and both fail the next check.
        If IsNumeric(valorASerDepositado) Then valorDoDeposito = CType(valorASerDepositado, Double)
        If valorDoDeposito <= 0 Then
            MessageBox.Show("Valor inválido para depósito!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' A movement is recorded and a receipt shown only when ACTUALIZAR_SALDO reports success;
        ' otherwise only the failure message appears.
        actualizarSaldo = objectoCliente.ACTUALIZAR_SALDO(codigoDoCliente, valorDoDeposito)
        If actualizarSaldo Then
            Dim objectoMovimentoDoCliente As New MovimentoDoCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "tb01Clientes")
            Dim codigoDoMovimento As String
            Dim mensagem As String

            Dim documento As String = CodigoDocumentoDeposito80
            Dim amortizadoDoPagamento As Double = 0
            ' The movement is recorded with the fixed description "Depósito", the deposit document
            ' code, "000", the amount, zero amortised and the current user; the returned movement
            ' code is what the receipt dialog receives.
            codigoDoMovimento = objectoMovimentoDoCliente.CRIAR_MOVIMENTO_FINANCEIRO_DO_CLIENTE88880(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, codigoDoCliente,
                "Depósito", documento, "000", valorDoDeposito, amortizadoDoPagamento, EU2.USER_NAME)

            mensagem = "Depósito registado com sucesso!"
            MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Dim FrtTalaoDeDeposito As New FrtTalaoDeDeposito
            FrtTalaoDeDeposito.rodapeCodigoMovimento.Text = codigoDoMovimento
            FrtTalaoDeDeposito.ShowDialog()
            FrtTalaoDeDeposito.Dispose()

            CARREGAR_TABELA_DE_ENDERECOS222222()
            ' The balance is read back from storage after the table reload, so both labels show
            ' the stored value.
            Dim saldoActual As Double = objectoCliente.BUSCAR_SALDO_DO_CLIENTE(codigoDoCliente)

            'Saldo Actual
            Me.legendaSaldoCorrente.Text = saldoActual
            Me.rodapeSaldoCorrente.Text = saldoActual
        Else
            MessageBox.Show("Falha ao efectuar o depósito!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub comboPais_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles comboPais.KeyPress
        ' Typed characters are swallowed in the country, province and city combos, so their text
        ' changes only by list selection and stays a listed designation for the lookups.
        e.Handled = True
    End Sub

    Private Sub comboProvincia_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles comboProvincia.KeyPress
        e.Handled = True
    End Sub

    Private Sub comboCidade_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles comboCidade.KeyPress
        e.Handled = True
    End Sub

    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox3.Click
        ' More than one character of province text is needed; otherwise only the message is shown.
        If comboProvincia.Text.Length > 1 Then
            Dim codigoDaProvincia As String
            Dim objectoProvincia As New Torvalor.UniversalForms.Provincia(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' The province code resolved from its designation tells the cities dialog which
            ' province it manages.
            codigoDaProvincia = objectoProvincia.BUSCAR_CODIGO_POR_DESIGNACAO(comboProvincia.Text)

            Dim FrmCidades As New Torvalor.UniversalForms.FrmCidades
            FrmCidades.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            FrmCidades.rodapeCodigoProvinciaEmGestao.Text = codigoDaProvincia
            FrmCidades.ShowDialog()
            FrmCidades.Dispose()
            ' Cities are relisted after the dialog closes, so entries added there appear in the
            ' combo before validation.
            LISTAR_CIDADES(comboProvincia.Text)
            VALIDAT_TUDO()
        Else
            MessageBox.Show("Por favor, seleccione o país!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
        If comboPais.Text.Length > 1 Then
            Dim codigoDoPais As String

            ' Unlike Provincia, the country code comes from a shared method that takes the
            ' connection string directly.
            codigoDoPais = Torvalor.UniversalForms.Pais.BUSCAR_CODIGO_POR_DESIGNACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, comboPais.Text)
            Dim FrmProvincias As New Torvalor.UniversalForms.FrmProvincias
            FrmProvincias.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            FrmProvincias.rodapeCodigoPaisEmGestao.Text = codigoDoPais
            FrmProvincias.ShowDialog()
            FrmProvincias.Dispose()
            ' Provinces for the current country are reloaded after the dialog closes, then the
            ' form is revalidated.
            LISTAR_PROVINCIAS(comboPais.Text)
            VALIDAT_TUDO()
        Else
            MessageBox.Show("Por favor, seleccione o país!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        Dim FrmPaises As New Torvalor.UniversalForms.FrmPaises
        FrmPaises.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' The countries dialog receives a second connection string built locally by
        ' Lanrobex.Aplicacao, besides the main one.
        FrmPaises.rodapeStringDeConexaoBDPais.Text = Lanrobex.Aplicacao.CRIAR_STRING_DE_CONEXAO_LOCAL()
        FrmPaises.ShowDialog()
        FrmPaises.Dispose()
        ' Only the country list is reloaded here; unlike the province and city buttons, validation
        ' is not rerun.
        LISTAR_paises()
    End Sub

End Class
