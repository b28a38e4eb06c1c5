Imports Lanrobex
Public Class FrmSubssidio
    Dim ss As New Subssidio(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim cc As New CategoriaSubssidio(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim sg As New SubssidioGestao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ff As New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


    Private Sub Carregar_Categorias_De_subssidio()
        'Este sub limpa a combo box e carrega de novo inserindo 
        'as categorias de subssidio que foram buscar na base de dados
        Dim BUSCAr As New List(Of String)
        BUSCAr = cc.LISTAR_NOMES_DE_TODOS_SUBSSIDIOS_actualizaveis()
        comboTiposSubssidio.Items.Clear()
        For Each linha As String In BUSCAr
            comboTiposSubssidio.Items.Add(linha)
        Next
    End Sub

    Private Sub BUSCAR_E_ESCREVER()
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Se NOVO entao o funcionario ssta introduzindo um Subssidio nova
        'Caso contrario, o funcionario esta actualizando uma Subssidio existente
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Neste sub buscamos dados nas combos  muito fixe para evitar erros de digitacao
        If UCase(rodapeCodigoSubssidio.Text) <> "NOVO" Then
            'Vamos ao servidor e buscamos a Subssidio pelo seu codigo
            Dim subResumido As New SubssidioResumido
            subResumido = ss.BUSCAR_UM_SUBSSIDIO_RESUMIDO(rodapeCodigo.Text, rodapeCodigoSubssidio.Text)
            ' Setting the text can select a combo item and raise SelectedIndexChanged; the
            ' category id assigned after it is the one that stays.
            comboTiposSubssidio.Text = subResumido.Designação
            textoValorSubssidio.Text = subResumido.Valor
            comboTiposSubssidio.Enabled = False
            rodapeCategoriaSubssidio.Text = subResumido.IdCategoria
        Else
            comboTiposSubssidio.Enabled = True
        End If

    End Sub

    Private Sub comboTiposSubssidio_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If comboTiposSubssidio.Text <> "--Seleccione--" Then
            Dim unidade As String
            unidade = "Kz/" & cc.BUSCAR_UNIDADE_DE_TEMPO_DE_UM_SUBSSIDIO_POR_DESIGNACAO(comboTiposSubssidio.Text)
            legendaUnidadeSubssidio.Text = unidade
            If comboTiposSubssidio.Text = "Horas Extras" Then
                Dim f As New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                f = ff.Busca_um_Funcionario_por_Codigo1(
                    rodapeCodigo.Text, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A10_TipoCalculoSalarial)

                ' The hourly rate depends on the employee code and grade.
                Dim m As New Informacao_Salarial(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, f.Codigo_Funcionario, f.Escalao)
                textoValorSubssidio.Text = m.Salario_por_Hora
            End If
        End If
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer labels hold the employee and allowance codes that the load and save read, so
        ' they stay in use while hidden.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' Categories must be loaded first so the stored name can be found in the combo.
        Call Carregar_Categorias_De_subssidio()
        Call BUSCAR_E_ESCREVER()
    End Sub

    Private Sub BunifuThinButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BunifuThinButton21.Click
        Me.Close()
    End Sub

    Private Sub SALVAR()
        Dim valor As Double
        ' The text is converted implicitly to Double with the current culture, so an empty or
        ' non-numeric value throws before anything is saved.
        valor = textoValorSubssidio.Text
        Dim Codigo_Categoria As String
        Codigo_Categoria = cc.BUSCAR_CODIGO_DA_CATEGORIA_DE_UM_SUBSSIDIO(comboTiposSubssidio.Text)

        Dim Descricao As String
        ' Every new allowance is stored with this fixed description.
        Descricao = "Vazio"

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Se NOVO entao o funcionario ssta introduzindo um Subssidio nova
        'Caso contrario, o funcionario esta actualizando uma Subssidio existente
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim codigo_funcionario As String
        codigo_funcionario = rodapeCodigo.Text

        ' Only the exact text "Novo" takes the insert path; any other value is sent to the update
        ' as an existing allowance code.
        If rodapeCodigoSubssidio.Text = "Novo" Then
            'Nesta LINHA DE CODIGO ncontramos SUBSSIDIO QUE ESTAO SENDO DUPLICADOS
            Dim ESTE_SUBSSIDIO_NAO_ESTA_SENDO_DUPLICADO As Boolean
            ' The duplicate check runs only on insert and is keyed on employee code plus category
            ' code.
            ESTE_SUBSSIDIO_NAO_ESTA_SENDO_DUPLICADO = sg.ESTE_SUBSSIDIO_NAO_ESTA_SENDO_DUPLICADO_para_ESTE_FUNCIONARIO(codigo_funcionario, Codigo_Categoria)
            If ESTE_SUBSSIDIO_NAO_ESTA_SENDO_DUPLICADO = True Then
                'se tudo Ok, Insira uma nova Subssidio
                'activado = SIM por defeito.
                Dim confirm As Boolean = sg.ADICIONAR(Codigo_Categoria, codigo_funcionario, valor, Descricao, True)
                If confirm = True Then
                    MessageBox.Show("Subssídio adicionado com sucesso!", "Inserção", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The dialog closes only on success, so after an error the user can retry with
                    ' the same entries.
                    Me.Close()
                Else
                    MessageBox.Show("Não foi possível concluir a operação! Tente novamente.", "Inserção", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show("ESTE FUNCIONÁRIO JÁ POSSUI ESTE SUBSSÍDIO!", "Controlo de redundância", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            'Se ja eciste um registo de Subssidio entao so dever ser actualizado
            If sg.ACTUALIZAR_valor_do_subssidio(codigo_funcionario,
                 rodapeCodigoSubssidio.Text, valor) = True Then
                MessageBox.Show("O registo foi actualizado com sucesso!", "Inserção", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                MessageBox.Show("O registo não foi actualizado! Tente novamente.", "Inserção", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub

    Private Sub botaoAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdicionar.Click
        SALVAR()
    End Sub

    Private Sub comboTiposSubssidio_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboTiposSubssidio.SelectedIndexChanged
        Dim Categoria As String = ""
        Categoria = cc.BUSCAR_CODIGO_DA_CATEGORIA_DE_UM_SUBSSIDIO(comboTiposSubssidio.Text)
        rodapeCategoriaSubssidio.Text = Categoria
    End Sub
End Class
