' Generates a SAF-T XML export for a chosen date range and lists the sales documents in that range
' with their signature checks. On load, it fills the fiscal-year combo, limits the date pickers
' using the last saved export record or the first sale, and fills the grid; any date change
' reloads the grid. To create an export, it copies a template XML to a working path and calls the
' section builders in a fixed order (header, customers, products, taxes, sales, stock, work
' documents, payments). It then stores an export record and moves the file into the export folder
' under the returned code, advancing a progress bar as it goes. On success, a save dialog offers
' the file for export.
Imports Lanrobex

Public Class Fz02MenuSaftDocument
    ''' <summary>
    ''' Running progress value shared by CRIAR_SAFT and BARRA_DE_PROGRESSO_ANDANDO; the steps 5 + 10
    ''' + 10 + 5 + 70 add up to exactly 100.
    ''' </summary>
    Dim Posicao_total80 As Integer = 0
    ''' <summary>
    ''' Used by PREPARAR to find the first sale when no export record exists yet.
    ''' </summary>
    Dim dd As New Venda(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Supplies the fiscal-year list and the default year for the combo.
    ''' </summary>
    Dim zz As New AnoEconomico(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' The customers, taxes and sales flags are fixed to True, so the result depends only on the
    ''' header builder and on whether the export record returned a usable code.
    ''' </summary>
    Private Function CRIAR_SAFT(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Ano_fiscal50 As Integer, ByVal Mes50 As Integer, ByVal Comentario_do_Cabecalho50 As String, ByVal User50 As String, ByVal UsuarioMesmo50 As String) As Boolean

        ' Overwrites the working copy on every run, so each export starts from the template rather
        ' than from a previous partial file.
        My.Computer.FileSystem.CopyFile(Caminho_do_XML_Modelo, Caminho_do_Saft_em_Criacao, True)

        Dim dataCriacao50 = Now.Date.Date
        'CABECALHO
        Dim ESTADO_DA_OPERACAO_CABECALHO As Boolean = SaftCabecalho.CRIAR_O_CABECALHO(Data_Inicio50, Data_Fim50, dataCriacao50, Ano_fiscal50, Comentario_do_Cabecalho50)
        ' Assigned, not added, so a second run restarts the bar from 5 instead of going past 100.
        Posicao_total80 = 5
        BARRA_DE_PROGRESSO_ANDANDO()


        'CLIENTES
        SaftCliente.ADICIONAR_TODOS_CLIENTES(Data_Inicio50, Data_Fim50)
        Dim ESTADO_DA_OPERACAO_CLIENTES As Boolean = True
        Posicao_total80 += 10
        BARRA_DE_PROGRESSO_ANDANDO()


        'PRODUTOS
        SaftProduto.ADICIONAR_TODOS_PRODUTOS(Data_Inicio50, Data_Fim50)
        Posicao_total80 += 10
        BARRA_DE_PROGRESSO_ANDANDO()

        'IMPOSTOS
        SaftImposto.ADICIONAR_TODOS_IMPOSTOS()
        Dim ESTADO_DA_OPERACAO_IMPOSTOS As Boolean = True
        Posicao_total80 += 5
        BARRA_DE_PROGRESSO_ANDANDO()


        'DOCUMENTOS DE VENDA
        SaftInvoce.ADICIONAR_TODOS_DOCUMENTOS_DE_VENDA(Data_Inicio50, Data_Fim50)
        Dim ESTADO_DA_OPERACAO_DOCUMENTOS_DE_VENDA As Boolean = True
        ' Sales documents take 70 of the 100 steps; later stages do not move the bar.
        Posicao_total80 += 70
        BARRA_DE_PROGRESSO_ANDANDO()

        'DOCUMENTOS DE STOCK
        SaftStockMovement.ADICIONAR_TODOS(0, 0)
        SaftWorkDocument.ADICIONAR_TODOS(0, 0, 0)

        'PAGAMENTOS
        SaftPayment.ADICIONAR_TODOS(Data_Inicio50, Data_Fim50)

        'FECHO
        SaftCabecalho.RENOMEAR_ATRIBUTO_DO_AUDITI_FILE(False)


        'ADICIONAR REGISTO DE SAFT NA TABELA DOS REGISTOS DE SAFT
        Dim _cod_de_archivo_ As String = RegistoDeSaft.ADICIONAR1(Comentario_do_Cabecalho50, Data_Inicio50, Data_Fim50, Mes50, Ano_fiscal50, User50, UsuarioMesmo50)
        textoCodigo.Text = _cod_de_archivo_

        ' An empty or one-character code counts as failure: for "5" this is False, so the file
        ' stays at the working path and the function returns False.
        Dim ESTADO_DE_CRIACAO_DO_Registo As Boolean = _cod_de_archivo_.Length > 1

        'CAMINHO DO XML SAFT
        If ESTADO_DE_CRIACAO_DO_Registo = True Then
            Dim nomeCompletoDoXml As String = "Saft" & _cod_de_archivo_
            ' For code "0012" this gives Pasta_do_Saft & "/Saft0012.xml"; the move below
            ' overwrites any existing file of that name.
            Dim caminho_do_xml_do_SAFT As String = dalbenia.Pasta_do_Saft & "/" & nomeCompletoDoXml & ".xml"

            My.Computer.FileSystem.MoveFile(Caminho_do_Saft_em_Criacao, caminho_do_xml_do_SAFT, True)
        End If

        CRIAR_SAFT = ESTADO_DA_OPERACAO_CABECALHO And ESTADO_DA_OPERACAO_CLIENTES And ESTADO_DA_OPERACAO_IMPOSTOS And ESTADO_DA_OPERACAO_DOCUMENTOS_DE_VENDA And ESTADO_DE_CRIACAO_DO_Registo
    End Function
    Private Sub BARRA_DE_PROGRESSO_ANDANDO()
        ' Keeps the bar within its MaximumValue of 100.
        If Posicao_total80 <= 100 Then
            BarraDeProgessoGrande.Value = Posicao_total80
        End If
    End Sub
    ''' <summary>
    ''' The local list hides the dd field; years are appended to the combo, then the default year is
    ''' selected as text.
    ''' </summary>
    Private Sub Listar_anos()
        Dim dd As New List(Of Integer)
        dd = zz.LISTAR_NOMES
        For Each itens As Integer In dd
            COMBOAnoFiscal.Items.Add(itens)
        Next
        COMBOAnoFiscal.Text = zz.BUSCAR_ANO_PADRAO.ToString
    End Sub

    ''' <summary>
    ''' Sets the allowed export range: the start picker is pinned to one day, and the end picker
    ''' runs from that day to today.
    ''' </summary>
    Private Sub PREPARAR()
        Dim data_minima As Date = Now.Date.Date
        Dim data_maxima As Date = Now.Date.Date

        If RegistoDeSaft.EXISTE_REGISTO_DE_SAFT = True Then

            ' If the last saved date is today or later, data_minima stays today; otherwise the
            ' next export starts the day after it.
            Dim data_ultima_registada As Date = RegistoDeSaft.BUSCAR_ULTIMA_DATA_DO_SAFT

            data_maxima = data_ultima_registada
            If data_ultima_registada < Now.Date Then
                data_minima = data_ultima_registada.AddDays(1)
            End If


            Dim reg = New RegistoDeSaft
            reg = RegistoDeSaft.BUSCAR_ULTIMO_REGISTO

            ' Replaces the bound taken above with the latest record's end date; this value is
            ' shown only in the footer.
            data_maxima = reg.DataFim

            textoCodigo.Text = "Novo"
            textoNomeDoUtilizador.Text = reg.NomeDoUsuario
            textoPeriodo.Text = reg.DataInicio & "  -  " & reg.DataFim
            textoDataUltima.Text = reg.DataHoraRegisto

            rodapeUltimaData.Text = data_maxima
        Else
            ' With no export record, the range starts at the first sale, or today when there are
            ' no sales.
            If dd.EXISTE_VENDA_REALIZADA = True Then
                data_minima = dd.BUSCAR_DATA_DA_PRIMEIRA_VENDA
            Else
                data_minima = Now.Date.Date
            End If
            data_maxima = Now.Date.Date

            textoNomeDoUtilizador.Text = "----"
            textoPeriodo.Text = "Nenhum ficheiro ainda gerado!"
            textoDataUltima.Text = "----"

            rodapeUltimaData.Text = data_maxima

        End If

        ' MinDate equals MaxDate, so the start date cannot be changed by hand. Narrowing the range
        ' can move the picker's Value, which fires ValueChanged and reloads the grid.
        textoDataInicio.MinDate = data_minima
        textoDataInicio.MaxDate = data_minima

        textoDataFim.MinDate = data_minima
        textoDataFim.MaxDate = Now.Date.Date

    End Sub
    ''' <summary>
    ''' Validates the fiscal year, builds the file over the picked dates, then either opens the save
    ''' dialog or reports failure.
    ''' </summary>
    Private Sub EXECUTAR_PROCESSO_DO_SAFT(ByVal User50 As String, ByVal UsuarioMesmo50 As String)
        BarraDeProgessoGrande.Visible = True
        ' Empty or non-numeric combo text stops the export with a message.
        Dim ano_Fiscal As Integer
        If Not Integer.TryParse(COMBOAnoFiscal.Text, ano_Fiscal) Then
            BarraDeProgessoGrande.Visible = False
            MessageBox.Show("Por favor, indique um ano fiscal válido!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The month comes from the current date, not from the chosen range.
        Dim mes As Integer = Now.Month
        Dim comentario As String = "Sem comentários"
        Dim data_inicio As Date = textoDataInicio.Value.Date
        Dim data_fim As Date = textoDataFim.Value.Date
        Dim dataCriacao As Date = Now.Date

        Dim ESTADO_CREACAO_DO_SAFT As Boolean = CRIAR_SAFT(data_inicio, data_fim, ano_Fiscal, mes, comentario, User50, UsuarioMesmo50)

        If ESTADO_CREACAO_DO_SAFT = True Then
            EXPORTAR()
        Else
            ' On failure the bar is hidden and reset, so the next run starts from an empty bar.
            BarraDeProgessoGrande.Visible = False
            BarraDeProgessoGrande.Value = 0

            Dim MENSAGEM As String = "Não foi possíve gerar o Saft!"
            Dim MENSAGEM1 As String = vbCrLf & "Reveja os dados e tente novamente!"
            Dim MENSAGEM2 As String = MENSAGEM & MENSAGEM1
            MessageBox.Show(MENSAGEM2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If

    End Sub
    ''' <summary>
    ''' Passes the record code left in textoCodigo by CRIAR_SAFT together with the chosen path; a
    ''' cancelled dialog only shows a message.
    ''' </summary>
    Private Sub EXPORTAR()
        Dim procuradorDePasta As New SaveFileDialog
        procuradorDePasta.Title = programador.Nome_do_Aplicativo & "/" & "Salvando o ficheiro SAFT-AO"
        procuradorDePasta.Filter = "Ficheiro SAFT|*.xml"
        If procuradorDePasta.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim caminho As String = procuradorDePasta.FileName
            EXPORTAR_SAFT(textoCodigo.Text, caminho, True)
        Else
            Dim msg As String = "A acção não foi bem sucedida, porque" & vbCrLf & _
                    "o nome do ficheiro não foi especificado."
            Dim msg1 As String = programador.Nome_do_Aplicativo & "/Exportando o SAFT"
            MessageBox.Show(msg, msg1, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If

    End Sub

    ''' <summary>
    ''' PREPARAR sets the picker bounds before CARREGAR_TABELA_GERAL reads the picker values for the
    ''' first grid load.
    ''' </summary>
    Private Sub Fz02MenuSaftDocument_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Listar_anos()
        PREPARAR()
        Dim variaveis_de_conexao As New ApppConfig
        variaveis_de_conexao.CRIAR_VARIAVEIS_DE_CONEXAO()

        CONTROLAR_COLUNAS_DA_TABELA()

        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If
        CARREGAR_TABELA_GERAL()
    End Sub
    ''' <summary>
    ''' In test mode it hides the blank column, the previous signature and the validity flag.
    ''' </summary>
    Private Sub CONTROLAR_COLUNAS_DA_TABELA()
        If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
            tabelaProdutos.Columns(8).Visible = False
            tabelaProdutos.Columns(10).Visible = False
            tabelaProdutos.Columns(11).Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Colours all 13 cells of each row blue when the validity cell (11) is True and red otherwise;
    ''' cell 11 holds AssinaturaIsValid.ToString, so "True" converts back to True.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim cellStye As New DataGridViewCellStyle
        Dim total_De_linhas As Integer = tabelaProdutos.Rows.Count
        For i As Integer = 0 To total_De_linhas - 1 Step 1
            Dim cor As New Color
            cor = Color.Black
            Dim ano_fiscal As String = tabelaProdutos.Rows(i).Cells(3).Value
            Dim numeroDeDocumento As String = tabelaProdutos.Rows(i).Cells(2).Value
            Dim tipoRegisto As String = tabelaProdutos.Rows(i).Cells(4).Value
            Dim estado As String = tabelaProdutos.Rows(i).Cells(5).Value
            Dim assinatura As String = tabelaProdutos.Rows(i).Cells(9).Value
            Dim assinaturaAnterior As String = tabelaProdutos.Rows(i).Cells(10).Value
            Dim ValidadeDaAsssinatura As Boolean = tabelaProdutos.Rows(i).Cells(11).Value

            If ValidadeDaAsssinatura = True Then
                cor = Color.Blue
            Else
                cor = Color.Red
            End If

            tabelaProdutos.Rows(i).Cells(0).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(1).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(2).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(3).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(4).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(5).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(6).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(7).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(8).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(9).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(10).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(11).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(12).Style.ForeColor = cor
        Next

    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the sales in the picked range. Columns are: counter, document type,
    ''' AGT code, amount, date, date-time, state, validity text, blank, signature, previous
    ''' signature, validity flag, and 4-digit summary.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL()
        Dim data_inicio As Date = textoDataInicio.Value.Date
        Dim data_fim As Date = textoDataFim.Value.Date

        Dim CHAVE As New Object
        CHAVE = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.Chave_publicaXML
        Dim tabelaDeVendas As New List(Of SaftInvocereader)

        tabelaDeVendas = SaftInvocereader.LISTAR_TODAS_VENDAS111(data_inicio, data_fim, CHAVE)

        tabelaProdutos.Rows.Clear()

        Dim contador As Integer = 0
        Dim contador1 As Integer = 0

        For Each vn As SaftInvocereader In tabelaDeVendas
            contador += 1

            Dim Isrt0 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)
            Dim codigoAGT As String = vn.CodigoAGT
            Dim Isrt1 As String = vn.Nome_do_tipo_de_documento

            Dim NumeroDeDocumento As String = vn.NumeroDeDocumento

            ' A dot-decimal string such as "1234.5" becomes "1234,5" before it is rounded to 2
            ' decimals.
            Dim dddd As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(vn.Valor.Replace(".", ","), 2)
            contador1 += 1

            Dim Isrt4 As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dddd, False, "", 4)

            Dim data_e_hora As String = vn.DataRegistoCompleta
            Dim data_simples As String = vn.DataRegistoSimples
            Dim estado As String = vn.Estado
            Dim Assinatura As String = vn.Assinatura
            Dim AssinaturaAnterior As String = vn.AssinaturaAnterior
            Dim assinaturaEhValida As String = vn.AssinaturaEhValida
            Dim Assinatura_IsValid As String = vn.AssinaturaIsValid.ToString
            Dim Assinatura_para_4_digitos As String = ConversaoPARAELIMINAR.Assinatura_para_4_digitos(Assinatura)

            tabelaProdutos.Rows.Add(Isrt0, Isrt1, codigoAGT, Isrt4, data_simples, data_e_hora, estado, assinaturaEhValida, Nothing, Assinatura, AssinaturaAnterior, Assinatura_IsValid, Assinatura_para_4_digitos)

        Next
        PINTAR_TABELA_INSERCAO()
        ' contador1 grows once per sale, just like contador, so it shows the number of rows
        ' listed.
        legendaTotalDeDocumentos.Text = contador1
        tabelaProdutos.ClearSelection()
    End Sub

    Private Sub opcaoRecarregar_Click(sender As Object, e As EventArgs) Handles opcaoRecarregar.Click
        CARREGAR_TABELA_GERAL()

    End Sub

    ''' <summary>
    ''' Shows the already-signed message whenever exactly one row is selected, without looking at
    ''' the row's colour.
    ''' </summary>
    Private Sub opcaoAdicionar_Click(sender As Object, e As EventArgs) Handles opcaoAdicionar.Click
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim Msg1 As String = "Este documento já foi correctamente assinado!" & vbCrLf & _
                    "Seleccione um documento de cor vermelha"
            Dim Msg11 As String = "Verificação"
            MessageBox.Show(Msg1, Msg11, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else
            MessageBox.Show("Por favor, queira seleccionar um documento!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' The current user name is passed as both user arguments.
    ''' </summary>
    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        Dim UsuarioMesmo As String = USER_NAME

        EXECUTAR_PROCESSO_DO_SAFT(USER_NAME, UsuarioMesmo)

    End Sub

    ''' <summary>
    ''' Checking the box widens both pickers from the first sale to today, which frees the start
    ''' date; with no sales, PREPARAR restores the normal bounds. Unchecking changes nothing.
    ''' </summary>
    Private Sub selectorIgnorarData_CheckedChanged(sender As Object, e As EventArgs) Handles selectorIgnorarData.CheckedChanged
        Dim vd = New Venda(dalbenia.String_de_Conexao)
        If selectorIgnorarData.Checked = True Then
            Dim data_minima As Date = Now.Date
            If vd.EXISTE_VENDA_REALIZADA = True Then
                data_minima = vd.BUSCAR_DATA_DA_PRIMEIRA_VENDA
                textoDataInicio.MinDate = data_minima
                textoDataInicio.MaxDate = Now.Date

                textoDataFim.MinDate = data_minima
                textoDataFim.MaxDate = Now.Date
            Else
                PREPARAR()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Each date change reloads the grid, so adjusting both pickers loads it twice.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub textoDataFim_ValueChanged(sender As Object, e As EventArgs) Handles textoDataFim.ValueChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>
    ''' Shows cell 12, the 4-digit summary of the signature, not the full signature.
    ''' </summary>
    Private Sub Ver4DígitosDoHashToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Ver4DígitosDoHashToolStripMenuItem.Click

        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim hashCompleto As String = tabelaProdutos.SelectedRows(0).Cells(12).Value
            MessageBox.Show(hashCompleto, "Assinatura Resumo", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            MessageBox.Show("Por favor, seleccione um registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub
End Class
