' Drives one monthly salary processing run in a form: on load it either creates a new processing
' record for the current month or reopens the one whose code is in rodapeCodigoProcessamento, then
' lists that run's employees in tabelaProdutos and totals their amounts. CARREGAR_TABELA_GERAL is
' the central refresh; it writes raw totals into the rodape* fields, and actualizar_dados and
' REGISTAR_NO_PRE_GASTO later read those fields back to save the run and record the expense. The
' literal "NOVO" in the processing-code field marks a run not yet created. Pending
' absence-justification requests for the footer month and year hide botaoNovo, so the run cannot
' be finalised until they are answered.
Imports System.Windows, System, System.IO, System.Drawing, System.Drawing.Drawing2D, System.ComponentModel, System.Drawing.Printing
Imports Lanrobex
Imports System.Runtime.CompilerServices
Public Class FrmSalarioProcessa30

    Private rr As New Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Used to check that the current year is registered as an economic year before a run is
    ''' created, and again when cancelling fails.
    ''' </summary>
    Private aaee As New AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Shared data object for the employees of the run: it lists them for the grid and excludes or
    ''' restores one of them.
    ''' </summary>
    Private mm As New FuncionarioProcessados30(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


    ''' <summary>
    ''' Colours the text of every cell in every grid row by the row's column 7 value, which
    ''' CARREGAR_TABELA_GERAL fills with fp30.Excluido. Excluded rows turn red and active rows turn
    ''' green, so this must run after the rows are added.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim itm As New DataGridViewCellStyle

        For i As Integer = 0 To tabelaProdutos.Rows.Count - 1 Step +1
            Dim myColotObj As System.Drawing.Color = Color.Black
            Dim estadocolorCel As Integer = 7
            Dim controleDePintura As Boolean = tabelaProdutos.Rows(i).Cells(estadocolorCel).Value
            If controleDePintura = True Then
                myColotObj = Color.Red
            Else
                myColotObj = Color.Green
            End If
            tabelaProdutos.Rows(i).Cells(0).Style.ForeColor = myColotObj
            tabelaProdutos.Rows(i).Cells(1).Style.ForeColor = myColotObj
            tabelaProdutos.Rows(i).Cells(2).Style.ForeColor = myColotObj
            tabelaProdutos.Rows(i).Cells(3).Style.ForeColor = myColotObj
            tabelaProdutos.Rows(i).Cells(4).Style.ForeColor = myColotObj
            tabelaProdutos.Rows(i).Cells(5).Style.ForeColor = myColotObj
            tabelaProdutos.Rows(i).Cells(6).Style.ForeColor = myColotObj
            tabelaProdutos.Rows(i).Cells(7).Style.ForeColor = myColotObj


        Next

    End Sub


    ''' <summary>
    ''' Rebuilds the grid and all totals for the run whose code is in rodapeCodigoProcessamento;
    ''' nothing happens while that code is "NOVO" in any letter case. Column layout: 0 row number, 1
    ''' processing code, 2 name, 3 function, 4 formatted net salary, 5 ACTIVO/INACTIVO text, 6
    ''' employee code, 7 Excluido flag.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL()
        Dim vCodigoProcess As String = rodapeCodigoProcessamento.Text
        If UCase(vCodigoProcess) <> "NOVO" Then
            Dim Total_de_INSS_Do_Funcionario As Double = 0
            Dim Total_de_INSS_Do_Empregador As Double = 0
            Dim Total_de_Descontos As Double = 0
            Dim Total_de_Aumentos As Double = 0
            Dim Total_de_IRT As Double = 0
            Dim Total_de_Liquido_Sanalario As Double = 0
            Dim Total_de_SB As Double = 0
            Dim Total_de_Funcionarios As Double = 0
            Dim Total_de_Activos As Double = 0
            Dim Total_de_Inactivos As Double = 0
            Dim Despesa_Total As Double = 0

            Dim vExcluido As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS
            Dim Li_Lista As New List(Of FuncionarioProcessados30)
            Li_Lista = mm.LISTAR_FUNCIONARIOS_DESTE_PROCESSAMENTO(vCodigoProcess, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A10_TipoCalculoSalarial)
            ' Rows are cleared before refilling, so repeated calls from the reload, filter and
            ' exclude actions never duplicate rows.
            tabelaProdutos.Rows.Clear()
            Dim mGO As Integer = 0
            Dim mGO1 As Double = 0
            For Each fp30 As FuncionarioProcessados30 In Li_Lista
                ' The counter advances for every listed employee, hidden or not. With employees 1
                ' and 3 active, employee 2 excluded and the hide box checked, the grid shows row
                ' numbers derived from 1 and 3.
                mGO += 1
                Dim vNnn As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(mGO, 2)

                Dim vIDFuncionario As String = fp30.CodigoFuncionario
                Dim vCodProcess As String = fp30.CodigoProcessamento
                Dim vNome As String = fp30.NomeFuncionario
                Dim vFuncao As String = fp30.NomeFuncao
                Dim vLiquido As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(fp30.SalarioLiquido, False, "AOA", 4)
                Dim vEstado As String = ""
                If Not fp30.Excluido Then
                    vEstado = "ACTIVO"
                Else
                    vEstado = "INACTIVO"
                End If
                ' The hide checkbox only filters the grid. The headcount below still counts hidden
                ' employees: with 3 employees, 1 excluded and the box checked, the grid has 2 rows
                ' and the totals read 3 employees, 2 active and 1 inactive.
                If Not fp30.Excluido Or Not selectorEsconderInactivo.Checked Then
                    tabelaProdutos.Rows.Add(vNnn, vCodProcess, vNome, vFuncao, vLiquido, vEstado, vIDFuncionario, fp30.Excluido)
                End If
                Total_de_Funcionarios += 1

                ' Money totals add up active employees only, so excluding someone removes their
                ' INSS, IRT, net salary and expense from the run totals.
                If Not fp30.Excluido Then
                    Total_de_Activos += 1
                    Total_de_INSS_Do_Funcionario += fp30.ValorInssFuncionario
                    Total_de_INSS_Do_Empregador += fp30.ValorInssEmpresa
                    Total_de_Aumentos += fp30.OutrosAumentos
                    Total_de_Descontos += fp30.OutrosDescontos
                    Total_de_IRT += fp30.ValorIRT
                    Total_de_Liquido_Sanalario += fp30.SalarioLiquido
                    Total_de_SB += fp30.SalarioBaseReal
                    Despesa_Total += fp30.DespesaTotal
                Else
                    Total_de_Inactivos += 1
                End If

            Next

            ' The legend labels receive client-formatted currency strings for display, while the
            ' rodape fields below keep the unformatted numbers that actualizar_dados and
            ' REGISTAR_NO_PRE_GASTO convert back to numbers.
            legendaTotalINSS3.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Total_de_INSS_Do_Funcionario, True, "AOA", 4)
            legendaTotalINSS8.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Total_de_INSS_Do_Empregador, True, "AOA", 4)
            legendaTotalAumentos.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Total_de_Aumentos, True, "AOA", 4)
            legendaTotalDescontos.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Total_de_Descontos, True, "AOA", 4)
            legendaTotalIRT.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Total_de_IRT, True, "AOA", 4)
            legendaSalarioBase.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Total_de_SB, True, "AOA", 4)
            legendaTotalLiquido.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Total_de_Liquido_Sanalario, True, "AOA", 4)
            legendaTotalDespesa.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Despesa_Total, True, "AOA", 4)
            legndaTotalFuncionarios.Text = Total_de_Funcionarios
            legendaTotalActivos.Text = Total_de_Activos
            legendaTotalInactivos.Text = Total_de_Inactivos

            rodapeINSS3.Text = Total_de_INSS_Do_Funcionario
            rodapeINSS8.Text = Total_de_INSS_Do_Empregador
            rodapeAumentos.Text = Total_de_Aumentos
            rodapeDescontos.Text = Total_de_Descontos
            rodapeIRT.Text = Total_de_IRT
            rodapeSaalarioLíquido.Text = Total_de_Liquido_Sanalario
            rodapeDespesaTotal.Text = Despesa_Total
            rodapeSB.Text = Total_de_SB
            rodapeTotalFuncionarios.Text = Total_de_Funcionarios
            rodapeTotalActivos.Text = Total_de_Activos
            rodapeTotalSuspensos.Text = Total_de_Inactivos
            ' Painting comes after the rows are added. controlar_pedidos then re-reads rodapeAno
            ' and rodapeCodigoMes, so those fields must already hold numeric text.
            PINTAR_TABELA_INSERCAO()
            tabelaProdutos.ClearSelection()
            controlar_pedidos()
        End If
    End Sub

    ''' <summary>
    ''' Loads the header of one processing run and copies its history, description, fiscal year and
    ''' month name into the edit fields. It then refreshes the grid, which reads the code from
    ''' rodapeCodigoProcessamento rather than from this parameter.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER_DADOS_GERAIS(ByVal CodigoProcessamento50 As String)
        Dim dbax As New ProcessamentoSalarial30(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim ObjectoTB As New ProcessamentoSalarial30(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The object built just above is replaced by the one this lookup returns. The same
        ' INSS-collection flag used by the listing is passed here.
        ObjectoTB = dbax.BUSCAR_UM_PROCESSAMENTO_SALARIAL(CodigoProcessamento50, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS)
        textoHistorico.Text = ObjectoTB.Historico
        TextBox1.Text = ObjectoTB.Descricao
        comboAno.Text = ObjectoTB.AnoFiscal
        comboMes.Text = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO_InicialMaiuscula(ObjectoTB.CodigoMes)
        CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>
    ''' Fills only comboAno, appending the integers returned by LISTAR_NOMES. Items are never
    ''' cleared, so a second call would list each year twice. On load this runs after the run has
    ''' already been loaded, so comboAno's text was set while its list was still empty.
    ''' </summary>
    Private Sub LISTAR_ANOS_E_MESES()
        Dim tbx0 As New AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim tbx1 As New List(Of Integer)
        tbx1 = tbx0.LISTAR_NOMES
        For Each item As Integer In tbx1
            comboAno.Items.Add(item)
        Next
    End Sub

    ''' <summary>
    ''' Counts pending absence-justification requests for the footer month and year. When any exist,
    ''' it shows the warning label and hides botaoNovo, which blocks finalising the run. The Integer
    ''' conversions throw if either footer field holds non-numeric text.
    ''' </summary>
    Private Sub controlar_pedidos()
        Dim vAno1 As Integer = rodapeAno.Text
        Dim vMes1 As Integer = rodapeCodigoMes.Text
        Dim npedidosCI00 As New FuncionarioListaDeFaltas01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim xpedidos As Integer = npedidosCI00.QUANTOS_PEDIDOS(vMes1, vAno1)
        If xpedidos > 0 Then
            'tem pedidos por responder
            legendaPedidos.Visible = True
            botaoNovo.Visible = False
        Else
            'Não tem pedidos 
            legendaPedidos.Visible = False
            botaoNovo.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The footer year and month are set to today before anything else, because controlar_pedidos
    ''' and REGISTAR_NO_PRE_GASTO read them. The four rodape panels are visible only when the test
    ''' flag is on.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rodapeAno.Text = Date.Now.Year
        rodapeCodigoMes.Text = Date.Now.Month
        rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape3.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' Creating or reopening the run already ends in controlar_pedidos through
        ' CARREGAR_TABELA_GERAL. The explicit call below also covers the case where the economic
        ' year is missing and nothing was loaded.
        ADICIONAR_NOVO_PROCESSAMENTO()
        LISTAR_ANOS_E_MESES()
        controlar_pedidos()
    End Sub

    ''' <summary>
    ''' Builds the run description with the month first and the year second. For example, ("A", "M")
    ''' returns "SALÁRIOS (M/A)".
    ''' </summary>
    Private Function CRIA_DESCRICAO(ByVal NomeAno50 As String, ByVal NomeMes50 As String) As String
        Return "SALÁRIOS (" & NomeMes50 & "/" & NomeAno50 & ")"
    End Function

    ''' <summary>
    ''' Only runs when the current year is registered as an economic year; otherwise it just warns,
    ''' and the grid and totals stay empty. With "NOVO" it inserts a new run dated today for the
    ''' current month, with zero gross salary and zero corrected points, and adopts the returned
    ''' string as the run code. With any other code it reopens that run.
    ''' </summary>
    Private Sub ADICIONAR_NOVO_PROCESSAMENTO()
        Dim vProcessa As Boolean = aaee.ESTE_ANO_ECONOMICO_EXISTE(Date.Now.Year)
        If vProcessa Then
            Dim vCodigoProcess As String = rodapeCodigoProcessamento.Text
            If UCase(vCodigoProcess) = "NOVO" Then
                Dim DataActual As Date = Date.Now.Date
                Dim AnoActual As Integer = Date.Now.Year
                Dim MesActual As Integer = Date.Now.Month
                Dim USERNAME70 As String = EU2.USER_NAME
                Dim NomeMesActua As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(MesActual)
                ' AnoActual is an Integer here and is converted to text when passed to
                ' CRIA_DESCRICAO.
                Dim Descricao50 As String = CRIA_DESCRICAO(AnoActual, NomeMesActua)
                Dim Gerente70 As String = EU2.USER_NAME
                Dim estadoCalculo As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS
                Dim TC8_Salario_bruto As Double = 0
                Dim pontosCorrigidos As Integer = 0
                Dim historico100 As String = textoHistorico.Text
                Dim dbax As New ProcessamentoSalarial30(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                Dim logResultadoActualizacao101 As String = dbax.ADICIONAR(DataActual, Descricao50, AnoActual, MesActual, TC8_Salario_bruto, pontosCorrigidos, historico100, USERNAME70, Gerente70, estadoCalculo, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A10_TipoCalculoSalarial)
                ' The string returned by ADICIONAR becomes the run code. Every later lookup,
                ' update, delete and expense entry uses this field.
                rodapeCodigoProcessamento.Text = logResultadoActualizacao101
                BUSCAR_E_ESCREVER_DADOS_GERAIS(rodapeCodigoProcessamento.Text)
            Else
                'carregar os valores e abrir para alterar!
                BUSCAR_E_ESCREVER_DADOS_GERAIS(rodapeCodigoProcessamento.Text)
            End If
        Else
            Dim msg529 As String = "O ano actual não está registado no sistema!"
            Dim msg530 As String = "Registe o ano económico actual!"
            Dim msg603 As String = msg529 & vbNewLine & msg530
            MessageBox.Show(msg603, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Opens the payroll sheet form modally for the current run, handing it the run code through
    ''' that form's footer field.
    ''' </summary>
    Private Sub VER_FOLHA_DE_SALARIO()
        Dim vCodigoProcess As String = rodapeCodigoProcessamento.Text
        Dim Busca_descricao_NA_base_de_dados1 As New FrmNossaFolhaSalarial
        Busca_descricao_NA_base_de_dados1.rodapeCodigoProcessamento.Text = vCodigoProcess
        Busca_descricao_NA_base_de_dados1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Records the run's total expense as an outgoing pre-expense entry of document type "RHSLR"
    ''' for the current cash register. The amount comes from rodapeDespesaTotal, the month from
    ''' rodapeCodigoMes and the year from today's date. The run code serves both as the counterpart
    ''' and in the description.
    ''' </summary>
    Private Function REGISTAR_NO_PRE_GASTO(ByVal CodigoProcessamentoSalarial50 As String) As Boolean

        Dim My_query3 As New PreGastos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim log601 As String
        Dim valor_gasto_em_kwanza As Double = rodapeDespesaTotal.Text
        If IsNumeric(rodapeDespesaTotal.Text) Then
            valor_gasto_em_kwanza = rodapeDespesaTotal.Text
        End If
        Dim p2_Data_de_fecho As Date = Date.Now.Date
        Dim Codigo2_Mes1 As Integer = rodapeCodigoMes.Text
        Dim Codigo3_Ano1 As Integer = p2_Data_de_fecho.Year
        Dim Codigo4_AN1 As String = "0"
        Dim Descricao50 As String = "Processamento de salários nº (" & CodigoProcessamentoSalarial50 & ")"
        Dim Valor1_Gasto_18_digitos_c_decimal As Double = valor_gasto_em_kwanza
        Dim Tipo_Rectificativa_Inclui_NAO As Boolean = False
        Dim TipoDocumento_A14 As String = "RHSLR"
        Dim estadoRegisto As Boolean = True
        Dim customerseller70 As String = CodigoProcessamentoSalarial50
        Dim _Saida As String = "Saída"
        Dim _Processamento_salarial As String = "Processamento salarial"

        log601 = My_query3.ADICIONAR1(NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa, Codigo4_AN1, customerseller70, Valor1_Gasto_18_digitos_c_decimal, p2_Data_de_fecho, EU2.USER_NAME, EU2.USER_NAME, Descricao50, TipoDocumento_A14, _Saida, Tipo_Rectificativa_Inclui_NAO, Codigo2_Mes1, Codigo3_Ano1, estadoRegisto, _Processamento_salarial, CodigoProcessamentoSalarial50)

        ' An empty log string from ADICIONAR1 means nothing was saved, and the user is told so.
        ' The function still returns True afterwards in both cases.
        If log601.Length > 0 Then
        Else
            Dim msg201 As String = "Os dados não foram gravados!"
            Dim msg202 As String = "Verifique os dados e tente novamente"
            Dim msg313 As String = msg201 & vbNewLine & msg202
            MessageBox.Show(msg313, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Finalises the run: it saves the header with the totals held in the rodape fields, records
    ''' the pre-expense, shows the payroll sheet and closes the form. comboAno.Text and the rodape
    ''' totals are converted implicitly, so non-numeric text there throws.
    ''' </summary>
    Private Sub actualizar_dados()
        Dim rodapeCodigoProcessamento_50 As String = rodapeCodigoProcessamento.Text
        Dim rodapeAno_50 As Integer = comboAno.Text
        Dim comboMes_50 As Integer = Torvalor.Soldevan.BUSCAR_NUMERO_APARTIR_DO_NOME(comboMes.Text)
        Dim textoDescricao_50 As String = TextBox1.Text
        Dim seleccaoInicial As Boolean
        Dim proximoNumero As Integer
        Dim USER_NAME As String = EU2.USER_NAME
        Dim textoHistorico_5000 As String = textoHistorico.Text
        Dim Gerente_50 As String = EU2.USER_NAME
        Dim _estadoCalculo As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS

        Dim tq As Double = rodapeDespesaTotal.Text
        Dim npt As Integer = rodapeTotalFuncionarios.Text
        Dim Total_de_IRT As Double = rodapeIRT.Text
        ' INSS base is the employee part plus the employer part. For example, INSS 3 of 30 and
        ' INSS 8 of 80 give 110.
        Dim Total_de_INSS_base As Double = CDbl(rodapeINSS3.Text) + CDbl(rodapeINSS8.Text)
        Dim Total_de_liquido As Double = rodapeSaalarioLíquido.Text
        Dim Total_de_base As Double = rodapeSB.Text
        Dim Total_bruto_base_INSS As Double

        ' Gross is derived as net plus IRT plus both INSS parts. Net 1000, IRT 50 and an INSS base
        ' of 110 give 1160.
        Total_bruto_base_INSS = Total_de_liquido + Total_de_IRT + Total_de_INSS_base

        Dim m3 As New ProcessamentoSalarial30(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim vActualizacao99 As Boolean = m3.actualizar(rodapeCodigoProcessamento_50, textoDescricao_50, rodapeAno_50, comboMes_50, tq, npt, textoHistorico_5000, Total_de_base, Total_de_IRT, Total_de_INSS_base, Total_de_liquido, Total_bruto_base_INSS, _estadoCalculo)
        If vActualizacao99 Then
            ' The expense entry is recorded only after the header update succeeds. The payroll
            ' sheet opens before the form closes, because ShowDialog waits until it is dismissed.
            Dim vCheck As Boolean = REGISTAR_NO_PRE_GASTO(rodapeCodigoProcessamento_50)
            If vCheck Then
                VER_FOLHA_DE_SALARIO()
                Me.Close()
            Else
                Dim msg101000 As String = "O salário foi processado!" & vbNewLine &
                "Mas, o pré-gasto não foi registado."
                MessageBox.Show(msg101000, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            Dim msg1029 As String = "Não foi possível concluir esta acção!" & vbNewLine &
                        "Tente novamente."
            MessageBox.Show(msg1029, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

    ''' <summary>
    ''' Toggles one employee between excluded and included for this run, based on the selected row's
    ''' column 7 flag. It requires exactly one selected row and a Yes confirmation. After a
    ''' successful change the grid and totals are reloaded.
    ''' </summary>
    Private Sub EXCLUIR_OU_RESTAURAR_FUNCIONARIO_NA_FOLHA()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            ' Column 1 holds the processing code and column 6 the employee code, as written by
            ' CARREGAR_TABELA_GERAL. They are passed to EXECLUIR_OU_RESTAURAR in this order.
            Dim vCodigoFuncionario As String = tabelaProdutos.SelectedRows(0).Cells(1).Value.ToString
            Dim vCodigoProcess As String = tabelaProdutos.SelectedRows(0).Cells(6).Value.ToString
            Dim vExcluido As String = tabelaProdutos.SelectedRows(0).Cells(7).Value.ToString
            If Not CBool(vExcluido) Then
                Dim msg000 As String = "Tem certeza de que deseja excluí-lo da folha salarial?"
                If MessageBox.Show(msg000, "Confirmação de exclusão!", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    ' True marks the employee as excluded from the run.
                    Dim vExecutar As Boolean = mm.EXECLUIR_OU_RESTAURAR(vCodigoFuncionario, vCodigoProcess, True)
                    If vExecutar Then
                        Dim msg101 As String = "O funcionário foi excluído da folha!"
                        MessageBox.Show(msg101, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CARREGAR_TABELA_GERAL()
                    Else
                        Dim msg002 As String = "Não foi possível concluir esta acção!" & vbNewLine _
                        & "Tente novamente."
                        MessageBox.Show(msg002, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Else
                Dim msg000 As String = "Tem certeza de que deseja adicioná-lo na folha salarial?"
                If MessageBox.Show(msg000, "Confirmação de exclusão!", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    ' False restores the employee to the run.
                    Dim vExecutar As Boolean = mm.EXECLUIR_OU_RESTAURAR(vCodigoFuncionario, vCodigoProcess, False)
                    If vExecutar Then
                        Dim msg101 As String = "O funcionário foi excluído da folha!"
                        MessageBox.Show(msg101, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CARREGAR_TABELA_GERAL()
                    Else
                        Dim msg002 As String = "Não foi possível concluir esta acção!" & vbNewLine _
                        & "Tente novamente."
                        MessageBox.Show(msg002, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If

        Else
            MessageBox.Show("Você deve seleccionar o produto alvo!")
        End If
    End Sub

    ''' <summary>
    ''' Copies the chosen year into rodapeAno, using "0" when the combo text has fewer than two
    ''' characters.
    ''' </summary>
    Private Sub SELECCIONAR_ANO()
        Dim YQ As String = comboAno.Text
        If YQ.Length > 1 Then
            rodapeAno.Text = YQ
        Else
            rodapeAno.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Converts the chosen month name to its number for rodapeCodigoMes, using "0" when the combo
    ''' text has fewer than two characters.
    ''' </summary>
    Private Sub SELECCIONAR_MES()
        Dim YQ As String = comboMes.Text
        If YQ.Length > 1 Then
            Dim mes12 As Integer = Torvalor.Soldevan.BUSCAR_NUMERO_APARTIR_DO_NOME(YQ)
            rodapeCodigoMes.Text = mes12
        Else
            rodapeCodigoMes.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Permanently deletes the current run and closes the form if that succeeds. If the delete
    ''' fails while the current economic year is missing, no run was ever created, so the form just
    ''' closes. Otherwise it shows an error and stays open.
    ''' </summary>
    Private Sub CANCELAR_PROCESSO()
        Dim rodapeCodigoProcessamento_50 As String = rodapeCodigoProcessamento.Text
        Dim ObjectoTB As New ProcessamentoSalarial30(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim OK_ELIMINADO As Boolean = ObjectoTB.EXCLUIRDEFINITIVAMENTE(rodapeCodigoProcessamento_50)
        If OK_ELIMINADO Then
            Me.Close()
        Else
            Dim testeaae As Boolean = aaee.ESTE_ANO_ECONOMICO_EXISTE(Date.Now.Year)
            If testeaae Then
                Dim msg30 As String = "Não foi possível concluir esta acção!" & vbNewLine _
         & "Tente novamente."
                MessageBox.Show(msg30, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Me.Close()
            End If
        End If
    End Sub

    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar.Click
        CANCELAR_PROCESSO()
    End Sub

    ''' <summary>
    ''' Switches the toggle button's caption and icon to match the selected row's state: image 1 for
    ''' adding back, image 0 for excluding. The column 7 text "True" or "False" is converted to
    ''' Boolean by the If. With no selected row, SelectedRows(0) throws.
    ''' </summary>
    Private Sub CONTROLAR_TEXTO_DOS_CAMPOS()
        Dim vExcluido As String = tabelaProdutos.SelectedRows(0).Cells(7).Value.ToString
        If vExcluido Then
            botaoExcluirFuncionario.Text = "Adicionar na folha"
            botaoExcluirFuncionario.Image = ImageList1.Images(1)
        Else
            botaoExcluirFuncionario.Text = "Excluir da folha"
            botaoExcluirFuncionario.Image = ImageList1.Images(0)
        End If
    End Sub

    Private Sub botaoNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoNovo.Click
        actualizar_dados()
    End Sub

    ''' <summary>
    ''' Keeps the month code and the generated description in step with the chosen month.
    ''' </summary>
    Private Sub comboMes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMes.SelectedIndexChanged
        rodapeCodigoMes.Text = Torvalor.Soldevan.BUSCAR_NUMERO_APARTIR_DO_NOME(comboMes.Text)
        Dim Descricao50 As String = CRIA_DESCRICAO(comboAno.Text, comboMes.Text)
        TextBox1.Text = Descricao50
    End Sub

    ''' <summary>
    ''' Opens the monthly attendance form modally for the selected row's employee, the column 6
    ''' value, with its document field set to "1". A selected row is required.
    ''' </summary>
    Private Sub opcaoAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoAdicionar.Click
        Dim Test00a As New FrmPresencasMensais
        Test00a.rodapeDocumento.Text = "1"
        Test00a.rodapeCodigoFuncionarioActual.Text = tabelaProdutos.SelectedRows(0).Cells(6).Value
        Test00a.ShowDialog()
    End Sub

    ''' <summary>
    ''' Regenerates only the description. rodapeAno is left unchanged here.
    ''' </summary>
    Private Sub comboAno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboAno.SelectedIndexChanged
        Dim Descricao50 As String = CRIA_DESCRICAO(comboAno.Text, comboMes.Text)
        TextBox1.Text = Descricao50
    End Sub

    Private Sub botaoExcluirFuncionario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoExcluirFuncionario.Click
        EXCLUIR_OU_RESTAURAR_FUNCIONARIO_NA_FOLHA()
    End Sub

    Private Sub tabelaProdutos_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        CONTROLAR_TEXTO_DOS_CAMPOS()
    End Sub

    Private Sub opcaoRecarregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoRecarregar.Click
        CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>
    ''' Reloads so the hide-inactive filter applies; the totals do not change.
    ''' </summary>
    Private Sub selectorEsconderInactivo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorEsconderInactivo.CheckedChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub botaoSairSemGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoSairSemGravar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the justification form for all employees for the current month and year. It reloads
    ''' afterwards, and the reload re-runs controlar_pedidos, so botaoNovo reappears once no
    ''' requests remain.
    ''' </summary>
    Private Sub VER_PEDIDOS_DE_JUSTIFICACAO()
        Dim FoForm403 As New LivroDePontosJalnevanEP.F02JustificacaoDeFaltas2
        FoForm403.rodapeCodigoFuncionario.Text = "Todos"
        FoForm403.rodapeMes.Text = Date.Now.Month
        FoForm403.rodapeAno.Text = Date.Now.Year
        FoForm403.textoPeriodo.Text = "-----"
        FoForm403.ShowDialog()
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub ResponderPedidosDeJustificaçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResponderPedidosDeJustificaçãoToolStripMenuItem.Click
        VER_PEDIDOS_DE_JUSTIFICACAO()
    End Sub

    Private Sub legendaPedidos_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles legendaPedidos.DoubleClick
        VER_PEDIDOS_DE_JUSTIFICACAO()
    End Sub

    Private Sub legendaPedidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles legendaPedidos.Click

    End Sub

    ''' <summary>
    ''' Opens the calculation-detail form for the one selected employee, column 6, within the
    ''' current run, with the processing option checked. With no selection or several selected rows
    ''' it only informs the user.
    ''' </summary>
    Private Sub VerMétodoDeCálculoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerMétodoDeCálculoToolStripMenuItem.Click
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim Valor2_CodigoFuncionario As String = CType(tabelaProdutos.SelectedRows(0).Cells(6).Value, String)
            Dim Valor3_CodigoProcessamento As String = rodapeCodigoProcessamento.Text
            Dim tyu As New F_Teste_dos_calculos
            tyu.rodapeCodigoFuncionario.Text = Valor2_CodigoFuncionario
            tyu.rodapeCodigoprocessamento.Text = Valor3_CodigoProcessamento
            tyu.selectorprocessamento.Checked = True
            tyu.ShowDialog()
        Else
            Dim MyMSG As String = "Por favor seleccione um funcionário!"
            MessageBox.Show(MyMSG, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
