' Back end of the employee form: it loads an employee into the controls, keeps the form's
' validation current as fields change, saves a new or edited record, deletes one, and opens
' related child forms. Hidden footer labels hold the state the handlers share.
' rodapeCodigoFuncionario holds the employee code or the marker "Novo", the other rodape labels
' hold the codes and age limits that match the visible names, and rodapeCaminhoDaFoto holds
' "Vazio" until a photo file is picked. Almost every change handler re-runs VALIDAT_TUDO, so
' Total_de_Campos_Obrigatorios_Vazios is current when botaoAdicionar reads it. The dialogs that
' add categories, functions or training areas hand a chosen name back through
' Moduloteste.String_do_momento.
Imports System.Data.SqlClient
Imports PelvoBex.VARIAVEIS_DE_CONEXAO
Imports Torvalor.UniversalForms
Imports Lanrobex

Partial Public Class Frm02Funcionario
    Inherits Form


#Region "CRUD"

#Region "ADICIONAR OU ACTUALIZAR O REGISTO"

    ''' <summary>
    ''' Gathers every field from the form and either adds or edits the record, depending on whether
    ''' rodapeCodigoFuncionario reads "Novo" in any letter case. The codes for category, function
    ''' and bank come from the hidden rodape labels that the combo handlers fill, not from the
    ''' visible combo text. Optional fields that are blank are stored as "Vazio", and
    ''' BUSCAR_E_ESCRVER_UM_FUNCIONARIO turns the stored account and IBAN back into blanks when it
    ''' displays them.
    ''' </summary>
    Private Sub GRAVAR_OS_DADOS()
        ' Today's date is the one passed to both the add and the edit call.
        Dim DataDeHoje_Gravar = Now.Date.Date

        Dim DataActual_nas_string = textoDatanascimento.Text
        Dim DataActual_nasc As Date
        ' The text is converted to Date implicitly. Text that cannot be read as a date throws
        ' here, before anything is written, and the same applies to the identity-card date below.
        DataActual_nasc = DataActual_nas_string

        Dim DataActualBi_string = textoDataBi.Text
        Dim DataActual_Bi As Date
        DataActual_Bi = DataActualBi_string

        ' The current user's name is stored with the record as the code of the user who saved it.
        Dim Codigo_Utilizador_Gravar = EU2.USER_NAME

        Dim Codigo_Categoria_Gravar = rodapeCodigoCategoriFuncionario.Text
        Dim Funcao_Gravar = rodapeCodigoFuncao.Text

        Dim Codigo_do_Nivel_de_Sistema_Gravar = 1

        Dim Nome_Completo_Gravar = textoNome.Text
        Dim Nome_do_Pai_Gravar = textoPai.Text
        Dim Nome_da_Mae_Gravar = textoMae.Text
        Dim Genero_Gravar = comboGenero.Text
        Dim Estado_Civil_Gravar = comboEstadoCivil.Text

        Dim BI_Gravar = textoBi.Text
        Dim Local_BI_Gravar = textoLocalBi.Text
        Dim Naturalidade_Gravar = textoNaturalidade.Text

        Dim Codigo_Pais_Gravar = comboPais.Text
        Dim Codigo_Municipio_Gravar = comboMunicipios.Text
        Dim Codigo_Provincia_Gravar = comboProvincia.Text

        Dim Codigo_Nivel_Academico_Gravar = comboNivelAcademico.Text
        Dim Codigo_Regime_de_Trabalho_Gravar = "Vazio"
        Dim Codigo_Funcao_Gravar = "Vazio"
        Dim Codigo_Area_de_Formacao_Gravar As String
        Dim Area_de_Formacao_Gravar = comboAreaFormacao.Text
        ' The combo shows the name of the training area, and the record stores its code, so the
        ' code is looked up by that name in tb02AreasDeFormacao.
        Codigo_Area_de_Formacao_Gravar = TabelaUniversalmente.BUSCAR_CODIGO_POR_DESIGNACAO(dalbenia.String_de_Conexao, "tb02AreasDeFormacao", Area_de_Formacao_Gravar)

        Dim Morada_Gravar = textoMorada.Text
        Dim Telefone_Gravar = textoTelefone.Text

        Dim Email_Gravar = textoEmail.Text

        Dim Estado_Salarial_Gravar As String
        Estado_Salarial_Gravar = comboEstadoSalarial.Text
        ' A record that has never been saved always gets the salary state "Regular", whatever the
        ' disabled combo shows.
        If UCase(rodapeCodigoFuncionario.Text) = "NOVO" Then
            Estado_Salarial_Gravar = "Regular"
        End If

        Dim Codigo_Funcionario_Gravar As String
        Dim Codigo_Banco_Gravar = rodapeCodigoDoBanco.Text
        Dim Conta_bancaria_Gravar = textoConta.Text
        Dim IBAN_Gravar = textoIbam.Text

        ' Each blank optional value is replaced with the "Vazio" placeholder before saving, so the
        ' record keeps a value instead of an empty string.
        If Codigo_Nivel_Academico_Gravar = "" Then
            Codigo_Nivel_Academico_Gravar = "Vazio"
        End If
        If Codigo_Regime_de_Trabalho_Gravar = "" Then
            Codigo_Regime_de_Trabalho_Gravar = "Vazio"
        End If
        If Morada_Gravar = "" Then
            Morada_Gravar = "Vazio"
        End If
        If Codigo_Funcao_Gravar = "" Then
            Codigo_Funcao_Gravar = "Vazio"
        End If
        If Telefone_Gravar = "" Then
            Telefone_Gravar = "Vazio"
        End If
        If Email_Gravar = "" Then
            Email_Gravar = "Vazio"
        End If
        If Codigo_Pais_Gravar = "" Then
            ' A blank nationality defaults to "Angolana" rather than to "Vazio".
            Codigo_Pais_Gravar = "Angolana"
        End If
        If Conta_bancaria_Gravar = "" Then
            Conta_bancaria_Gravar = "Vazio"
        End If
        If IBAN_Gravar = "" Then
            IBAN_Gravar = "Vazio"
        End If

        Codigo_Funcionario_Gravar = ""
        If UCase(rodapeCodigoFuncionario.Text) = "NOVO" Then
            ' The string returned by the add call is kept as the new employee's code and is used
            ' as the key when the photo is written.
            Codigo_Funcionario_Gravar = dd.ADICIONAR(Nome_Completo_Gravar, Nome_do_Pai_Gravar, Nome_da_Mae_Gravar, Genero_Gravar, Estado_Civil_Gravar, DataActual_nasc,
                                      BI_Gravar, DataActual_Bi, Local_BI_Gravar, Naturalidade_Gravar, Codigo_Municipio_Gravar, Codigo_Provincia_Gravar,
                                      Codigo_Area_de_Formacao_Gravar, Codigo_Nivel_Academico_Gravar, Codigo_Regime_de_Trabalho_Gravar, DataDeHoje_Gravar,
                                      Codigo_Utilizador_Gravar, Codigo_Funcao_Gravar, Codigo_Categoria_Gravar, Funcao_Gravar, Codigo_do_Nivel_de_Sistema_Gravar,
                                      Morada_Gravar, Telefone_Gravar, Email_Gravar, Codigo_Pais_Gravar, Codigo_Banco_Gravar, Conta_bancaria_Gravar, IBAN_Gravar)
            ' rodapeCaminhoDaFoto only changes from "Vazio" when botaoBuscaFoto loads a file. The
            ' photo written to the database is the image in the FotoFuncionario picture box, and
            ' the path is never read again.
            If rodapeCaminhoDaFoto.Text <> "Vazio" Then

                Dim Msg1, Msg2 As String
                Msg1 = "FUNCIONÁRIO ADICIONADO COM SUCESSO!"
                Msg2 = Msg1
                MessageBox.Show(Msg2, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The photo is written after the success message, into tb02Funcionarios, on the
                ' row whose CodigoFuncionario matches the returned code.
                FotografiaNova17.Actalizar_Foto_Num_Banco_com_quadro(dalbenia.String_de_Conexao, "tb02Funcionarios", FotoFuncionario, "CodigoFuncionario", Codigo_Funcionario_Gravar)

            Else
                Dim Msg1, Msg2 As String
                Msg1 = "FUNCIONÁRIO ADICIONADO COM SUCESSO!"
                Msg2 = Msg1
                MessageBox.Show(Msg2, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
            ' After an add, the form always closes, whether or not a photo was written.
            Me.Close()
        Else
            Dim Codigo_Funcionario_Editar = rodapeCodigoFuncionario.Text
            ' The edit call takes the same arguments as the add call plus the existing code and
            ' the salary state, and returns whether the update succeeded.
            Dim Resultado_Edicao_de_Funcionario As Boolean = dd.EDITAR(Codigo_Funcionario_Editar, Nome_Completo_Gravar, Nome_do_Pai_Gravar, Nome_da_Mae_Gravar, Genero_Gravar, Estado_Civil_Gravar, DataActual_nasc,
                                      BI_Gravar, DataActual_Bi, Local_BI_Gravar, Naturalidade_Gravar, Codigo_Municipio_Gravar, Codigo_Provincia_Gravar,
                                      Codigo_Area_de_Formacao_Gravar, Codigo_Nivel_Academico_Gravar, Codigo_Regime_de_Trabalho_Gravar, DataDeHoje_Gravar,
                                      Codigo_Utilizador_Gravar, Codigo_Funcao_Gravar, Codigo_Categoria_Gravar, Funcao_Gravar, Codigo_do_Nivel_de_Sistema_Gravar,
                                      Morada_Gravar, Telefone_Gravar, Email_Gravar, Codigo_Pais_Gravar, Codigo_Banco_Gravar, Conta_bancaria_Gravar, IBAN_Gravar, Estado_Salarial_Gravar)
            ' The photo is written and the form closed only on success. On failure the form stays
            ' open with its data, so the user can try again.
            If Resultado_Edicao_de_Funcionario = True Then
                MessageBox.Show("OS DADOS FORAM GRAVADOS COM SUCESSO!", "Actualização de dados", MessageBoxButtons.OK, MessageBoxIcon.Information)
                If rodapeCaminhoDaFoto.Text <> "Vazio" And rodapeCaminhoDaFoto.Text <> "Vazio" Then
                    FotografiaNova17.Actalizar_Foto_Num_Banco_com_quadro(dalbenia.String_de_Conexao, "tb02Funcionarios", FotoFuncionario, "CodigoFuncionario", Codigo_Funcionario_Editar)
                End If
                Me.Close()
            Else
                MessageBox.Show("OCCOREU UM ERRO NA GRAVAÇÃO!" + vbNewLine + "TENTE NOVAMENTE", "Actualização de dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

#End Region

#Region "FUNÇÕES ESPECIFICAS"

    ''' <summary>
    ''' The combo is cleared before it is filled, so calling this again after a category is added
    ''' does not duplicate entries.
    ''' </summary>
    Private Sub CARREGAR_CATEGORIAS_DE_FUNCIONARIOS()
        ComboCategorias.Items.Clear()
        Dim I = New List(Of String)
        I = cf.LISTAR_TODOS_NOMES_DE_CATEGORIAS()
        For Each l As String In I
            ComboCategorias.Items.Add(l)
        Next
    End Sub

    ''' <summary>
    ''' Same pattern as the category list. It clears and refills ComboFuncao, and is called again
    ''' after the function dialog closes.
    ''' </summary>
    Private Sub CARREGAR_FUNCOES_DE_FUNCIONARIOS()
        ' LISTAR NOMES DE TODAS AS FUNÇÕES
        Dim I = New List(Of String)
        ' Buscar da classse funcao de funcionáriso
        I = ffff.LISTAR_NOMES_TODAS_FUNCOES()
        ComboFuncao.Items.Clear()
        For Each l As String In I
            ComboFuncao.Items.Add(l)
        Next
    End Sub

    ''' <summary>
    ''' Bank names are refilled into the drop-down, leaving out any entry named NENHUM in any letter
    ''' case.
    ''' </summary>
    Private Sub CARREGAR_NOME_DE_BANCOS()
        Dim I = New List(Of String)
        Dim b As String
        comboBanco.Items.Clear()
        I = zz.LISTAR_NOME_DE_BANCOS()
        For Each b In I
            If UCase(b) <> "NENHUM" Then
                comboBanco.Items.Add(b)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only an existing record is read from the database. With the "Novo" marker, no record is
    ''' loaded, and the salary state is forced to "Regular" and locked, which matches what
    ''' GRAVAR_OS_DADOS stores for a new employee.
    ''' </summary>
    Private Sub BUSCAR_E_ESCRVER_UM_FUNCIONARIO(Codigo_Funcionario50 As String)
        Dim Ftografia As Image
        If rodapeCodigoFuncionario.Text <> "Novo" Then
            Dim eee = New Funcionario(dalbenia.String_de_Conexao)
            ' The lookup also receives two values from the shared state object, an INSS collection
            ' setting and a salary calculation type, both passed through unchanged.
            eee = dd.Busca_um_Funcionario_por_Codigo1(Codigo_Funcionario50, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A10_TipoCalculoSalarial)
            rodapeCodigoFuncionario.Text = eee.Codigo_Funcionario
            textoNome.Text = eee.Nome
            textoPai.Text = eee.Nome_Pai
            textoMae.Text = eee.Nome_Mae
            comboGenero.Text = eee.Genero
            comboEstadoCivil.Text = eee.Estado_Civil
            textoDatanascimento.Text = eee.Data_Nascimento
            textoBi.Text = eee.BI
            textoDataBi.Text = eee.Data_Bi
            textoLocalBi.Text = eee.Local_Bi
            textoNaturalidade.Text = eee.Naturalidade
            comboMunicipios.Text = eee.Municipio
            comboProvincia.Text = eee.Provincia
            comboAreaFormacao.Text = eee.Area_Formacao
            comboNivelAcademico.Text = eee.Nivel_Academico

            ComboFuncao.Text = eee.FUNCAO
            ComboCategorias.Text = eee.CATEGORIA

            textoMorada.Text = eee.Morada
            textoTelefone.Text = eee.Telefone
            textoEmail.Text = eee.Email

            comboPais.Text = eee.Nacionalidade

            comboBanco.Text = eee.Nome_do_Banco
            comboEstadoSalarial.Text = eee.EstadoSalarial
            rodapeCodigoDoBanco.Text = eee.Codigo_do_Banco
            textoConta.Text = eee.NumeroDeContaBancaria
            textoIbam.Text = eee.IBAN1
            rodapeCodigoCategoriFuncionario.Text = eee.CodigoCategoria
            rodapeCodigoFuncao.Text = eee.CodigoFuncao

            ' Stored "Vazio" placeholders are shown as empty boxes. On the next save,
            ' GRAVAR_OS_DADOS turns the empty boxes back into "Vazio".
            If eee.NumeroDeContaBancaria = "Vazio" Then
                textoConta.Text = ""
            End If
            If eee.IBAN1 = "Vazio" Then
                textoIbam.Text = ""
            End If

            ' Bank code "0" means the employee has no account. Checking the selector raises its
            ' CheckedChanged handler when the value changes, which disables the bank fields and
            ' refills them with the no-bank values.
            If eee.Codigo_do_Banco = "0" Then
                selectorNaoPossuiContaBancaria.Checked = True
            Else
                selectorNaoPossuiContaBancaria.Checked = False

            End If


            ' The photo is read from tb02Funcionarios by CodigoFuncionario and shown in the
            ' picture box.
            Ftografia = FotografiaNova17.BUSCAR_UMA_FOTO(dalbenia.String_de_Conexao, "tb02Funcionarios", "CodigoFuncionario", Codigo_Funcionario50)
            FotoFuncionario.Image = Ftografia
            ' The path label is reset to "Vazio" after the stored photo is loaded, so saving
            ' without choosing a new file does not rewrite the photo.
            rodapeCaminhoDaFoto.Text = "Vazio"
            textoSalario.Text = eee.SalarioLiquido.ToString("#,###.00, KZ")
            ' Age and service time are rechecked against the limits now loaded for the record.
            CONTROLAR_IDADE_E_TEMPO()

            comboEstadoSalarial.Enabled = True
        Else
            comboEstadoSalarial.Text = "Regular"
            comboEstadoSalarial.Enabled = False
        End If
    End Sub

    Private Sub EXCLUIR_REGISTO()
        Dim Resultado_da_medicao_bool As Boolean
        Dim Msg_1 As String
        Dim permissao As Boolean
        ' Only a Yes answer proceeds, and any other result leaves the record untouched.
        permissao = MessageBox.Show("Tem certeza de que deseja remover este Registro?",
                                        "Confirmação de remoção de Registo",
                                        MessageBoxButtons.YesNo) = DialogResult.Yes
        If permissao Then

            Dim Codigo_de_funcionario = rodapeCodigoFuncionario.Text
            Dim ggg = New Funcionario(dalbenia.String_de_Conexao)
            ' The deletion result is a Boolean. The form stays open in both cases, showing either
            ' a confirmation or a warning.
            Resultado_da_medicao_bool = dd.EXCLUIR(Codigo_de_funcionario)
            If Resultado_da_medicao_bool = True Then
                MessageBox.Show("REGISTO EXCLUÍDO COM SUCESSO!", "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Msg_1 = "Não foi possível excluir o registo!" + vbNewLine + "Seleccione o registo e tente novamente."
                MessageBox.Show(Msg_1, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub


#End Region

#Region "BOTAO SALVAR"

    ''' <summary>
    ''' The order of steps matters. Panel3 is set from the "Novo" marker, the debug footers are
    ''' shown only in test mode, the global age limits are copied into hidden labels, and all lists
    ''' are filled before the record is loaded, so the record's names can match items already in the
    ''' combos.
    ''' </summary>
    Private Sub Frm02Funcionario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Panel3.Enabled = True
        ' For a record that has not been saved yet, Panel3 stays disabled.
        If UCase(rodapeCodigoFuncionario.Text) = "NOVO" Then
            Panel3.Enabled = False
        Else
            Panel3.Enabled = True
        End If

        ' In test mode the hidden rodape labels are made visible, so their codes and markers can
        ' be seen while the form is used.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
            rodape1.Visible = True
            rodape2.Visible = True
            rodape3.Visible = True
            rodape4.Visible = True
            rodape5.Visible = True
        Else
            rodape1.Visible = False
            rodape2.Visible = False
            rodape3.Visible = False
            rodape4.Visible = False
            rodape5.Visible = False
        End If
        ' The minimum and maximum age from global settings are kept in labels, so the age check
        ' can read them along with the category and function limits.
        rodapeIdadeMinimaRH.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.IdadeMinimaRH
        rodapeIdadeMaximaRH.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.IdadeMaximaRH
        CARREGAR_CATEGORIAS_DE_FUNCIONARIOS()
        CARREGAR_FUNCOES_DE_FUNCIONARIOS()
        CARREGAR_NOME_DE_BANCOS()
        LISTAR_AREAS_DE_FORMACAO()
        LISTAR_paises()
        ' The default country and province go in before the record, which replaces them when an
        ' employee is edited.
        comboPais.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.NOME_PAIS_PADRAO
        comboProvincia.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.NOME_PROVINCIA_PADRAO
        BUSCAR_E_ESCRVER_UM_FUNCIONARIO(rodapeCodigoFuncionario.Text)
    End Sub

    Private Sub comboGenero_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboGenero.SelectedIndexChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub comboEstadoCivil_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboEstadoCivil.SelectedIndexChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoDatanascimento_ValueChanged(sender As Object, e As EventArgs) Handles textoDatanascimento.ValueChanged

        ' Validation runs first. Any exception from the age check is discarded, so a date that is
        ' still being changed cannot stop the form.
        VALIDAT_TUDO()
        Try
            CONTROLAR_IDADE_E_TEMPO()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub textoDataBi_ValueChanged(sender As Object, e As EventArgs) Handles textoDataBi.ValueChanged
        VALIDAT_TUDO()
    End Sub

    ''' <summary>
    ''' Selecting a category looks it up by its name and copies its code and its age limits into the
    ''' hidden labels, which GRAVAR_OS_DADOS and the age check read.
    ''' </summary>
    Private Sub ComboCategorias_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboCategorias.SelectedIndexChanged
        Dim Mcf = New CategoriaFuncionario(dalbenia.String_de_Conexao)
        Mcf = cf.BUSCAR_UMA_CATEGORIA_POR_DESIGNACAO(ComboCategorias.Text)
        rodapeCodigoCategoriFuncionario.Text = Mcf.Codigo_Categoria_Funcionario
        rodapeIdadeMaximaCategoria.Text = Mcf.IdadeMaxima
        rodapeIdadeMinimaCategoria.Text = Mcf.IdadeMinima
        VALIDAT_TUDO()

    End Sub

    ''' <summary>
    ''' Selecting a function does the same for its code and age limits, and then reruns the age
    ''' check, so the check uses the new limits.
    ''' </summary>
    Private Sub ComboFuncao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboFuncao.SelectedIndexChanged
        Dim Mcf = New FuncaoFuncionario(dalbenia.String_de_Conexao)
        Mcf = ffff.BUSCAR_UMA_FUNCAO_POR_nome1(ComboFuncao.Text)
        rodapeCodigoFuncao.Text = Mcf.Codigo_Funcao
        rodapeIdadeMinima.Text = Mcf.IdadeMinima
        rodapeIdadeMaxima.Text = Mcf.IdadeMaxima
        VALIDAT_TUDO()
        CONTROLAR_IDADE_E_TEMPO()
    End Sub

    Private Sub comboNivelAcademico_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboNivelAcademico.SelectedIndexChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub comboAreaFormacao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboAreaFormacao.SelectedIndexChanged
        VALIDAT_TUDO()
    End Sub

    ''' <summary>
    ''' Checking the box sets the no-account state: the bank fields are disabled, the bank code
    ''' becomes "0", and account and IBAN become "Vazio", values that save unchanged. Unchecking
    ''' re-enables the fields and empties them. The bank combo keeps the name of bank "0" until the
    ''' user picks another bank, and that pick updates the code.
    ''' </summary>
    Private Sub selectorNaoPossuiContaBancaria_CheckedChanged(sender As Object, e As EventArgs) Handles selectorNaoPossuiContaBancaria.CheckedChanged
        Dim Nome_de_Banco_Vazio = zz.BUSCAR_NOME_DE_UM_BANCO("0")
        If selectorNaoPossuiContaBancaria.Checked = True Then

            legendaBanco.Enabled = False
            legendaConta.Enabled = False
            legendaIbam.Enabled = False
            comboBanco.Enabled = False
            textoConta.Enabled = False
            textoIbam.Enabled = False

            comboBanco.Text = Nome_de_Banco_Vazio
            rodapeCodigoDoBanco.Text = "0"
            textoConta.Text = "Vazio"
            textoIbam.Text = "Vazio"
        Else
            legendaBanco.Enabled = True
            legendaConta.Enabled = True
            legendaIbam.Enabled = True
            comboBanco.Enabled = True
            textoConta.Enabled = True
            textoIbam.Enabled = True
            comboBanco.Text = Nome_de_Banco_Vazio
            textoConta.Text = ""
            textoIbam.Text = ""
        End If

    End Sub

    Private Sub comboBanco_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboBanco.SelectedIndexChanged
        ' The bank code is looked up from the selected name. Setting the combo text from a loaded
        ' record can also land here.
        rodapeCodigoDoBanco.Text = zz.BUSCAR_CODIGO_DE_UM_BANCO(comboBanco.Text)
        VALIDAT_TUDO()
    End Sub

    ''' <summary>
    ''' A non-empty employee code, including "Novo", is required before a photo can be chosen.
    ''' </summary>
    Private Sub botaoBuscaFoto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoBuscaFoto.LinkClicked
        If rodapeCodigoFuncionario.Text <> "" Then
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                ' The image is loaded into the picture box first, and then the path is stored. Any
                ' path other than "Vazio" tells GRAVAR_OS_DADOS to write the picture box image.
                FotoFuncionario.Load(OpenFileDialog1.FileName)
                rodapeCaminhoDaFoto.Text = OpenFileDialog1.FileName
                Valida_Foto()
                VALIDAT_TUDO()
            Else
                MessageBox.Show("Nenhum ficheiro válido foi seleccionado!" + vbNewLine + "Tente novamente")
            End If
        Else
            MessageBox.Show("Seleccione um funcionário!")
        End If
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        ' Validation is rerun first, so the missing-field count used below reflects the form as it
        ' is now.
        VALIDAT_TUDO()

        ' The age and service check result is read as label text and converted to Boolean, so the
        ' label must hold text that converts, such as "True" or "False". If it does not, this line
        ' throws.
        If rodapeIdadeTempo.Text Then
            ' Saving happens only when no required field is empty, that is, when the count is 0.
            If Total_de_Campos_Obrigatorios_Vazios < 1 Then
                GRAVAR_OS_DADOS()
            Else
                MessageBox.Show("EXISTE ALGUM CAMPO OBRIGATÓRIO QUE NÃO FOI PREENCHIDO!", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("A IDADE OU TEMPO DE SERVÍÇO NÃO É COMPATÍVEL COM A FUNÇÃO QUE ESCOLHEU!", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

    ''' <summary>
    ''' This button closes the form without saving anything.
    ''' </summary>
    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        Me.Close()
    End Sub

#End Region

#Region "AJUDA AQUI"
    Private Sub botaoHelp_Click(sender As Object, e As EventArgs) Handles botaoHelp.Click
        Dim Msg1, Msg2 As String
        Msg1 = "Ajuda sobre o cadastro"
        Msg2 = Msg1
        MessageBox.Show(Msg2, "Ajuda sobre preenchimento do formulário", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region

#End Region

#Region "TODOS OS OPOÇÕES"

    ''' <summary>
    ''' Each option opens a child form as a modal dialog, after writing this employee's code into
    ''' the child's hidden code label.
    ''' </summary>
    Private Sub opcaoSubssidio_Click(sender As Object, e As EventArgs) Handles opcaoSubssidio.Click
        Dim kkkk = New CadastroDeSubssidios()
        kkkk.rodapeCodigo.Text = Me.rodapeCodigoFuncionario.Text
        kkkk.ShowDialog()
    End Sub

    Private Sub opcaoPlano_Click(sender As Object, e As EventArgs) Handles opcaoPlano.Click
        ' Only the exact text "Vazio" is rejected here, so a "Novo" code still opens the holiday
        ' form.
        If rodapeCodigoFuncionario.Text <> "Vazio" Then
            Dim kkkk = New F_Ferias()
            kkkk.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
            kkkk.ShowDialog()
        Else
            MessageBox.Show("Seleccione o funcionário!")
        End If
    End Sub

    Private Sub opcaoDeslocacao_Click(sender As Object, e As EventArgs) Handles opcaoDeslocacao.Click
        Dim kk = New F02Deslocacoes()
        kk.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
        kk.ShowDialog()
    End Sub

    Private Sub opcaoFaltas_Click(sender As Object, e As EventArgs) Handles opcaoFaltas.Click
        If rodapeCodigoFuncionario.Text <> "Vazio" Then
            Dim kkkk = New LivroDePontosJalnevanEP.F02JustificacaoDeFaltas2()
            kkkk.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
            ' The absences form opens on the current month and year. The period text is the name
            ' returned for the current month number, followed by " DE " and the year.
            kkkk.rodapeMes.Text = Now.Month
            kkkk.rodapeAno.Text = Now.Year
            kkkk.textoFuncionario.Text = dd.BUSCAR_NOME_DE_UM_FUNCIONARIO_por_codigo_funcionario(rodapeCodigoFuncionario.Text)

            kkkk.textoPeriodo.Text = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) + " DE " + CStr(Now.Year)
            kkkk.ShowDialog()
        Else
            MessageBox.Show("Seleccione o funcionário!")
        End If
    End Sub

    Private Sub opcaoHorasExtras_Click(sender As Object, e As EventArgs) Handles opcaoHorasExtras.Click
        ' Both markers are rejected in any letter case, so overtime can be entered only for a
        ' saved employee.
        If UCase(rodapeCodigoFuncionario.Text) <> "VAZIO" And UCase(rodapeCodigoFuncionario.Text) <> "NOVO" Then
            Dim kk = New F02HorasExtras()
            kk.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
            ' The overtime code is set to "Novo", the same marker this form uses for a record that
            ' has not been saved yet.
            kk.rodapeCodigoHoraExtra.Text = "Novo"
            kk.ShowDialog()
        Else
            MessageBox.Show("Seleccione o funcionário!")
        End If
    End Sub


#End Region

#Region "NAVEGAR PARA OUTROS FORMS"

    Private Sub botaoAddCategoria_Click(sender As Object, e As EventArgs) Handles botaoAddCategoria.Click
        ' The shared value is reset before the dialog, so after it closes the value holds only a
        ' name that this dialog set.
        Moduloteste.String_do_momento = "Vazio"
        Dim form = New Frm02Categoria04()
        form.ShowDialog()
        ' The list is reloaded before the returned name is applied, so a newly added category
        ' already exists as an item when it is selected.
        CARREGAR_CATEGORIAS_DE_FUNCIONARIOS()
        If UCase(Moduloteste.String_do_momento) <> "VAZIO" And UCase(Moduloteste.String_do_momento) <> "" Then
            ComboCategorias.Text = Moduloteste.String_do_momento
        End If
    End Sub

    ''' <summary>
    ''' Same reload-then-select steps as the category button, but the shared value is not reset
    ''' here, so whatever it holds after the dialog is applied.
    ''' </summary>
    Private Sub botaoAddFuncao_Click(sender As Object, e As EventArgs) Handles botaoAddFuncao.Click
        Dim form = New FrmFuncionarioFuncao()
        form.ShowDialog()
        CARREGAR_FUNCOES_DE_FUNCIONARIOS()
        If UCase(Moduloteste.String_do_momento) <> "VAZIO" And UCase(Moduloteste.String_do_momento) <> "" Then
            ComboFuncao.Text = Moduloteste.String_do_momento
        End If

    End Sub


#End Region

#Region "VALIDAÇÃO DE 10 CAMPOS"

#Region "PAIS"
    Private Sub comboPais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboPais.SelectedIndexChanged
        Dim Codigo_Iso As String
        ' LISTAR_PROVINCIAS is called with the country name from the combo. The province list is
        ' rebuilt whenever the country changes.
        Codigo_Iso = Torvalor.Converter.BUSCAR_CODIGO_ISO_DO_PAIS_PELO_NOME(comboPais.Text)
        LISTAR_PROVINCIAS(comboPais.Text)
        VALIDAT_TUDO()
    End Sub
#End Region

#Region "PROVINCIA"
    Private Sub comboProvincia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboProvincia.SelectedIndexChanged
        Dim Codigo_Provincia_bados As String
        Dim b3 = New Provincia(dalbenia.String_de_Conexao)
        ' The province code is looked up by its name, and the municipality list is rebuilt for
        ' that code.
        Codigo_Provincia_bados = b3.BUSCAR_CODIGO_POR_DESIGNACAO(comboProvincia.Text)
        LISTAR_MUNICIPIOS(Codigo_Provincia_bados)
        VALIDAT_TUDO()
    End Sub
#End Region

#Region "MUNICIPIOS"
    Private Sub comboMunicipios_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboMunicipios.SelectedIndexChanged

        VALIDAT_TUDO()
    End Sub
#End Region

#End Region

#Region "ADICIONAR DADOS"

    ''' <summary>
    ''' The countries dialog receives two connection strings: the form's main one, and a local one
    ''' built by Lanrobex.Aplicacao.CRIAR_STRING_DE_CONEXAO_LOCAL.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim F_MANUSEIO_DE_CADASTROS_Y As FrmPaises
        F_MANUSEIO_DE_CADASTROS_Y = New FrmPaises
        F_MANUSEIO_DE_CADASTROS_Y.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        F_MANUSEIO_DE_CADASTROS_Y.rodapeStringDeConexaoBDPais.Text = Lanrobex.Aplicacao.CRIAR_STRING_DE_CONEXAO_LOCAL()

        F_MANUSEIO_DE_CADASTROS_Y.ShowDialog()
        ' After the dialog closes, the countries are reloaded and the form revalidated, so any
        ' change in the dialog shows at once.
        LISTAR_paises()
        VALIDAT_TUDO()
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim F_MANUSEIO_DE_CADASTROS_Y As FrmProvincias
        F_MANUSEIO_DE_CADASTROS_Y = New FrmProvincias
        F_MANUSEIO_DE_CADASTROS_Y.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        F_MANUSEIO_DE_CADASTROS_Y.ShowDialog()
        ' After the provinces dialog closes, the provinces for the currently selected country are
        ' reloaded.
        LISTAR_PROVINCIAS(comboPais.Text)
        VALIDAT_TUDO()
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Dim F_MANUSEIO_DE_CADASTROS_Y As FrmMunicipios
        F_MANUSEIO_DE_CADASTROS_Y = New FrmMunicipios
        F_MANUSEIO_DE_CADASTROS_Y.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        F_MANUSEIO_DE_CADASTROS_Y.ShowDialog()
        ' After the municipalities dialog closes, the municipality list is rebuilt from the
        ' province combo's text.
        LISTAR_MUNICIPIOS(comboProvincia.Text)
        VALIDAT_TUDO()


    End Sub

#End Region

#Region "TEXTOS"

    ''' <summary>
    ''' Each text box handler below reruns VALIDAT_TUDO on every change, so the missing-field count
    ''' stays current for botaoAdicionar.
    ''' </summary>
    Private Sub textoNome_TextChanged(sender As Object, e As EventArgs) Handles textoNome.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoPai_TextChanged(sender As Object, e As EventArgs) Handles textoPai.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoMae_TextChanged(sender As Object, e As EventArgs) Handles textoMae.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoLocalBi_TextChanged(sender As Object, e As EventArgs) Handles textoLocalBi.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoNaturalidade_TextChanged(sender As Object, e As EventArgs) Handles textoNaturalidade.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoMorada_TextChanged(sender As Object, e As EventArgs) Handles textoMorada.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoTelefone_TextChanged(sender As Object, e As EventArgs) Handles textoTelefone.TextChanged
        VALIDAT_TUDO()
    End Sub

    Private Sub textoEmail_TextChanged(sender As Object, e As EventArgs) Handles textoEmail.TextChanged
        VALIDAT_TUDO()
    End Sub


    Private Sub textoConta_TextChanged(sender As Object, e As EventArgs) Handles textoConta.TextChanged
        VALIDAT_TUDO()
    End Sub

    ''' <summary>
    ''' FrmUniversalmente is pointed at the tb02AreasDeFormacao table and this form's connection
    ''' string. The shared value is reset first, so only a name set by this dialog is applied
    ''' afterwards.
    ''' </summary>
    Private Sub botaoAddAreaDeFormacao_Click(sender As Object, e As EventArgs) Handles botaoAddAreaDeFormacao.Click
        Moduloteste.String_do_momento = "Vazio"
        Dim f As FrmUniversalmente
        f = New FrmUniversalmente
        f.rodapeNomeTabela.Text = "tb02AreasDeFormacao"
        f.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        f.ShowDialog()
        ' The training area list is reloaded after the dialog, so any areas it added appear in the
        ' combo.
        LISTAR_AREAS_DE_FORMACAO()
        If UCase(Moduloteste.String_do_momento) <> "VAZIO" And UCase(Moduloteste.String_do_momento) <> "" Then
            ComboCategorias.Text = Moduloteste.String_do_momento
        End If

    End Sub
#End Region

End Class
