' Validates, loads and saves candidate records for an employee-style form, using the footer labels
' as shared state between the steps. rodapeCodigoFuncionario holds either "Novo" or an existing
' code, and that value decides whether loading fills the fields and whether saving adds or edits.
' The category and age-limit footers are written by the category combo handler and then read back
' by VALIDAT_TUDO. Most change handlers end by calling VALIDAT_TUDO, which counts the failed
' mandatory fields and enables the add button only when that count reaches zero. Saving writes the
' record first and then the photo file named after the record's code.
Imports System.Data.SqlClient
Imports Torvalor.UniversalForms.TabelaUniversalmente
Imports Torvalor
Imports Lanrobex
Imports Lanrobex.Categoria
Imports Lanrobex.CategoriaFuncionario
Imports Lanrobex.ControladorFuncionario
Imports Lanrobex.Fotografia
Imports Lanrobex.MaleableString
Imports Lanrobex.Mensagem
Imports Lanrobex.NIK
Partial Public Class F02Candidatos
    Inherits System.Windows.Forms.Form

    '///////////////////////////////////////////////////////VALIDACOES/////////////////////////////////////////////////////////////////////
    Private Sub VALIDAT_TUDO()
        ' The counter is reset on every pass because each check below adds to it from zero. Its
        ' final value alone decides whether botaoAdicionar is enabled at the end.
        Total_de_Campos_Obrigatorios_Vazios = 0
        '///Validando--Nome
        Dim validaNome1 As String = (dd.EXISTE_ALGUEM_COM_ESTE_NOME_ALEM_DESTE(rodapeCodigoFuncionario.Text, textoNome.Text) = False)
        ' A name passes only if it is a valid person name and no other employee besides the
        ' current code already has it. While editing, the record's own name is therefore not
        ' counted as a duplicate.
        If (Torvalor.Validar.NomeDePessoa(textoNome.Text) = True) And (validaNome1 = True) Then
            validaNome.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaNome.Visible = True
        End If

        '///Validar o campo: Pai
        If Torvalor.Validar.NomeDePessoa(textoPai.Text) = True Then
            validaPai.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaPai.Visible = True
        End If

        '///Validar o campo: Mãe
        If Torvalor.Validar.NomeDePessoa(textoMae.Text) = True Then
            validaMae.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaMae.Visible = True
        End If

        '///Validar o campo: gnero
        If (comboGenero.Text <> "") Then
            validagenero.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validagenero.Visible = True
        End If

        '///Validar o campo: Estado civil
        If (textoEstadoCivil.Text <> "") Then
            validaEstadoCivil.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaEstadoCivil.Visible = True
        End If


        '////Validar a Idade para que não seja maior ou menor a que deve
        Dim IdadeMaxima As Integer = 100
        Dim IdadeMinima As Integer = 0
        If (IsNumeric(rodapeIdadeMinima)) Then
            IdadeMinima = rodapeIdadeMinima.Text
        End If
        If (IsNumeric(rodapeIdadeMaxima)) Then
            IdadeMaxima = rodapeIdadeMaxima.Text
        End If

        Dim DataNascimento As Date
        Dim lIdadeIntercao As Integer
        '//Verificar se, a data já foi alterada
        '//Esta validação vem na sequência de termo que automaticamente as datas assumem o mesmo valor minimo que seja
        '//Assim evitando erro, porque o sistema só deve calcular a Idade com datas diferentes.
        If (textoDatanascimento.Value.Date <> Now.Date) Then
            DataNascimento = textoDatanascimento.Value
            lIdadeIntercao = Nvuo.Calcula_idade(DataNascimento)
            ' With a category range of 18 to 35, a birth date giving age 40 fails this check. The
            ' label then shows "/40 ano" in red and the counter goes up by one.
            Dim CalculatedValue As Boolean = (lIdadeIntercao >= IdadeMinima) And (lIdadeIntercao <= IdadeMaxima)
            If (CalculatedValue = True) Then
                legendaControlaIdade.Text = lIdadeIntercao
                legendaControlaIdade.ForeColor = Color.Green
                rodapeIdade.Text = lIdadeIntercao
                validaDataNascimento.Visible = False
            Else
                legendaControlaIdade.Text = "/" & lIdadeIntercao & " ano"
                legendaControlaIdade.ForeColor = Color.Red
                rodapeIdade.Text = lIdadeIntercao
                Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
                validaDataNascimento.Visible = True
            End If
        Else
            ' A birth date still on today's date counts as not entered, so the field counts as
            ' missing.
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaDataNascimento.Visible = True
        End If

        '///Validar o campo: BI
        Dim validaBI1 As String = (dd.EXISTE_ALGUEM_COM_ESTE_BI_ALEM_DESTE(rodapeCodigoFuncionario.Text, textoBi.Text) = False)
        ' The BI follows the same rule as the name: it needs a valid number format and must not
        ' belong to another employee besides the current code.
        If (Torvalor.Validar.NumeroDoBilhete(textoBi.Text) = True) And (validaBI1 = True) Then
            validaBI.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaBI.Visible = True
        End If

        '///Validar o Local de emissao do BI
        If (Torvalor.Validar.NomeDaProvincia(comboProvinciaBI.Text) = True) Then
            ' The province of issue has no marker of its own, so comboLocalEmissao is the control
            ' whose visibility is toggled.
            comboLocalEmissao.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            comboLocalEmissao.Visible = True
        End If

        '///Validar a data de emissao do bi
        If (textoDataBi.Text <> "") Then
            validaDataEmissao.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaDataEmissao.Visible = True
        End If


        '///Validar o campo: Naturalidade
        If Torvalor.Validar.NaturalidadeDapessoa(textoNaturalidade.Text) = True Then
            validaNaturalidade.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaNaturalidade.Visible = True
        End If

        '///Validar o campo: Morada
        If Torvalor.Validar.MoradaDaPessoa(textoMorada.Text) = True Then
            validaMorada.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaMorada.Visible = True
        End If


        '///Validar o campo: Municipio
        If Torvalor.Validar.NomeDoMunicipio(comboMunicipio.Text) = True Then
            validaMunicipio.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaMunicipio.Visible = True
        End If

        '///Validar o campo: Provincia
        If Torvalor.Validar.NomeDaProvincia(comboProvincia.Text) = True Then
            validaProvincia.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaProvincia.Visible = True
        End If

        '///Validar o campo: Telefone
        If Torvalor.Validar.Telefone(textoTelefone.Text) = True Then
            validaTelefone.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaTelefone.Visible = True
        End If

        '///Validar o campo: Email
        If Torvalor.Validar.Email(textoEmail.Text) = True Then
            validaEmail.Visible = False
        Else
            validaEmail.Visible = True
        End If

        '//Validar o campo: Categoria
        If (ComboCategorias.Text <> "") Then
            ' Besides validating, this stores the code looked up from the category name in
            ' CodigoCategoria80.
            CodigoCategoria80 = aa.BUSCAR_CODIGO_DE_UMA_CATEGORIA_POR_NOME(ComboCategorias.Text)
            validaCategoria.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaCategoria.Visible = True
        End If

        '//Validar o camo: Nivel academico
        If (textoNivelAcademico.Text <> "") Then
            validaNivel.Visible = False
        Else
            validaNivel.Visible = True
        End If

        '///Validar o campo: Area de formação
        If (textoAreaFormacao.Text <> "") Then
            validaAreaFormacao.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaAreaFormacao.Visible = True
        End If


        '//Validar a Foto
        If (Valida_Foto() = True) Then
            validaFoto.Visible = False
        Else
            ''Validar Foto não é obrigatioro 
            validaFoto.Visible = True
        End If


        ' The birth date is checked first against the general RH limits and then against the
        ' category limits. A date outside the category range can therefore add to the counter here
        ' as well as in the block above. When the category limits fail, the explanation goes to
        ' legendaMensagemDaIdade and the date marker is hidden.
        If (Torvalor.Validar.IdadeNumIntervalo(textoDatanascimento.Value.Date, rodapeIdadeMinimaRH.Text, rodapeIdadeMaximaRH.Text) = True) Then
            Dim limites As Boolean = Torvalor.Validar.IdadeNumIntervalo(textoDatanascimento.Value.Date, rodapeIdadeMinima.Text, rodapeIdadeMaxima.Text)
            If (limites = True) Then
                legendaMensagemDaIdade.Text = "A idade está em dia!"
                legendaMensagemDaIdade.Visible = False
                validaDataNascimento.Visible = False
            Else
                Dim papo As String = "A Idade para a categoria não foi validada!" & vbCrLf & "Porque aguarada seleccionar a categoria!"
                ' The generic text, which says a category still has to be chosen, is replaced by
                ' the actual range only when both category footers are numeric.
                If (IsNumeric(rodapeIdadeMinima.Text) And IsNumeric(rodapeIdadeMaxima.Text)) Then
                    papo = "A Idade desta categoria deve estar entre (" & rodapeIdadeMinima.Text & ") e (" & rodapeIdadeMaxima.Text & ")"
                End If
                legendaMensagemDaIdade.Text = papo
                legendaMensagemDaIdade.Visible = True
                Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
                validaDataNascimento.Visible = False
            End If
        Else
            legendaMensagemDaIdade.Text = "A Idade permitida é entre (" & rodapeIdadeMinimaRH.Text & ") e (" & rodapeIdadeMaximaRH.Text & ")"
            legendaMensagemDaIdade.Visible = True
            Total_de_Campos_Obrigatorios_Vazios = Total_de_Campos_Obrigatorios_Vazios + 1
            validaDataNascimento.Visible = True
        End If


        ' This re-check of the municipality only resets the marker; the counter was already
        ' updated by the earlier municipality check.
        If (Torvalor.Validar.NomeDoMunicipio(comboMunicipio.Text) = True) Then
            validaMunicipio.Visible = False
        Else
            validaMunicipio.Visible = True
        End If



        Dim rgString As String = (Total_de_Campos_Obrigatorios_Vazios & " DE " & Total_de_Campos_Obrigatorios_Existentes)
        Dim rgPapo As String
        Dim PODE_GRAVAR As Boolean = False
        mostrador.ForeColor = Color.Red
        ' For example, two failures show "(2) Campos obrigatórios devem ser preenchidos!" in red,
        ' one failure uses the singular text, and zero turns the message green and enables the
        ' button.
        If (Total_de_Campos_Obrigatorios_Vazios > 1) Then
            rgPapo = "(" & Total_de_Campos_Obrigatorios_Vazios & ") Campos obrigatórios devem ser preenchidos!"
            PODE_GRAVAR = False
        ElseIf (Total_de_Campos_Obrigatorios_Vazios = 1) Then
            rgPapo = " (1) Campo obrigatório deve ser preenchido!"
            PODE_GRAVAR = False
        Else
            rgPapo = "Todos campos obrigatórios foram preenchidos!"
            mostrador.ForeColor = Color.Green
            PODE_GRAVAR = True
        End If
        mostrador.Text = rgPapo
        botaoAdicionar.Enabled = PODE_GRAVAR
    End Sub

    ''' <summary>
    ''' Hides the photo marker and reports success unconditionally.
    ''' </summary>
    Private Function Valida_Foto() As Boolean
        validaFoto.Visible = False
        Valida_Foto = True
    End Function

    ''' <summary>
    ''' Shows the test-fill link only when the test flag is on, copies the RH age limits from global
    ''' state into the footers, and loads the categories. It then either loads the existing record
    ''' or resets the age to 0 when the code footer holds "Novo".
    ''' </summary>
    Private Sub CARREGAMENTO_INICIAL()
        botaoPreencherTeste.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        rodapeIdadeMinimaRH.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.IdadeMinimaRH
        rodapeIdadeMaximaRH.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.IdadeMaximaRH
        CARREGAR_CATEGORIAS_DE_FUNCIONARIOS()

        If (rodapeCodigoFuncionario.Text <> "Novo") Then
            BUSCAR_E_ESCRVER_UM_FUNCIONARIO_POR_CODIGO(rodapeCodigoFuncionario.Text)
            legendaEstado.Visible = True
            Label5.Visible = True
        Else
            rodapeIdade.Text = "0"
            legendaEstado.Visible = False
            Label5.Visible = False
        End If

    End Sub


    Private Sub CADASTRAR_NOVO_FUNCIONARIO()

        ' Both dates are converted with CDate and stored as strings. These conversions throw if
        ' the controls' text is not a valid date.
        Dim FormatNascimento As String = CDate(textoDatanascimento.Text)
        Dim FormatEmissaoBI As String = CDate(textoDataBi.Text)
        Dim CodigoCategoria As String = aa.BUSCAR_CODIGO_DE_UMA_CATEGORIA_POR_NOME(ComboCategorias.Text)
        Dim Data_de_registro25 As String = Now.Date
        Dim Nome50 As String = textoNome.Text
        Dim Pai50 As String = textoPai.Text
        Dim Mae50 As String = textoMae.Text
        Dim Genero1 As String = comboGenero.Text
        Dim EstadoCivil20 As String = textoEstadoCivil.Text
        Dim BI20 As String = textoBi.Text
        Dim Local_Bi30 As String = comboProvinciaBI.Text
        Dim Naturalidade100 As String = textoNaturalidade.Text
        Dim Municipio50 As String = comboMunicipio.Text
        Dim Provincia50 As String = comboProvincia.Text
        Dim Area_Formacao100 As String = textoAreaFormacao.Text
        Dim Nivel_Academico50 As String = textoNivelAcademico.Text
        ' Profession is always empty here, so it is always saved as "Vazio".
        Dim Profissao50 As String = ""
        Dim Observacao100 As String = textoObservacao.Text
        Dim Morada100 As String = textoMorada.Text
        Dim Telefone50 As String = textoTelefone.Text
        Dim Email50 As String = textoEmail.Text


        ' Empty optional values are replaced with "Vazio" or "Não definido(a)" before saving.
        ' Validar_Campos_obrigatorios reads the controls directly, so these substitutions do not
        ' change its result.
        If (BI20 = "") Then
            BI20 = "Vazio"
        End If


        If (Local_Bi30 = "") Then
            Local_Bi30 = "Não definido"
        End If

        If (Naturalidade100 = "") Then
            Naturalidade100 = "Não definida"
        End If


        If (Municipio50 = "") Then
            Municipio50 = "Não definido"
        End If

        If (Provincia50 = "") Then
            Provincia50 = "Não definida"
        End If

        If (Area_Formacao100 = "") Then
            Area_Formacao100 = "Não definida"
        End If

        If (Nivel_Academico50 = "") Then
            Nivel_Academico50 = "Vazio"
        End If


        If (Profissao50 = "") Then
            Profissao50 = "Vazio"
        End If

        If (Morada100 = "") Then
            Morada100 = "Vazio"
        End If

        If (Observacao100 = "") Then
            Observacao100 = "Vazio"
        End If

        If (Telefone50 = "") Then
            Telefone50 = "Vazio"
        End If

        If (Email50 = "") Then
            Email50 = "Vazio"
        End If


        ' This nested check is independent of VALIDAT_TUDO and reports only the first missing
        ' field in a message box.
        If (Validar_Campos_obrigatorios() = True) Then


            Dim CodigoDeFuncionarioModificado As String = ""

            ' "Novo" selects the insert path; any other code selects the update path for that
            ' code.
            If (rodapeCodigoFuncionario.Text = "Novo") Then
                CodigoDeFuncionarioModificado = dd.ADICIONAR1(Nome50, Pai50, Mae50, Genero1, EstadoCivil20, FormatNascimento, BI20, FormatEmissaoBI, Local_Bi30, Naturalidade100, Municipio50, Provincia50, Area_Formacao100, Nivel_Academico50, Profissao50, Data_de_registro25, USER_NAME, USER_NAME, Observacao100, CodigoCategoria, Morada100, Telefone50, Email50)
                ' ADICIONAR1 returns the new code. A result of one character or less shows nothing
                ' and leaves the form open.
                If (CodigoDeFuncionarioModificado.Length > 1) Then
                    ' The photo is saved as a PNG named after the candidate code in the photo
                    ' folder. The record is already stored at this point, so a photo failure only
                    ' changes the message, and the form closes either way.
                    Dim fotoActualizada As Boolean = Fotografia.SALVAR_UMA_IMAGEM_PNG_A_PARTIR_DE_UM_PICTURBOX(FotoFuncionario, dalbenia.Pasta_de_Fotos_de_Funcionarios, CodigoDeFuncionarioModificado)
                    If (fotoActualizada = True) Then
                        Dim Notificacao9 As String = "Candidato registado com sucesso!"
                        MessageBox.Show(Notificacao9, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    Else
                        Dim Mensagem9 As String = "Candidato registado com sucesso!" & vbCrLf & "(Mas, não foi possível gravar a foto)"
                        MessageBox.Show(Mensagem9, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                End If
            Else
                CodigoDeFuncionarioModificado = rodapeCodigoFuncionario.Text
                ' Unlike the insert path, the update receives no user name. The registration date
                ' passed is today's date.
                Dim Editado As Boolean = dd.EDITAR1(CodigoDeFuncionarioModificado, Nome50, Pai50, Mae50, Genero1, EstadoCivil20, FormatNascimento, BI20, FormatEmissaoBI, Local_Bi30, Naturalidade100, Municipio50, Provincia50, Area_Formacao100, Nivel_Academico50, Profissao50, Data_de_registro25, Observacao100, CodigoCategoria, Morada100, Telefone50, Email50)
                If (Editado = True) Then
                    Dim fotoActualizada As Boolean = Fotografia.SALVAR_UMA_IMAGEM_PNG_A_PARTIR_DE_UM_PICTURBOX(FotoFuncionario, dalbenia.Pasta_de_Fotos_de_Funcionarios, CodigoDeFuncionarioModificado)
                    If (fotoActualizada = True) Then
                        Dim Mensagem7 As String = "Dados gravados com sucesso!"
                        MessageBox.Show(Mensagem7, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    Else
                        Dim Mensagem7 As String = "Dados gravados com sucesso!" & vbCrLf & "(Mas, não foi possível gravar a foto)"
                        MessageBox.Show(Mensagem7, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                Else

                    ' When the update fails, the form stays open so the data can be corrected and
                    ' saved again.
                    Dim Mensagem As String = "Lamentamos," & vbCrLf & "Mas, não foi possível gravar os dados"
                    MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        End If

    End Sub

    ''********************************************CODIGO REFERENTE A CAMPO DE CATEGORIA DE FUNCIONARIOS********************************
    Private Sub CARREGAR_CATEGORIAS_DE_FUNCIONARIOS()
        ' Clearing first keeps repeated calls, such as the initial load followed by Load, from
        ' duplicating entries.
        ComboCategorias.Items.Clear()
        Dim Lista5 As New List(Of String)
        Lista5 = aa.LISTAR_TODOS_NOMES_DE_CATEGORIAS()
        For Each fx As String In Lista5
            ComboCategorias.Items.Add(fx)
        Next
    End Sub

    '//////////////////////////////////codigo que permite preecher campos para doer um teste///////////////////////////////
    Private Sub PREENCHER_CAMPOS()
        textoNome.Text = "Pedro Exemplo"
        textoPai.Text = "Paulo Exemplo"
        textoMae.Text = "Maria Exemplo"
        textoEstadoCivil.Text = "Solteiro"
        comboGenero.Text = "M"
        textoBi.Text = "000000000LA000"
        textoNaturalidade.Text = "Catuhula"
        comboMunicipio.SelectedIndex = -1
        comboProvincia.SelectedIndex = -1
        textoMorada.Text = "Kilomosso"
        ' Setting SelectedIndex to 0 requires each combo to already hold at least one item, which
        ' the Load routines supply.
        comboProvinciaBI.SelectedIndex = 0
        textoAreaFormacao.SelectedIndex = 0
        textoNivelAcademico.Text = "Licenciado"
        textoTelefone.Text = "900000000"
        textoEmail.Text = "teste@exemplo.example"
        textoObservacao.Text = "nenhuma de momento"
        rodapeCodigoFuncionario.Text = "Novo"
        FotoFuncionario.Image = Nothing
    End Sub

    '/////////////////////////////////////////Quando se deseja editar este quadraculo de dados/////////////////////////////////////////////
    Private Sub BUSCAR_E_ESCRVER_UM_FUNCIONARIO_POR_CODIGO(ByVal Codigo_Funcionario50 As String)

        Dim Funcionario As New Candidato(dalbenia.String_de_Conexao)
        Dim Candidato As New Candidato(dalbenia.String_de_Conexao)
        Candidato = Candidato.Busca_um_Candidato_por_Codigo(Codigo_Funcionario50)
        rodapeCodigoFuncionario.Text = Candidato.Codigo_Funcionario
        textoNome.Text = Candidato.Nome
        textoPai.Text = Candidato.Nome_Pai
        textoMae.Text = Candidato.Nome_Mae
        comboGenero.Text = Candidato.Genero
        textoEstadoCivil.Text = Candidato.Estado_Civil
        ' Changing the date can raise ValueChanged and run VALIDAT_TUDO while the fields below are
        ' still unfilled. Later validations recompute the markers.
        textoDatanascimento.Text = Candidato.Data_Nascimento
        textoBi.Text = Candidato.BI
        textoDataBi.Text = Candidato.Data_Bi
        comboProvinciaBI.Text = Candidato.Local_Bi
        textoNaturalidade.Text = Candidato.Naturalidade
        comboMunicipio.Text = Candidato.Municipio
        comboProvincia.Text = Candidato.Provincia
        textoAreaFormacao.Text = Candidato.Area_Formacao
        textoNivelAcademico.Text = Candidato.Nivel_Academico
        textoObservacao.Text = Candidato.Observacao
        ComboCategorias.Text = Candidato.CATEGORIA
        textoMorada.Text = Candidato.Morada
        textoTelefone.Text = Candidato.Telefone
        textoEmail.Text = Candidato.Email
        legendaEstado.Text = Candidato.Estado
        rodapeIdade.Text = Candidato.Idade
        Fotografia.CARREGAR_UMA_IMAGEM_DO_COMPUTADOR_no_PICTURE(dalbenia.Pasta_de_Fotos_de_Funcionarios, Codigo_Funcionario50, FotoFuncionario)

    End Sub

    ''' <summary>
    ''' Checks name, father, mother, gender, marital status, birthplace and category in that order.
    ''' It stops at the first empty one, for example showing only the father message when the name
    ''' is filled but the father is empty.
    ''' </summary>
    Private Function Validar_Campos_obrigatorios()
        Dim PODE_GRAVAR As Boolean = False

        If (textoNome.Text <> "") Then
            If (textoPai.Text <> "") Then
                If (textoMae.Text <> "") Then
                    If (comboGenero.Text <> "") Then
                        If (textoEstadoCivil.Text <> "") Then
                            If (textoNaturalidade.Text <> "") Then
                                If (ComboCategorias.Text <> "") Then
                                    PODE_GRAVAR = True
                                Else
                                    MessageBox.Show("Por favor informe a categoria!")
                                    PODE_GRAVAR = False
                                End If
                            Else
                                MessageBox.Show("Por favor informe a naturalidade!")
                                PODE_GRAVAR = False
                            End If
                        Else
                            MessageBox.Show("Por favor informe o Estado civil!")
                            PODE_GRAVAR = False
                        End If
                    Else
                        MessageBox.Show("Por favor informe o Gênero!")
                        PODE_GRAVAR = False
                    End If
                Else
                    MessageBox.Show("Por favor informe o nome da Mãe!")
                    PODE_GRAVAR = False
                End If
            Else
                MessageBox.Show("Por favor informe o nome do Pai!")
                PODE_GRAVAR = False
            End If
        Else
            MessageBox.Show("Por favor informe o nome do funcionário!")
            PODE_GRAVAR = False
        End If
        Return PODE_GRAVAR
    End Function

    '///////////////////////////////////////////////////////AREAS DE FORMACAO/////////////////////////////////////////////////////////////////////
    Private Sub LISTAR_AREAS_DE_FORMACAO()
        ' The combo is refilled from the "tb02AreasDeFormacao" table through the shared connection
        ' string.
        textoAreaFormacao.Items.Clear()
        Dim LISTA As New List(Of String)
        Dim TABELA As New Torvalor.UniversalForms.TabelaUniversalmente
        TABELA.LISTAR_TODOS_NOMES_NO_COMBO_BOX(dalbenia.String_de_Conexao, "tb02AreasDeFormacao", textoAreaFormacao)
    End Sub


    ''' <summary>
    ''' rodape1 and rodape2 are shown only in test mode. The initial load runs before the lists are
    ''' filled, and the categories are loaded again at the end.
    ''' </summary>
    Private Sub F02Candidatos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        botaoPreencherTeste.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CARREGAMENTO_INICIAL()
        LISTAR_AREAS_DE_FORMACAO()

        LISTAR_PROVINCIAS("Angola")
        ' Municipalities are listed with "Nenhum" until a province selection provides a real
        ' province code.
        LISTAR_MUNICIPIOS("Nenhum")
        CARREGAR_CATEGORIAS_DE_FUNCIONARIOS()
    End Sub

    '//Selecionar imagem
    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' "Novo" is non-empty, so a photo can be chosen for a new candidate too. Only an empty
        ' code is refused.
        If (rodapeCodigoFuncionario.Text <> "") Then
            Fotografia.BUSCAR_E_CARRGAR_UMA_FOTOGRAFIA(FotoFuncionario)
        Else
            MessageBox.Show("Seleccione um funcionário!")
        End If
    End Sub


    '//Fototirar
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The camera dialog is modal, and the captured image is read from
        ' AGORAMEMOLocal.Imagem_actual only after it closes. Any exception while assigning the
        ' image shows the failure message.
        Dim f As New F_Camera
        f.ShowDialog()
        Try
            FotoFuncionario.Image = AGORAMEMOLocal.Imagem_actual
        Catch ex As Exception
            MessageBox.Show("Não foi possível capturar a foto!")
        End Try

    End Sub

    ''' <summary>
    ''' Add runs the full save path, including its own mandatory-field check.
    ''' </summary>
    Private Sub botaoAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdicionar.Click
        CADASTRAR_NOVO_FUNCIONARIO()
    End Sub

    ''' <summary>
    ''' This button closes the form without saving.
    ''' </summary>
    Private Sub botaoEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEditar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if attached elsewhere with AddHandler.
    ''' </summary>
    Private Sub textoAreaFormacao_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        VALIDAT_TUDO()
    End Sub

    ''' <summary>
    ''' Every date change revalidates the whole form, including the age range checks.
    ''' </summary>
    Private Sub textoDatanascimento_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDatanascimento.ValueChanged
        VALIDAT_TUDO()
    End Sub

    '////////////////////////////////////////////////////PROVINCIAS/////////////////////////////////////////////////////////////////////
    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        ' The provinces editor opens modally. The list is reloaded only after it closes so that
        ' edits appear, and validation then runs again.
        Dim frm As New Torvalor.UniversalForms.FrmProvincias
        frm.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        frm.ShowDialog()
        LISTAR_PROVINCIAS("Angola")
        VALIDAT_TUDO()
    End Sub

    '///////////////////////////////////////////////////////MUNICIPIOS/////////////////////////////////////////////////////////////////////

    Private Sub comboProvincia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboProvincia.SelectedIndexChanged
        ' The displayed province name is converted to its code, which LISTAR_MUNICIPIOS needs to
        ' list that province's municipalities.
        Dim Provincias As New Torvalor.UniversalForms.Provincia(dalbenia.String_de_Conexao)
        Dim CodigoProvincia As String = Provincias.BUSCAR_CODIGO_POR_DESIGNACAO(comboProvincia.Text)
        LISTAR_MUNICIPIOS(CodigoProvincia)
        VALIDAT_TUDO()
    End Sub


    ''' <summary>
    ''' Same as LinkLabel5: edit provinces, reload the list, and revalidate.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Dim frm As New Torvalor.UniversalForms.FrmProvincias
        frm.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        frm.ShowDialog()
        LISTAR_PROVINCIAS("Angola")
        VALIDAT_TUDO()
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        ' After the municipalities editor closes, municipalities are reloaded for the province
        ' currently shown, so any additions appear.
        Dim frm As New Torvalor.UniversalForms.FrmMunicipios
        frm.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        frm.ShowDialog()
        Dim Provincias As New Torvalor.UniversalForms.Provincia(dalbenia.String_de_Conexao)
        LISTAR_MUNICIPIOS(Provincias.BUSCAR_CODIGO_POR_DESIGNACAO(comboProvincia.Text))
        VALIDAT_TUDO()
    End Sub

    ''' <summary>
    ''' The category's code and age limits are written to the footers before VALIDAT_TUDO runs,
    ''' because the age checks read those footers.
    ''' </summary>
    Private Sub ComboCategorias_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboCategorias.SelectedIndexChanged
        Dim Categoria1 As New CategoriaFuncionario(dalbenia.String_de_Conexao)
        Categoria1 = Categoria1.BUSCAR_UMA_CATEGORIA_POR_DESIGNACAO(ComboCategorias.Text)
        rodapeCodigoCategoria.Text = Categoria1.Codigo_Categoria_Funcionario
        rodapeIdadeMaxima.Text = Categoria1.IdadeMaxima
        rodapeIdadeMinima.Text = Categoria1.IdadeMinima
        VALIDAT_TUDO()
    End Sub

    ''' <summary>
    ''' The link that triggers this is visible only when the test flag is on.
    ''' </summary>
    Private Sub botaoPreencherTeste_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoPreencherTeste.LinkClicked
        PREENCHER_CAMPOS()
    End Sub

End Class
