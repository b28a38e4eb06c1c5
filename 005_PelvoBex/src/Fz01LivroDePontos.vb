' Drives a daily attendance book screen: for the date in the picker it looks up that day's book
' page, shows whether it has been signed off, and lists each employee's signature for that page in
' the grid. Every entry point (load, date change, sign-off, adding employees, saving the roll
' call, editing a row) ends by rebuilding the grid from the database through BUSCAR_PAGINA_ACTUAL
' or CARREGAR_TABELA. The page code kept in rodapeCodigoPagina.Text is the shared state that all
' writes and reloads read, so BUSCAR_PAGINA_ACTUAL must have run for the current date first. When
' hour control is on, a row edit opens a separate signature dialog instead of toggling presence in
' place.
Option Explicit On


Imports Torvalor
Imports Lanrobex

Public Class Fz01LivroDePontos
    ''' <summary>
    ''' Created once per form with the shared connection string; only the not-on-page check calls
    ''' it.
    ''' </summary>
    Dim vv As New Funcionario(dalbenia.String_de_Conexao)

#Region "METHODS"
    ''' <summary>
    ''' Rebuilds the grid from the signatures stored for the given page, colours the signature
    ''' column, and refreshes the legend counting employees missing from that page.
    ''' </summary>
    Private Sub CARREGAR_TABELA(ByVal Codigo_da_Pagina50 As String)
        'LImpar a tabela...
        Me.Tabela_Funcionario.Rows.Clear()

        Dim LISTA_FUNCIONARIOS As New List(Of FuncionarioAssinante)
        Dim FACE As New AssinaturaDoLivroDePontos(dalbenia.String_de_Conexao)
        LISTA_FUNCIONARIOS = FACE.LISTAR_FUNCIONARIOS_COM_ASSINTURA_NESTA_PAGINA(Codigo_da_Pagina50)
        Dim Contador As Integer = 0
        For Each Funcionario In LISTA_FUNCIONARIOS
            Contador = Contador + 1
            ' The order number follows list order, not employee code; the third employee becomes
            ' Contador 3, formatted by the helper to a length of 2.
            Dim NÚMERO_DE_ORDEM As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 2)
            Dim CODIGO_FUNC As String = Funcionario.CodigoFuncionario
            Dim NOME_DO_FUNCIONARIO As String = Funcionario.NomeDoFuncionario
            Dim ASSINATURA As String = Funcionario.Assinatura
            Dim HE As String = Funcionario.TempoCompletoEntradaTEXTO
            Dim HS As String = Funcionario.TempoCompletoSaidaTEXTO

            Dim msg As String = "Editar"
            If Funcionario.Assinatura = "Faltoso" Then
                msg = "Presente"
            ElseIf Funcionario.Assinatura = "Presente" Then
                msg = "Faltoso"
            Else
                msg = "Editar"
            End If
            Dim de_ferias As String = "NÃO"
            ' Column 8 shows image 1 for employees at work and image 2 for those on holiday.
            Dim cod_foto As Integer = 1
            If Funcionario.EstaDeFeria = True Then
                de_ferias = "SIM"
                cod_foto = 2
            End If

            ' Column layout that the rest of the form indexes by number: 0 order, 1 code, 2 name,
            ' 3 entry, 4 exit, 5 signature, 6 action icon (image 0), 7 holiday flag, 8 holiday
            ' image.
            Tabela_Funcionario.Rows.Add(
                                        NÚMERO_DE_ORDEM,
                                        CODIGO_FUNC,
                                        NOME_DO_FUNCIONARIO,
                                        HE,
                                        HS,
                                        ASSINATURA,
                                        Me.ImageList1.Images(0),
                                        de_ferias,
                                        Me.ImageList1.Images(cod_foto)
                                        )
        Next
        ' Painting reads the cells just added, so it must follow the loop.
        PINTAR_TABELA()
        Me.Tabela_Funcionario.ClearSelection()

        CONTROLAR_FUNCIONARIOS_QUE_NAO_ESTAO_NA_RUBRICA(Codigo_da_Pagina50)
    End Sub
    ''' <summary>
    ''' Sets the text colour of the signature column (index 5) for every row: blue for present, red
    ''' for absent, green for holiday, black for undefined.
    ''' </summary>
    Private Sub PINTAR_TABELA()
        Dim CletStyle As New DataGridViewCellStyle
        Dim Min As Integer
        Dim Max As Integer = Me.Tabela_Funcionario.Rows.Count
        Dim Columm_Indice As Integer = 5
        For Line = 0 To Max - 1
            Dim elem As String = Me.Tabela_Funcionario.Rows(Line).Cells(Columm_Indice).Value
            ' The comparisons are case-sensitive, and a value matching none of them keeps whatever
            ' colour the cell already had.
            If elem = "Presente" Then
                Me.Tabela_Funcionario.Rows(Line).Cells(Columm_Indice).Style.ForeColor = Color.Blue
            ElseIf elem = "Faltoso" Then
                Me.Tabela_Funcionario.Rows(Line).Cells(Columm_Indice).Style.ForeColor = Color.Red
            ElseIf elem = "De férias" Then
                Me.Tabela_Funcionario.Rows(Line).Cells(Columm_Indice).Style.ForeColor = Color.Green
            ElseIf elem = "Indefinido" Or elem = "Indefinida" Then
                Me.Tabela_Funcionario.Rows(Line).Cells(Columm_Indice).Style.ForeColor = Color.Black
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shows the legend only when the page is missing employees, with singular and plural wording.
    ''' </summary>
    Private Sub CONTROLAR_FUNCIONARIOS_QUE_NAO_ESTAO_NA_RUBRICA(ByVal IdCodigoLivro50 As String)
        Dim QT_FUNC As Integer = vv.CONTAR_TODOS
        Dim FACE As New AssinaturaDoLivroDePontos(dalbenia.String_de_Conexao)
        Dim QUANTOS_FORAM_CONTADOS As Integer = FACE.QUANTOS_FUNCIONARIOS_NAO_TAO_NA_RUBRICA(IdCodigoLivro50)
        Dim Msg As String = "Todos funcionários estão na página do livro!"
        ' For example a count of 3 gives "Existem (3) funcionários fora da página do livro!" and
        ' the legend is shown; a count of 0 hides it.
        If QUANTOS_FORAM_CONTADOS > 0 Then
            If QUANTOS_FORAM_CONTADOS = 1 Then
                Msg = "Existe um funcionário fora da página do livro!"
            Else
                Msg = "Existem (" & QUANTOS_FORAM_CONTADOS & ") funcionários fora da página do livro!"
            End If
            Me.legendaContando.Text = Msg
            Me.legendaContando.Visible = True
        Else
            Me.legendaContando.Text = Msg
            Me.legendaContando.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Writes one employee's signature for the page, deriving entry and exit times from the
    ''' configured normal schedule, then reloads the grid.
    ''' </summary>
    Private Sub ACTUALIZAR_ASSINATURAS_DE_UM_FUNCIONARIO(ByVal IdPag50 As String, ByVal CodigoFunc50 As String, ByVal Assinatura50 As String)
        Dim H_Norm_Ent As Integer = NÓS_GOSTAMOS.DE_ESTADO.Hora_de_Entrada
        Dim M_Norm_Ent As Integer = NÓS_GOSTAMOS.DE_ESTADO.Minuto_de_Entrada
        'NORMALIZANDO SAÍDA
        Dim H_Norm_Sai As Integer
        Dim M_Norm_Sai As Integer
        ' An absent or undefined signature gets an exit equal to the entry, so no worked time is
        ' recorded; with a configured schedule of 8:00 to 17:00, "Faltoso" stores 8:00 to 8:00 and
        ' "Presente" stores 8:00 to 17:00. The check is case-insensitive.
        If UCase(Assinatura50) = "FALTOSO" Or UCase(Assinatura50) = "INDEFINIDO" Then
            H_Norm_Sai = H_Norm_Ent
            M_Norm_Sai = M_Norm_Ent
        Else
            H_Norm_Sai = NÓS_GOSTAMOS.DE_ESTADO.Hora_de_Saida
            M_Norm_Sai = NÓS_GOSTAMOS.DE_ESTADO.Minuto_de_Saida
        End If

        Dim AUX_DATA As Date = Me.textoData.Value
        ' Full timestamps combine the picker's date with the chosen hour and minute, seconds at
        ' zero.
        Dim CONVERTER_HORA_ENTRADA As Date = Tempo.Criar_data_Completa_Em_DATA(AUX_DATA, H_Norm_Ent, M_Norm_Ent, 0)
        Dim CONVERTER_HORA_SAIDA As Date = Tempo.Criar_data_Completa_Em_DATA(AUX_DATA, H_Norm_Sai, M_Norm_Sai, 0)
        Dim FACE As New AssinaturaDoLivroDePontos(dalbenia.String_de_Conexao)
        Dim OBSERVACAO20 As String = "Sem descrição"
        Dim UTILIZAR_HORA_EXTRA_AUTOMATICA As Boolean = NÓS_GOSTAMOS.DE_ESTADO.HoraExtraAutomatica

        ' The automatic overtime setting is passed through, so the stored record depends on it as
        ' well as on the times.
        Dim EXECUTOU_COM_SUCESSO As Boolean = FACE.ASSINAR_SAIDA_DO_FUNCIONARIO_PELO_ADMIN(CodigoFunc50, IdPag50, Assinatura50, Me.textoData.Text, H_Norm_Ent, H_Norm_Sai, M_Norm_Ent, M_Norm_Sai, OBSERVACAO20, CONVERTER_HORA_ENTRADA, CONVERTER_HORA_SAIDA, UTILIZAR_HORA_EXTRA_AUTOMATICA)
        If EXECUTOU_COM_SUCESSO = True Then
            'Tudo bem!
        Else

            Dim msg As String = "Não foi possível gravar o registo!"
            MessageBox.Show(msg, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' The reload uses the form's page code rather than IdPag50, and it replaces any values
        ' alterar already wrote into the row.
        Call CARREGAR_TABELA(Me.rodapeCodigoPagina.Text)
    End Sub
    ''' <summary>
    ''' Saves the signature shown in every grid row to the page in one pass, counts failed writes,
    ''' reports them, and reloads the grid.
    ''' </summary>
    Private Sub ACTUALIZAR_TODAS_ASSINATURAS_DE_UM_FUNCIONARIO(ByVal Codigo_Pagina_Livro50 As String)
        Dim H_Norm_Ent As Integer = NÓS_GOSTAMOS.DE_ESTADO.Hora_de_Entrada
        Dim M_Norm_Ent As Integer = NÓS_GOSTAMOS.DE_ESTADO.Minuto_de_Entrada
        'NORMALIZANDO SAÍDA

        Dim H_Norm_Sai As Integer
        Dim M_Norm_Sai As Integer

        Dim FALHAS As Integer = 0
        For Each row As DataGridViewRow In Me.Tabela_Funcionario.Rows
            Dim A As Integer = row.Index
            ' Rows are read by column position: 1 holds the employee code and 5 the signature, as
            ' laid out by CARREGAR_TABELA.
            Dim CodigoF As String = Me.Tabela_Funcionario.Rows(A).Cells(1).Value
            Dim Assinatura As String = Me.Tabela_Funcionario.Rows(A).Cells(5).Value
            ' The exit time is reassigned in both branches on every row, so nothing carries over
            ' from the previous employee.
            If UCase(Assinatura) = "FALTOSO" Or UCase(Assinatura) = "INDEFINIDO" Then
                H_Norm_Sai = H_Norm_Ent
                M_Norm_Sai = M_Norm_Ent
            Else
                H_Norm_Sai = NÓS_GOSTAMOS.DE_ESTADO.Hora_de_Saida
                M_Norm_Sai = NÓS_GOSTAMOS.DE_ESTADO.Minuto_de_Saida
            End If

            Dim AUX_DATA As Date = Me.textoData.Value
            Dim CONVERTER_HORA_ENTRADA As Date = Tempo.Criar_data_Completa_Em_DATA(AUX_DATA, H_Norm_Ent, M_Norm_Ent, 0)
            Dim CONVERTER_HORA_SAIDA As Date = Tempo.Criar_data_Completa_Em_DATA(AUX_DATA, H_Norm_Sai, M_Norm_Sai, 0)
            Dim UtilizarHoraExtraAutomatica As Boolean = NÓS_GOSTAMOS.DE_ESTADO.HoraExtraAutomatica
            Dim OBSERVACAO20 As String = "Sem descrição"

            Dim FACE As New AssinaturaDoLivroDePontos(dalbenia.String_de_Conexao)
            Dim EXECUTOU_COM_SUCESSO As Boolean = FACE.ASSINAR_SAIDA_DO_FUNCIONARIO_PELO_ADMIN(CodigoF, Codigo_Pagina_Livro50, Assinatura, Me.textoData.Text, H_Norm_Ent, H_Norm_Sai, M_Norm_Ent, M_Norm_Sai, OBSERVACAO20, CONVERTER_HORA_ENTRADA, CONVERTER_HORA_SAIDA, UtilizarHoraExtraAutomatica)
            ' An employee on holiday gets no write by design, which is no failure.
            If EXECUTOU_COM_SUCESSO = False And Assinatura <> "De férias" Then
                FALHAS = FALHAS + 1
            End If
        Next
        ' With two rows failing, for example, the message reads "Não foi possível gravar (2)
        ' registo(s)!".
        If FALHAS = 0 Then
            MessageBox.Show("CHAMADA CONCLUÍDA COM SUCESSO!", "Chamada no L. de pontos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Não foi possível gravar (" & FALHAS & ") registo(s)!", "Chamada no L. de pontos", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Call CARREGAR_TABELA(Me.rodapeCodigoPagina.Text)
    End Sub
    ''' <summary>
    ''' Checks whether a book page exists for the date, sets the title, status colours and button
    ''' visibility to match, stores the page code, and loads or clears the grid.
    ''' </summary>
    Private Sub BUSCAR_PAGINA_ACTUAL(ByVal Data50 As Date)

        Dim PPG As New PaginaDoLivroDePontos(dalbenia.String_de_Conexao)
        Dim EXISTE_PAGINA As Boolean = PPG.EXISTE_UMA_PAGINA_PARA_HOJE(data50)

        Dim LINGOO As New Lumingo(data50, True)
        Dim ANEXO As String = LINGOO.Nome_do_Dia
        Dim NOME_DO_MES As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(data50.Month)
        Dim Dia_F As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(data50.Day, 2)
        Dim Ano As String = data50.Year.ToString
        ' The title takes the form "<day name>, 07 DE <month name> DE <year>", with the day
        ' formatted by the same length-2 helper.
        Dim DATA_A_MARCAR As String = ANEXO & ", " & Dia_F & " DE " & NOME_DO_MES & " DE " & Ano

        If EXISTE_PAGINA = True Then
            'Page ja existe...
            Me.legendaTituloPagina.ForeColor = Color.Green
            Me.legendaEstado.Text = "RUBRICADO"
            Me.legendaEstado.ForeColor = Color.Green
            Me.botaoRubricar2.Visible = False
            Me.botaoVerResumo2.Visible = True
            Me.Tabela_Funcionario.Visible = True
            ' The bulk save button appears only when hour control is off, because with hour
            ' control each signature is taken through the signature dialog.
            If NÓS_GOSTAMOS.DE_ESTADO.Controlar_Horas = False Then
                Me.botaoGravarChamadas2.Visible = True
            Else
                Me.botaoGravarChamadas2.Visible = False
            End If
        Else
            'Pagina ainda não foi criada...
            Me.botaoRubricar2.Visible = True
            Me.botaoVerResumo2.Visible = False
            Me.botaoGravarChamadas2.Visible = False
            Me.Tabela_Funcionario.Visible = False

            Me.legendaEstado.Text = "ESTA DATA NÃO FOI RUBRICADA!"
            Me.legendaEstado.ForeColor = Color.Red
            Me.legendaTituloPagina.ForeColor = Color.Red
        End If
        Me.legendaTituloPagina.Text = "Chamada referente à  " & DATA_A_MARCAR
        Dim PAggaSS3 As New PaginaDoLivroDePontos(dalbenia.String_de_Conexao)
        If EXISTE_PAGINA = True Then
            Me.rodapeExistePaginaActualizada.Text = EXISTE_PAGINA.ToString()
            'Page ja existe...
            Dim PAGINA_ACTUAL As PaginaDoLivroDePontos = PPG.BUSCAR_UMA_PAGINA_DO_LIVRO(data50)
            ' The page code written here is what every later write, reload and summary reads.
            Me.legendaReponsavel.Text = EU2.NOME_COMPLETO & "(" & EU2.TIPO & ")"
            Me.rodapeCodigoPagina.Text = PAGINA_ACTUAL.Codigo_Pagina
            ' This replaces the plain "RUBRICADO" set above with the page's order number.
            Me.legendaEstado.Text = "RUBRICADO (Pág. " & PAGINA_ACTUAL.NumeroOrdem & ")"
            Me.legendaEstado.ForeColor = Color.Green
        Else
            Me.rodapeExistePaginaActualizada.Text = EXISTE_PAGINA.ToString()
        End If

        ' Without a page the grid is emptied and hidden, and rodapeCodigoPagina keeps its previous
        ' text.
        If EXISTE_PAGINA = True Then
            Dim PAGINA As String = Me.rodapeCodigoPagina.Text
            Call CARREGAR_TABELA(PAGINA)
        Else
            Me.Tabela_Funcionario.Rows.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Handles a click on the action column (index 6) for a row; the signature column is index 5.
    ''' </summary>
    Private Sub alterar(ByVal Celula As DataGridViewCellEventArgs)
        Dim A As Integer = 6
        Dim M As Integer = 5
        ' The action runs on the clicked cell (Mono raises CellClick before it selects the cell); a
        ' click outside the rows asks the user to select a record.
        If Celula.RowIndex >= 0 Then
            ' Each part of the schedule is formatted by the length-2 helper so the grid shows
            ' times in the form "08H00".
            Dim H_Norm_Ent As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NÓS_GOSTAMOS.DE_ESTADO.Hora_de_Entrada, 2)
            Dim H_Norm_Sai As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NÓS_GOSTAMOS.DE_ESTADO.Hora_de_Saida, 2)
            Dim M_Norm_Ent As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NÓS_GOSTAMOS.DE_ESTADO.Minuto_de_Entrada, 2)
            Dim M_Norm_Sai As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NÓS_GOSTAMOS.DE_ESTADO.Minuto_de_Saida, 2)
            Dim ln As Integer = Celula.RowIndex
            ' Clicks on any other column of a row do nothing.
            If Celula.ColumnIndex = A Then
                Dim CODIGO_FUNC As String = Me.Tabela_Funcionario.Rows(ln).Cells(1).Value
                Dim CONTROLAR_HORAS As Boolean = NÓS_GOSTAMOS.DE_ESTADO.Controlar_Horas
                ' With hour control on, the edit goes through the signature dialog; employees on
                ' holiday are rejected with a message.
                If CONTROLAR_HORAS = True Then
                    Dim AUX As String = UCase(Me.Tabela_Funcionario.Rows(ln).Cells(M).Value)
                    If AUX <> "DE FÉRIAS" Then
                        Dim CODIGO_NOME As String = Me.Tabela_Funcionario.Rows(ln).Cells(2).Value
                        ' Assigning the date to a String converts it with the current culture's
                        ' format before passing it to the dialog.
                        Dim DATA_ As String = Me.textoData.Value.Date
                        Dim ID_PAGINA As String = Me.rodapeCodigoPagina.Text
                        Dim FORM As New FrmAssinaturaDigitalLiteral
                        FORM.rodapeCodigoFuncionario.Text = CODIGO_FUNC
                        FORM.rodapeData.Text = DATA_
                        FORM.rodapeCodigoPagina.Text = ID_PAGINA
                        FORM.textoNome.Text = CODIGO_NOME
                        FORM.ShowDialog()
                        ' The grid is reloaded after the dialog closes so whatever it saved is
                        ' shown.
                        Call CARREGAR_TABELA(Me.rodapeCodigoPagina.Text)
                    Else
                        Dim MSG As String = "Este funcionário está de férias!"
                        MessageBox.Show(MSG, "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    ' With hour control off, a click toggles presence: "Presente" becomes
                    ' "Faltoso" and "Faltoso" or "Indefinido" becomes "Presente".
                    Dim estilo_att As New DataGridViewCellStyle
                    Dim VALOR_ATUAL As String = Me.Tabela_Funcionario.Rows(ln).Cells(M).Value
                    Dim VALOR_FUTURO As String = "Indefinido"
                    If VALOR_ATUAL = "Presente" Then
                        VALOR_FUTURO = "Faltoso"
                        estilo_att.ForeColor = Color.Red
                        Me.Tabela_Funcionario.Rows(ln).Cells(M).Value = VALOR_FUTURO
                        ' An absent employee shows the entry time in both time columns, matching
                        ' the zero-length record ACTUALIZAR_ASSINATURAS_DE_UM_FUNCIONARIO stores.
                        Me.Tabela_Funcionario.Rows(ln).Cells(3).Value = H_Norm_Ent & "H" & M_Norm_Ent
                        Me.Tabela_Funcionario.Rows(ln).Cells(4).Value = H_Norm_Ent & "H" & M_Norm_Ent
                        ' The save reloads the grid, so the style and repaint that follow apply to
                        ' row ln of the rebuilt grid.
                        Call ACTUALIZAR_ASSINATURAS_DE_UM_FUNCIONARIO(rodapeCodigoPagina.Text, CODIGO_FUNC, VALOR_FUTURO)
                        Me.Tabela_Funcionario.Rows(ln).Cells(M).Style = estilo_att
                        Call PINTAR_TABELA()
                    ElseIf VALOR_ATUAL = "Faltoso" Or VALOR_ATUAL = "Indefinido" Then
                        VALOR_FUTURO = "Presente"
                        estilo_att.ForeColor = Color.Blue
                        Me.Tabela_Funcionario.Rows(ln).Cells(M).Value = VALOR_FUTURO
                        Dim VALOR_HORA_ENTRADA As String = H_Norm_Ent & "H" & M_Norm_Ent
                        Dim VALOR_HORA_SAIDA As String = H_Norm_Sai & "H" & M_Norm_Sai
                        Me.Tabela_Funcionario.Rows(ln).Cells(3).Value = VALOR_HORA_ENTRADA
                        Me.Tabela_Funcionario.Rows(ln).Cells(4).Value = VALOR_HORA_SAIDA
                        Call ACTUALIZAR_ASSINATURAS_DE_UM_FUNCIONARIO(rodapeCodigoPagina.Text, CODIGO_FUNC, VALOR_FUTURO)
                        Me.Tabela_Funcionario.Rows(ln).Cells(M).Style = estilo_att
                        Call PINTAR_TABELA()
                    Else
                        VALOR_FUTURO = "Indefinido"
                        Dim MSG As String = "Este funcionário está de férias!"
                        MessageBox.Show(MSG, "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        Else
            ' A negative row index means the header row was clicked.
            Dim MSG As String = "Por favor seleccione um registo!"
            MessageBox.Show(MSG, "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Only the date part is used, so changing the picker's time has no effect on which page is
    ''' looked up.
    ''' </summary>
    Private Sub textoData_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoData.ValueChanged
        BUSCAR_PAGINA_ACTUAL(Me.textoData.Value.Date)
    End Sub
    ''' <summary>
    ''' Signs off the book for the picked date: makes sure a diary exists for that date, creates it
    ''' if needed, then creates the book page unless one already exists.
    ''' </summary>
    Private Sub RUBRICAR()
        'PEG AS PERMISSOES ...
        Dim PERMISSAO_BOOL_INSS As Boolean = NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS
        Dim PERMISSAO_BOOL_HORA_EXTRA As Boolean = NÓS_GOSTAMOS.DE_ESTADO.HoraExtraAutomatica
        Dim PERMISSAO_ALTO_A10_TIPO_CALCULO_SALARIO As String = NÓS_GOSTAMOS.DE_ESTADO.A10_TipoCalculoSalarial

        Dim DATA_ESCOLHIDA As Date = Me.textoData.Value.Date.Date
        Dim AUX As New Diario(dalbenia.String_de_Conexao)
        Dim EXISTE_DIARIO_PARA_ESTA_DATA As Boolean = AUX.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(DATA_ESCOLHIDA)
        ' A missing diary is created on the spot, with a message telling the user whether that
        ' worked.
        If EXISTE_DIARIO_PARA_ESTA_DATA = False Then
            Dim CONSEGUIU_ABRIR_DIARIO As Boolean = AUX.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(DATA_ESCOLHIDA, False, EU2.USER_NAME)
            If CONSEGUIU_ABRIR_DIARIO = True Then
                Dim msg As String = "Notamos que não existia diário aberto no " & DATA_ESCOLHIDA & "!" & vbNewLine
                Dim msg2 As String = "No entanto, Acabamos de criar." & vbNewLine
                Dim msgfinal As String = msg & msg2 & "Agora o livro será rubricado!"
                MessageBox.Show(msgfinal, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim msg As String = "Notamos que não existia diário aberto no dia " & DATA_ESCOLHIDA & "!" & vbNewLine
                Dim msg2 As String = "Tantamos criar, mas sem sucesso." & vbNewLine
                Dim msg3 As String = "Contacte o serviço de apoio ao cliente ou tente mais tarde."
                Dim msgfinal As String = msg & msg2 & msg3
                MessageBox.Show(msgfinal, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        ' Existence is checked again instead of trusting the creation result, so the page is only
        ' created when a diary is really present.
        EXISTE_DIARIO_PARA_ESTA_DATA = AUX.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(DATA_ESCOLHIDA)
        If EXISTE_DIARIO_PARA_ESTA_DATA = True Then
            Dim PAGES As New PaginaDoLivroDePontos(dalbenia.String_de_Conexao)
            Dim EXISTE_PAGINA As Boolean = PAGES.EXISTE_UMA_PAGINA_PARA_HOJE(DATA_ESCOLHIDA)
            If EXISTE_PAGINA = True Then
                MessageBox.Show("Este dia já está rubricado!")
            Else
                'TUDO OK! PODE FAZER CHAMADA...
                'NORMALIZANDO ENTRADA

                Dim NORMALIZAR_HORA_ENTRADA1 As Integer = NÓS_GOSTAMOS.DE_ESTADO.Hora_de_Entrada
                Dim NORMALIZAR_MINUTO_ENTRADA11 As Integer = NÓS_GOSTAMOS.DE_ESTADO.Minuto_de_Entrada
                'NORMALIZANDO SAÍDA

                Dim NORMALIZAR_HORA_SAIDA1 As Integer = NÓS_GOSTAMOS.DE_ESTADO.Hora_de_Saida
                Dim NORMALIZAR_MINUTO_SAIDA1 As Integer = NÓS_GOSTAMOS.DE_ESTADO.Minuto_de_Saida
                Dim REGISTO_FALTA As New List(Of String)
                Dim ano_trabalho As Integer = NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual
                ' InputBox returns an empty string on Cancel, so cancelling still creates the
                ' page, with an empty comment.
                Dim COMENTARIO As String = InputBox("Digite um Comentário:", "Comentário", "Sem comentário")
                ' The page is created with the normal schedule and the INSS, overtime and salary
                ' calculation settings read at the start of this method.
                Dim EXECUTOU_COM_SUCESSO As Boolean = PAGES.ADICIONAR_PAGINA_NO_LIVRO(DATA_ESCOLHIDA, EU2.USER_NAME, EU2.USER_NAME, COMENTARIO, NORMALIZAR_HORA_ENTRADA1, NORMALIZAR_MINUTO_ENTRADA11, NORMALIZAR_HORA_SAIDA1, NORMALIZAR_MINUTO_SAIDA1, PERMISSAO_BOOL_HORA_EXTRA, PERMISSAO_BOOL_INSS, PERMISSAO_ALTO_A10_TIPO_CALCULO_SALARIO)

                If EXECUTOU_COM_SUCESSO = True Then
                    Dim msg As String = "O livro foi rubricado com sucesso!"
                    MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Dim msg As String = "Falha: a rúbrica do livro não foi concluída!"
                    MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            ' Runs whether the page was just created or already existed, so the screen reflects
            ' the stored state.
            Call BUSCAR_PAGINA_ACTUAL(DATA_ESCOLHIDA)
        Else
            ' When the diary could not be created, this message follows the earlier failure
            ' message, so the user sees two errors.
            Dim msg As String = "O diário do dia " & DATA_ESCOLHIDA & " não foi criado!" & vbNewLine
            msg = msg & "tentamos criar, mas não foi possível!" & vbNewLine
            Dim msg2 As String = "Tente novamente ou contacte o apoio ao cliente do Ango gestão!"
            MessageBox.Show(msg & msg2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Reloads the grid for the page code already on the form, without checking the date again.
    ''' </summary>
    Private Sub REcarregarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REcarregarToolStripMenuItem.Click
        Call CARREGAR_TABELA(rodapeCodigoPagina.Text)
    End Sub

#End Region
#Region "PROPERTIES"
#End Region
#Region "CONSTRUCTOR"
#End Region
#Region "BUISINESS LAYER"

    ''' <summary>
    ''' The test-mode strip is shown only when the test flag is set, and the bulk save button is
    ''' enabled only without hour control.
    ''' </summary>
    Private Sub Fz01LivroDePontos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.rodapeCima.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim VER_SE_CONTROLA_HORAS As Boolean = NÓS_GOSTAMOS.DE_ESTADO.Controlar_Horas
        Me.rodapeControlaHoras.Text = VER_SE_CONTROLA_HORAS.ToString
        Me.botaoGravarChamadas2.Enabled = Not VER_SE_CONTROLA_HORAS
        Dim DATA_DE_HOJE As Date = Me.textoData.Value.Date
        ' Loads the page for the date the picker holds when the form opens.
        Call BUSCAR_PAGINA_ACTUAL(DATA_DE_HOJE)
    End Sub
    ''' <summary>
    ''' Opens the roll call summary as a modal dialog for the current page, with model "1".
    ''' </summary>
    Private Sub VER_RESUMO()

        Dim Form As New FrmResumoDaChamada001K()
        Form.rodapModelo.Text = "1"
        Form.rodapeCodigoPaginaLivro.Text = Me.rodapeCodigoPagina.Text
        Form.ShowDialog()
    End Sub
    Private Sub Tabela_Funcionario_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela_Funcionario.CellClick
        Call alterar(e)
    End Sub
    Private Sub botaoVerResumo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVerResumo2.Click
        Call VER_RESUMO()
    End Sub
    Private Sub botaoRubricar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoRubricar2.Click
        Call RUBRICAR()
    End Sub
    Private Sub VerResumoDaChamadaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerResumoDaChamadaToolStripMenuItem.Click
        Call VER_RESUMO()
    End Sub
    ''' <summary>
    ''' Adds to the page every employee not yet on it, reports how many were added, and reloads the
    ''' screen.
    ''' </summary>
    Private Sub ADICIONAR_MAIS(ByVal iDpAG80 As String)
        'PEG AS PERMISSOES ...
        Dim PERMISSAO_BOOL_INSS As Boolean = NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS
        Dim PERMISSAO_BOOL_HORA_EXTRA As Boolean = NÓS_GOSTAMOS.DE_ESTADO.HoraExtraAutomatica
        Dim PERMISSAO_ALTO_A10_TIPO_CALCULO_SALARIO As String = NÓS_GOSTAMOS.DE_ESTADO.A10_TipoCalculoSalarial
        'OBJECTS
        Dim pp As New AssinaturaDoLivroDePontos(dalbenia.String_de_Conexao)
        'VERIFICAR SE AINDA HÁ FUNCIONÁRIOS PARA RUBRICAR...
        Dim QUANTID_AINDA_POR_RUBRICAR As Integer = pp.QUANTOS_FUNCIONARIOS_NAO_TAO_NA_RUBRICA(iDpAG80)
        ' When no employee is missing, nothing is written and the user is told so.
        If QUANTID_AINDA_POR_RUBRICAR > 0 Then
            Dim DATA_ESCOLHIDA As Date = Me.textoData.Value
            Dim DATA_HOJE As Date = DATA_ESCOLHIDA.Date
            Dim H_ENTRADA As Integer = NÓS_GOSTAMOS.DE_ESTADO.Hora_de_Saida
            Dim M_SAIDA As Integer = NÓS_GOSTAMOS.DE_ESTADO.Minuto_de_Saida
            Dim REGISTO_FALTA As New List(Of String)
            Dim ano_trabalho As Integer = NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual

            ' Only the date part of the picker is passed; the hour and minute come from the
            ' configured exit time.
            Dim SALVOU_COM_SUCESSO As Integer = pp.ADICIONAR_TODAS_ASSINATURAS_INCIALIZANDO_AS777(iDpAG80, DATA_HOJE, H_ENTRADA, M_SAIDA, EU2.USER_NAME, EU2.USER_NAME, PERMISSAO_BOOL_INSS, PERMISSAO_ALTO_A10_TIPO_CALCULO_SALARIO)
            Dim msg As String = ""
            ' Any count other than 1 uses the plural form, so a result of 3 reads "(3)
            ' Funcionários foram adicionados na página do livro", and 0 reads the same way with 0.
            If SALVOU_COM_SUCESSO = 1 Then
                msg = "Um funcionário foi adicionado na página do livro!"
            Else
                msg = "(" & SALVOU_COM_SUCESSO & ") Funcionários foram adicionados na página do livro"
            End If
            MessageBox.Show(msg, "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Reloading through the page lookup also refreshes the legend of employees still
            ' missing.
            Call BUSCAR_PAGINA_ACTUAL(DATA_HOJE)
        Else
            Dim msg As String = "Todos funcionários já se encontram nesta página do livro!"
            MessageBox.Show(msg, "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub AdicionarTodosFuncionáriosNoLivroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdicionarTodosFuncionáriosNoLivroToolStripMenuItem.Click
        Call ADICIONAR_MAIS(Me.rodapeCodigoPagina.Text)
    End Sub
    Private Sub botaoGravarChamadas2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoGravarChamadas2.Click
        ' Saves the signatures currently shown in the grid for the stored page code.
        Call ACTUALIZAR_TODAS_ASSINATURAS_DE_UM_FUNCIONARIO(Me.rodapeCodigoPagina.Text)
    End Sub


#End Region


End Class
