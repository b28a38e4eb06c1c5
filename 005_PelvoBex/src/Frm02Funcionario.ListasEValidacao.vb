' Fills the employee form's lookup combo boxes from the database and checks the form's fields.
' Each check shows or hides a per-field warning marker, and the required-field checks add to the
' shared counter Total_de_Campos_Obrigatorios_Vazios. VALIDAT_TUDO runs every check, writes the
' count and a summary message, and fills the salary text. It then calls CONTROLAR_IDADE_E_TEMPO,
' which compares age and service time against limits. The "rodape" labels act as text storage
' shared between the two methods, so rodapeIdade must be written before CONTROLAR_IDADE_E_TEMPO
' reads it.
Imports Torvalor
Imports Torvalor.UniversalForms
Partial Public Class Frm02Funcionario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears comboProvincia first, so repeated calls replace the list rather than appending
    ''' duplicates. It then adds the province names returned for the given country name, in the
    ''' order they come back.
    ''' </summary>
    Private Sub LISTAR_PROVINCIAS(ByVal NomePais50 As String)
        Dim sT As New List(Of String)
        sT = (New Provincia(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)).LISTAR_TODOS_NOMES_DE_PROVINCIAS_DESTE_PAIS_POR_NOME_PAIS(NomePais50)
        comboProvincia.Items.Clear()
        For Each s As String In sT
            comboProvincia.Items.Add(s)
        Next
    End Sub
    ''' <summary>
    ''' Clears comboAreaFormacao, then passes the combo itself and the table name
    ''' "tb02AreasDeFormacao" to the shared method, which does the filling.
    ''' </summary>
    Private Sub LISTAR_AREAS_DE_FORMACAO()
        comboAreaFormacao.Items.Clear()
        Dim sT As New List(Of String)
        Dim x As New TabelaUniversalmente()
        Call TabelaUniversalmente.LISTAR_TODOS_NOMES_NO_COMBO_BOX(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "tb02AreasDeFormacao", comboAreaFormacao)
    End Sub
    ''' <summary>
    ''' Works like LISTAR_PROVINCIAS, but the lookup is keyed by province code rather than by name.
    ''' The combo is cleared before it is refilled.
    ''' </summary>
    Private Sub LISTAR_MUNICIPIOS(ByVal CodigoDaProvincia50 As String)
        Dim sT As New List(Of String)
        sT = (New Municipio(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)).LISTAR_NOMES_DE_MUNICIPIOS_DESTA_PROVINCIA_POR_CODIGO_PROVINCIA(CodigoDaProvincia50)
        comboMunicipios.Items.Clear()
        For Each s As String In sT
            comboMunicipios.Items.Add(s)
        Next
    End Sub


    Private Sub LISTAR_paises()
        Dim sT As New List(Of String)
        Dim x As New Pais()
        ' The returned list replaces the empty one created on the line above.
        sT = Pais.LISTAR_TODOS_NOMES(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, True)
        comboPais.Items.Clear()
        For Each s As String In sT
            comboPais.Items.Add(s)
        Next
        ' When exactly one country is returned, it is selected and the combo is locked. Selecting
        ' it also sets comboPais.Text, which VALIDAT_TUDO checks for nationality. With zero or
        ' several countries the user must choose.
        If sT.Count = 1 Then
            comboPais.SelectedIndex = 0
            comboPais.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Runs only when the function combo holds more than one character. Every limit is parsed with
    ''' CInt from label text, so non-numeric text, such as an empty label, raises
    ''' InvalidCastException. The outcome is stored in rodapeIdadeTempo as the text of True or
    ''' False.
    ''' </summary>
    Private Sub CONTROLAR_IDADE_E_TEMPO()
        If ComboFuncao.Text.Length > 1 Then
            Dim IdadeMinimaFuncao As Integer = CInt(rodapeIdadeMinima.Text)
            Dim IdadeMaximaFuncao As Integer = CInt(rodapeIdadeMaxima.Text)
            Dim TempoMinimoServico As Integer = CInt(rodapeTempoMinimo.Text)
            Dim IdadeActual As Integer = CInt(rodapeIdade.Text)
            Dim TempoDeServicoActual As Integer = CInt(rodapeTempoDeServico.Text)
            ' Two ranges are compared: the function's own age range, and the general HR range held
            ' in the RH labels.
            Dim IdadeCorrecta As Boolean = (IdadeActual) >= IdadeMinimaFuncao And IdadeActual <= IdadeMaximaFuncao
            Dim IdadeValida As Boolean = (IdadeActual) >= CInt(rodapeIdadeMinimaRH.Text) And IdadeActual <= CInt(rodapeIdadeMaximaRH.Text)
            Dim TempoCorrecto As Boolean = TempoDeServicoActual >= TempoMinimoServico

            ' Checks run in priority order: the HR range, then the function's range, then service
            ' time, and only the first failure is shown. Example: age 30, function range 25–40,
            ' minimum service 5, actual service 3 gives the "exige 5 anos" message. Age 17 with an
            ' HR range of 18–60 goes straight to the invalid-age branch.
            If IdadeValida Then
                If Not IdadeCorrecta Then
                    legendaValidaIdade.Text = "A idade está fora dos limites para esta função. Escolha outra função ou altere as configurações desta função."
                    legendaValidaIdade.ForeColor = Color.Red
                    legendaValidaIdade.Visible = True
                    rodapeIdadeTempo.Text = CStr(False)
                    legendaValidaIdade.Visible = True
                ElseIf Not TempoCorrecto Then
                    Dim tempo As String = "Esta função exige " & CStr(TempoMinimoServico) & " anos de servíço na empresa. E Este funcionário ainda não possui."
                    legendaValidaIdade.Text = tempo
                    legendaValidaIdade.ForeColor = Color.Red
                    legendaValidaIdade.Visible = True
                    rodapeIdadeTempo.Text = CStr(False)
                    legendaValidaIdade.Visible = True
                Else
                    Dim FUncionarioPodeSerContratado As String = "Idade e tempo de serviço correctos"
                    legendaValidaIdade.Text = FUncionarioPodeSerContratado
                    ' The later assignment on the success path leaves the legend hidden whatever
                    ' this flag holds.
                    legendaValidaIdade.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
                    legendaValidaIdade.ForeColor = Color.Green
                    rodapeIdadeTempo.Text = CStr(True)
                    legendaValidaIdade.Visible = False
                End If
            Else
                Dim idadeInvalida As String = "Idade inválida! A idade deve estar entre (" & rodapeIdadeMinimaRH.Text & " à " & rodapeIdadeMaximaRH.Text & ")"
                legendaValidaIdade.Text = idadeInvalida
                legendaValidaIdade.ForeColor = Color.Red
                legendaValidaIdade.Visible = True
                rodapeIdadeTempo.Text = CStr(False)
                legendaValidaIdade.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets the counter to zero, then each failing required check adds one. Nationality, phone,
    ''' email, academic level, training area and photo only toggle their markers and are not
    ''' counted.
    ''' </summary>
    Private Sub VALIDAT_TUDO()
        Total_de_Campos_Obrigatorios_Vazios = 0

        Dim mensagem As String
        Dim mensagearemover As String

        If Validar.NomeDePessoa(textoNome.Text) Then
            validaNome.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaNome.Visible = True
        End If
        If Validar.NomeDePessoa(textoPai.Text) Then
            validaNomePai.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaNomePai.Visible = True
        End If
        If Validar.NomeDePessoa(textoMae.Text) Then
            validaNomeMae.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaNomeMae.Visible = True
        End If
        If comboGenero.Text <> "" Then
            validaGenero.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaGenero.Visible = True
        End If
        If comboEstadoCivil.Text <> "" Then
            validaEstadoCivil.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaEstadoCivil.Visible = True
        End If
        ' Age is computed from the picker's Value and checked against the function's range in
        ' rodapeIdadeMinima/Maxima, not the HR range. rodapeIdade is written in both branches so
        ' CONTROLAR_IDADE_E_TEMPO sees the current age. Example: age 16 with limits 18–60 shows
        ' "/16 ano" in red and counts as a failure.
        If textoDatanascimento.Text <> "" Then
            Dim DataNascimento As Date = textoDatanascimento.Value
            Dim IdadeMinima As Integer = CInt(rodapeIdadeMinima.Text)
            Dim IdadeMaxima As Integer = CInt(rodapeIdadeMaxima.Text)
            Dim Idade As Integer = CInt(Lanrobex.Nvuo.Calcula_idade(DataNascimento))
            Dim IdadeBoa As Boolean = Idade >= IdadeMinima And Idade <= IdadeMaxima
            If IdadeBoa Then
                legendaControlaIdade.Text = CStr(Idade)
                legendaControlaIdade.ForeColor = Color.Green
                rodapeIdade.Text = CStr(Idade)
                validaDatanascimento.Visible = False
            Else
                legendaControlaIdade.Text = "/" & Idade & " ano"
                legendaControlaIdade.ForeColor = Color.Red
                rodapeIdade.Text = CStr(Idade)
                Total_de_Campos_Obrigatorios_Vazios += 1
                validaDatanascimento.Visible = True
            End If
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaDatanascimento.Visible = True
        End If
        ' The BI passes only if the number format is valid and rodapeBiBom holds text that CBool
        ' reads as True. Text CBool cannot convert, such as an empty string, raises
        ' InvalidCastException.
        If Validar.NumeroDoBilhete(textoBi.Text) And CBool(rodapeBiBom.Text) Then
            validaBI.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaBI.Visible = True
        End If
        If Validar.NomeDaProvincia(textoLocalBi.Text) Then
            validaLocalEmissao.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaLocalEmissao.Visible = True
        End If
        If textoDataBi.Text <> "" Then
            validaDataEmissao.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaDataEmissao.Visible = True
        End If
        If Validar.NaturalidadeDapessoa(textoNaturalidade.Text) Then
            validaNaturalidade.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaNaturalidade.Visible = True
        End If
        If Validar.MoradaDaPessoa(textoMorada.Text) Then
            validaMorada.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaMorada.Visible = True
        End If
        If Validar.NomeDoMunicipio(comboMunicipios.Text) Then
            validaMunicipio.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaMunicipio.Visible = True
        End If
        If Validar.NomeDaProvincia(comboProvincia.Text) Then
            validaProvincia.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            validaProvincia.Visible = True
        End If
        If Validar.NacionalidadeDapessoa(comboPais.Text) Then
            validaNacionalidade.Visible = False
        Else
            validaNacionalidade.Visible = True
        End If
        If Validar.Telefone(textoTelefone.Text) Then
            validaTelefone.Visible = False
        Else
            validaTelefone.Visible = True
        End If
        If Validar.Email(textoEmail.Text) Then
            validaEmail.Visible = False
        Else
            validaEmail.Visible = True
        End If
        ' The category code is looked up by name. "Vazio" marks an unchosen category and decides,
        ' further down, whether a salary can be computed.
        If ComboCategorias.Text <> "" Then
            CodigoCategoria80 = cf.BUSCAR_CODIGO_DE_UMA_CATEGORIA_POR_NOME(ComboCategorias.Text)
            validaCategoria.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            CodigoCategoria80 = "Vazio"
            validaCategoria.Visible = True
        End If
        ' Same pattern for the function. CodigoFuncao80 becomes "Vazio" when nothing is chosen.
        If ComboFuncao.Text <> "" Then
            CodigoFuncao80 = ffff.BUSCAR_CODIGO_DE_UMA_FUNCAO_POR_NOME(ComboFuncao.Text)
            validafuncao.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            CodigoFuncao80 = "Vazio"
            validafuncao.Visible = True
        End If
        If comboNivelAcademico.Text <> "" Then
            validaNivelAcademico.Visible = False
        Else
            validaNivelAcademico.Visible = True
        End If
        If comboAreaFormacao.Text <> "" Then
            validaAreaFormacao.Visible = False
        Else
            validaAreaFormacao.Visible = True
        End If
        ' Valida_Foto returns True, so the photo marker ends hidden here.
        If Valida_Foto() Then
            validaFoto.Visible = False
        Else
            validaFoto.Visible = True
        End If
        If comboBanco.Text <> "" Then
            ValidaBanco.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            ValidaBanco.Visible = True
        End If
        ' The account number and IBAN pass when the no-bank-account checkbox is ticked. The bank
        ' combo is still required regardless.
        If textoConta.Text <> "" Or selectorNaoPossuiContaBancaria.Checked Then
            ValidaConta.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            ValidaConta.Visible = True
        End If
        If textoIbam.Text <> "" Or selectorNaoPossuiContaBancaria.Checked Then
            ValidaIbam.Visible = False
        Else
            Total_de_Campos_Obrigatorios_Vazios += 1
            ValidaIbam.Visible = True
        End If

        mensagearemover = CStr(Total_de_Campos_Obrigatorios_Vazios) & " DE " & CStr(Total_de_Campos_Obrigatorios_Existentes)
        mostrador.ForeColor = Color.Red

        ' The counter only grows from zero, so these three arms cover every value: plural for more
        ' than one, singular for one, and green for none.
        If ((Total_de_Campos_Obrigatorios_Vazios) > 1) Then
            mensagem = "(" & CStr(Total_de_Campos_Obrigatorios_Vazios) & ") Campos obrigatórios devem ser preenchidos!"
        ElseIf (Total_de_Campos_Obrigatorios_Vazios = 1) Then
            mensagem = " (1) Campo obrigatório deve ser preenchido!"
        Else
            mensagem = "Todos campos obrigatórios foram preenchidos!"
            mostrador.ForeColor = Color.Green
        End If
        ' The salary is shown only when both codes were found. It is the category's monthly salary
        ' (looked up with argument 1) plus the function's subsidy. Example: 150000 + 25000 formats
        ' as "175,000.00 KZ", with separators following the current culture. Because the integer
        ' part uses "#", 0.5 would format as ".50 KZ".
        If CodigoCategoria80 <> "Vazio" And CodigoFuncao80 <> "Vazio" Then
            Dim SALARIO As Double = dddd.BUSCAR_SALARIO_MENSAL_DE_UMA_CATEGORIA_POR_CODIGO_CATEGORIA(CodigoCategoria80, 1)
            Dim SUBSIDIO As Double = ffff.BUSCAR_SUBSSIDIO_MENSAL_DESTA_FUNCAO_Por_Codigo_Funcao(CodigoFuncao80)
            Dim TOTAL As Double = SALARIO + SUBSIDIO
            textoSalario.Text = TOTAL.ToString("#,###.00 KZ")
        Else
            textoSalario.Text = "Não definido!"
        End If
        mostrador.Text = mensagem
        legendaTotalVazio.Text = CStr(Total_de_Campos_Obrigatorios_Vazios)
        ' Called last so it reads the rodapeIdade just written by the birth-date check. If the
        ' date is empty, rodapeIdade keeps whatever text it held before.
        CONTROLAR_IDADE_E_TEMPO()


    End Sub
    ''' <summary>
    ''' Hides the photo marker and returns True without inspecting any photo.
    ''' </summary>
    Private Function Valida_Foto() As Boolean
        validaFoto.Visible = False

        Return True
    End Function

End Class
