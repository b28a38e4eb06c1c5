' Lets the user enter or edit one client address: country, province and city come from cascading
' combo boxes filled from the database, while street, door number, postal code and reference point
' are typed in. Loading lists the countries, sets the default country and province, and then fills
' the controls from a stored address unless the address id footer reads "Novo". Every edit event
' reruns VALIDAT_TUDO, which shows or hides the per-field markers and enables the save button only
' when all mandatory fields pass. Saving inserts or updates through EnderecosDeCliente, chosen by
' the same footer value, and closes the form on success.
Imports System.Data.OleDb
Imports Lanrobex.EmpresaUnica
Imports System.Security.Cryptography
Imports System.Net.Mime.MediaTypeNames
Imports Lanrobex

Public Class F001EnderecoDeClientes
    Dim Total_de_Campos_Obrigatorios_Existentes As Int32 = 5
    ''' <summary>
    ''' Number of mandatory fields (country, province, street, door, city) that failed the last
    ''' validation. It is reset to zero at the start of VALIDAT_TUDO, and it alone decides whether
    ''' saving is allowed.
    ''' </summary>
    Dim Total_de_Campos_Obrigatorios_Vazios As Int32 = 5
    Dim Total_de_Campos_Opcionais_Existentes As Int32 = 2
    ''' <summary>
    ''' Failures of the optional fields (reference point, postal code) are counted and marked but do
    ''' not block saving.
    ''' </summary>
    Dim Total_de_Campos_Opcionais_Vazios As Int32 = 2
    Dim dd As New Pacote(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Runs all seven checks on every call, not just the changed field, so the markers and the save
    ''' button reflect the whole form. Each failing check adds one to its counter and shows its
    ''' marker. Example: an empty street and a bad postal code give 1 mandatory and 1 optional
    ''' failure, so the button is disabled and False is returned.
    ''' </summary>
    Private Function VALIDAT_TUDO() As Boolean


        ' Reset before counting. Without it, failures would pile up across calls and the button
        ' could stay disabled after the fields were corrected.
        Total_de_Campos_Obrigatorios_Vazios = 0
        Total_de_Campos_Opcionais_Vazios = 0

        If Torvalor.Validar.NomeDePais(comboPais.Text) Then
            validaPais.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaPais.Visible = True
        End If

        ' The province is only checked for being non-empty, while the other fields go through
        ' Torvalor.Validar.
        If comboProvincia.Text <> "" Then
            validaProvincia.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaProvincia.Visible = True
        End If

        If Torvalor.Validar.NomeRua(textoNomeDaRua.Text) Then
            validaRua.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaRua.Visible = True
        End If

        If Torvalor.Validar.NumeroPorta(textoNumeroDaPorta.Text) Then
            validaPorta.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaPorta.Visible = True
        End If

        If Torvalor.Validar.NomeDeCidade(comboCidade.Text) Then
            validaCidade.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaCidade.Visible = True
        End If

        If Torvalor.Validar.Endereco_ou_morada(textoPontoDeReferencia.Text) Then
            validaReferencia.Visible = False
        Else
            Total_de_Campos_Opcionais_Vazios += 1
            validaReferencia.Visible = True
        End If

        If Torvalor.Validar.CodigoPostal(textoCodigoPostal.Text) Then
            validaPostal.Visible = False
        Else
            Total_de_Campos_Opcionais_Vazios += 1
            validaPostal.Visible = True
        End If

        ' Only mandatory failures count here. With none, the button is enabled even if both
        ' optional markers are showing.
        If Total_de_Campos_Obrigatorios_Vazios <= 0 Then
            botaoGravar.Enabled = True
            Return True
        Else
            botaoGravar.Enabled = False
            Return False
        End If

    End Function
    ''' <summary>
    ''' Replaces the province list with the provinces of the named country, looked up by name rather
    ''' than by code.
    ''' </summary>
    Private Sub LISTAR_PROVINCIAS(ByVal NomePais50 As String)
        Dim ListaNomesDeProvincias As New List(Of String)
        Dim MinhasProvincias As New Torvalor.UniversalForms.Provincia(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ListaNomesDeProvincias = MinhasProvincias.LISTAR_TODOS_NOMES_DE_PROVINCIAS_DESTE_PAIS_POR_NOME_PAIS(NomePais50)
        comboProvincia.Items.Clear()
        For Each ValorDeProvincia As String In ListaNomesDeProvincias
            comboProvincia.Items.Add(ValorDeProvincia)
        Next
    End Sub
    Private Sub LISTAR_CIDADES(ByVal NomeProvincia50 As String)
        Dim ListaNomesDeCidades As New List(Of String)
        Dim MinhasCidades As New Torvalor.UniversalForms.Cidade(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ListaNomesDeCidades = MinhasCidades.LISTAR_TODOS_NOMES_DESTA_PROVINCIA_POR_NOME_PROVINCIA(NomeProvincia50)
        comboCidade.Items.Clear()
        For Each ValorDeCidade As String In ListaNomesDeCidades
            comboCidade.Items.Add(ValorDeCidade)
        Next
    End Sub
    ''' <summary>
    ''' Fills the country list from the database. When exactly one country exists, it is selected
    ''' and locked; setting SelectedIndex raises comboPais_SelectedIndexChanged, which loads that
    ''' country's provinces.
    ''' </summary>
    Private Sub LISTAR_paises()

        Dim ListaNomesDePaises As New List(Of String)
        Dim MinhasPaises As New Torvalor.UniversalForms.Pais
        ListaNomesDePaises = Torvalor.UniversalForms.Pais.LISTAR_TODOS_NOMES(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, True)
        comboPais.Items.Clear()
        For Each ValorDepaise As String In ListaNomesDePaises
            comboPais.Items.Add(ValorDepaise)
        Next
        If ListaNomesDePaises.Count = 1 Then
            comboPais.SelectedIndex = 0
            comboPais.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Saves the address on the form. The footer rodapeIdEndereco picks the path: "NOVO" in any
    ''' letter case inserts a new address for the client in rodapeCodigoCliente, and any other value
    ''' is treated as an existing address code and updated. The form closes only on success; on
    ''' failure it stays open so the user can correct the data and retry.
    ''' </summary>
    Private Sub ADICIONAR_NOVO_CLIENTE()
        Dim ValorNomeProvincia, ValorNomeCidade, ValorNomeRua, ValorNumeroPorta, ValorNomePais, ValorCodigoDeCliente As String
        Dim ValorCodigoDeEndereco, ValorCodigoDePais, ValorCodigoDeProvincia, ValorCodigoDeCidade As String
        Dim ValorNomeDeCliente, ValorNomeDeEndereco, ValorPontoDeReferencia, ValorCodigoPostal As String

        ValorCodigoDeCliente = rodapeCodigoCliente.Text
        ValorCodigoDeEndereco = rodapeIdEndereco.Text
        ValorNomeCidade = comboCidade.Text
        ValorCodigoPostal = textoCodigoPostal.Text
        ValorNomeProvincia = comboProvincia.Text
        ValorCodigoDeCidade = comboCidade.Text
        ValorNomePais = comboPais.Text
        ValorNomeRua = textoNomeDaRua.Text
        ValorNumeroPorta = textoNumeroDaPorta.Text
        ValorNomeDeCliente = "Desconhecido"
        ValorPontoDeReferencia = textoPontoDeReferencia.Text

        ' UCase makes "Novo", "novo" and "NOVO" all take the insert path.
        If UCase(rodapeIdEndereco.Text) = "NOVO" Then
            Dim Sv = New Lanrobex.EnderecosDeCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeEntidade.Text)
            Dim SvResult As String
            SvResult = Sv.ADICIONAR(ValorCodigoDeCliente, ValorNomePais, ValorNomeProvincia, ValorNomeCidade, ValorNomeRua, ValorNumeroPorta, ValorCodigoPostal, ValorPontoDeReferencia)
            ' ADICIONAR signals success with a non-empty string and failure with an empty one.
            If SvResult <> "" Then

                Dim Msg As String = "REGISTO GRAVADO COM SUCESSO!"
                MessageBox.Show(Msg, "SIGENTA/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                Dim Msg As String = "Falha: A operação não foi bem sucedida!" & vbNewLine &
                    "Reveja os dado e tente novamente."
                MessageBox.Show(Msg, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim Sv = New Lanrobex.EnderecosDeCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeEntidade.Text)
            Dim SvResult As Boolean
            ' The update returns a Boolean instead, and it is keyed by the address code rather
            ' than the client code.
            SvResult = Sv.ACTUALIZAR1(ValorCodigoDeEndereco, ValorNomePais, ValorNomeProvincia, ValorNomeCidade, ValorNomeRua, ValorNumeroPorta, ValorCodigoPostal, ValorPontoDeReferencia)
            Dim Msg As String = "Dados actualizados com sucesso"
            If SvResult Then
                MessageBox.Show(Msg, "SIGENTA/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                Msg = "Falha: A operação não foi bem sucedida!" & vbNewLine &
                    "Reveja os dado e tente novamente."
                MessageBox.Show(Msg, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Writes the default country and province first, so a new address starts with them. Unless the
    ''' footer reads exactly "Novo", it then loads the address with the given code and overwrites
    ''' every field, including the default flag in rodapePadrao. Validation runs at the end so the
    ''' markers and save button match the shown values.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER_UM_ENDERECO_POR_CODIGO(Codigo_Fornecedor50 As String)

        comboPais.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.NOME_PAIS_PADRAO
        comboProvincia.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.NOME_PROVINCIA_PADRAO

        Dim ValorNomeDeEntidade As String = rodapeEntidade.Text
        If rodapeIdEndereco.Text <> "Novo" Then
            Dim sv = New EnderecosDeCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, ValorNomeDeEntidade)
            Dim [END] = New EnderecosDeCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, ValorNomeDeEntidade)
            [END] = sv.BUSCAR_UM_ENDERECO_POR_CODIGO(Codigo_Fornecedor50)
            textoNomeDaRua.Text = [END].Rua
            comboCidade.Text = [END].Cidade
            textoNumeroDaPorta.Text = [END].Porta
            comboProvincia.Text = [END].Provincia
            textoCodigoPostal.Text = [END].CodigoPostal
            comboPais.Text = [END].NomePais
            textoPontoDeReferencia.Text = [END].PontoDeReferencia
            rodapePadrao.Text = [END].Padrao.ToString
        Else

        End If


        VALIDAT_TUDO()

    End Sub
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)

        Dim lfrmFacilitadores = New F001CliForneCatMenu
        lfrmFacilitadores.ShowDialog()

    End Sub
    ''' <summary>
    ''' The status strip appears only when the test flag is set. Countries are listed before the
    ''' address is loaded, so any single-country auto-selection happens first and the stored or
    ''' default values are written afterwards.
    ''' </summary>
    Private Sub F001EnderecoDeClientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        LISTAR_paises()
        BUSCAR_E_ESCREVER_UM_ENDERECO_POR_CODIGO(rodapeIdEndereco.Text)
    End Sub
    ''' <summary>
    ''' The save button is enabled and disabled by VALIDAT_TUDO according to the mandatory fields.
    ''' </summary>
    Private Sub botaoGravar_Click_1(sender As Object, e As EventArgs) Handles botaoGravar.Click

        ADICIONAR_NOVO_CLIENTE()
    End Sub
    Private Sub botaoECancelar_Click(sender As Object, e As EventArgs) Handles botaoECancelar.Click

        Me.Close()
    End Sub
    ''' <summary>
    ''' Changing the country reloads its provinces by name and revalidates.
    ''' </summary>
    Private Sub comboPais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboPais.SelectedIndexChanged
        LISTAR_PROVINCIAS(comboPais.Text)
        VALIDAT_TUDO()
    End Sub
    ''' <summary>
    ''' Reloads the cities of the selected province by name and then revalidates.
    ''' </summary>
    Private Sub comboProvincia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboProvincia.SelectedIndexChanged
        Dim idprov, idprovX As String
        Dim MinhasProvincia As New Torvalor.UniversalForms.Provincia(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        idprov = MinhasProvincia.BUSCAR_CODIGO_POR_DESIGNACAO(comboProvincia.Text)
        LISTAR_CIDADES(comboProvincia.Text)
        VALIDAT_TUDO()
    End Sub

    ''' <summary>
    ''' Each text box revalidates on every change, so the markers update as the user types.
    ''' </summary>
    Private Sub textoNomeDaRua_TextChanged(sender As Object, e As EventArgs) Handles textoNomeDaRua.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoNumeroDaPorta_TextChanged(sender As Object, e As EventArgs) Handles textoNumeroDaPorta.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub comboCidade_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCidade.SelectedIndexChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoPontoDeReferencia_TextChanged(sender As Object, e As EventArgs) Handles textoPontoDeReferencia.TextChanged
        VALIDAT_TUDO()

    End Sub

    Private Sub textoCodigoPostal_TextChanged(sender As Object, e As EventArgs) Handles textoCodigoPostal.TextChanged
        VALIDAT_TUDO()

    End Sub

    ''' <summary>
    ''' Opens the city maintenance form modally with the connection string. After it closes, the
    ''' city list is reloaded for the current province so newly added cities appear at once.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Dim oForm As New Torvalor.UniversalForms.FrmCidades
        oForm.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        oForm.ShowDialog()
        LISTAR_CIDADES(comboProvincia.Text)
        VALIDAT_TUDO()

    End Sub

    ''' <summary>
    ''' Same pattern for provinces: after the modal form closes, the current country's province list
    ''' is rebuilt and the form is revalidated.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim oForm As New Torvalor.UniversalForms.FrmProvincias
        oForm.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        oForm.ShowDialog()
        LISTAR_PROVINCIAS(comboPais.Text)
        VALIDAT_TUDO()
    End Sub

    ''' <summary>
    ''' The country form gets both the main connection string and a local one built by
    ''' Lanrobex.Aplicacao. The country list is rebuilt afterwards, which may auto-select and lock a
    ''' sole country.
    ''' </summary>
    Private Sub botaoAddModelo_Click(sender As Object, e As EventArgs) Handles botaoAddModelo.Click
        Dim OForm = New Torvalor.UniversalForms.FrmPaises
        OForm.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        OForm.rodapeStringDeConexaoBDPais.Text = Lanrobex.Aplicacao.CRIAR_STRING_DE_CONEXAO_LOCAL
        OForm.ShowDialog()
        LISTAR_paises()

    End Sub
End Class
