''' <summary>
''' Generates a SAF-T XML file for a chosen date range and fiscal year, registers it and then lets
''' the user save a copy. On load the form fills the fiscal-year list and shows details of the last
''' registered export. The create button reads the form's inputs, and CRIAR_SAFT copies the template
''' to the working path, then calls the header, customer, product, tax, sales, stock, work-document
''' and payment steps in that order. After registering, it moves the working file to the SAF-T
''' folder under the returned code, and EXPORTAR saves it elsewhere. Posicao_total80 is shared by
''' CRIAR_SAFT and the progress bar.
''' </summary>
Public Class FrmSaft
    Dim ff As New Lanrobex.Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim zz As New Lanrobex.AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Gains 5+10+10+5+70 = 100 over one CRIAR_SAFT run. It is reset to 0 only on the failure path,
    ''' so a second run in the same form starts from 100.
    ''' </summary>
    Dim Posicao_total80 As Integer = 0

    Private Function CRIAR_SAFT(Data_Inicio50 As Date,
                                Data_Fim50 As Date, Ano_fiscal50 As Integer, Mes50 As Integer, Comentario_do_Cabecalho50 As String,
                                User50 As String, UsuarioMesmo50 As String) As Boolean

        ' The overwrite flag True replaces any working file left by an earlier run, so each run
        ' starts from the template.
        My.Computer.FileSystem.CopyFile(MODULOSAFT.Caminho_do_XML_Modelo, MODULOSAFT.Caminho_do_Saft_em_Criacao, True)

        Dim Data_de_Hoje As Date = Now.Date.Date
        ' Only the header result is really tested. The customer, tax and sales flags below are
        ' hard-coded True.
        Dim Criar_CABECALHO As Boolean = SaftCabecalho.CRIAR_O_CABECALHO(Data_Inicio50, Data_Fim50, Data_de_Hoje, Ano_fiscal50, Comentario_do_Cabecalho50)
        Posicao_total80 += 5
        BARRA_DE_PROGRESSO_ANDANDO()

        SaftCliente.ADICIONAR_TODOS_CLIENTES(Data_Inicio50, Data_Fim50)
        Dim Criar_CLIENTES As Boolean = True
        Posicao_total80 += 10
        BARRA_DE_PROGRESSO_ANDANDO()

        SaftProduto.ADICIONAR_TODOS_PRODUTOS(Data_Inicio50, Data_Fim50)
        Posicao_total80 += 10
        BARRA_DE_PROGRESSO_ANDANDO()

        SaftImposto.ADICIONAR_TODOS_IMPOSTOS()
        Dim Criar_IMPOSTOS As Boolean = True
        Posicao_total80 += 5
        BARRA_DE_PROGRESSO_ANDANDO()

        SaftInvoce.ADICIONAR_TODOS_DOCUMENTOS_DE_VENDA(Data_Inicio50, Data_Fim50)
        Dim Criar_VENDAS As Boolean = True
        Posicao_total80 += 70
        BARRA_DE_PROGRESSO_ANDANDO()

        ' Stock movements and work documents get zero arguments rather than the chosen period;
        ' payments get the period.
        SaftStockMovement.ADICIONAR_TODOS(0, 0)
        SaftWorkDocument.ADICIONAR_TODOS(0, 0, 0)
        SaftPayment.ADICIONAR_TODOS(Data_Inicio50, Data_Fim50)

        SaftCabecalho.RENOMEAR_ATRIBUTO_DO_AUDITI_FILE(False)
        Dim codigo_resultante As String = ""
        ' Without a header nothing is registered, so codigo_resultante stays "" and the file stays
        ' at the working path.
        If Criar_CABECALHO Then
            codigo_resultante = RegistoDeSaft.ADICIONAR1(Comentario_do_Cabecalho50, Data_Inicio50, Data_Fim50, Mes50, Ano_fiscal50, User50, UsuarioMesmo50)
        End If

        textoCodigo.Text = codigo_resultante

        ' A code must have at least two characters. "" or "7" counts as not registered, which
        ' blocks the move and makes TudoBem False.
        Dim Registou As Boolean = codigo_resultante.Length > 1

        ' The other flags are constant True, so this reduces to Criar_CABECALHO And Registou.
        Dim TudoBem As Boolean = (Criar_CABECALHO = True) And (Criar_CLIENTES = True) And (Criar_IMPOSTOS = True) And (Criar_VENDAS = True) And (Registou = True)

        If Registou Then

            Dim Nome_SAFT_ficheiro As String = "Saft" & codigo_resultante

            ' For example, code "12" moves the file to Pasta_do_Saft/Saft12.xml, overwriting an
            ' existing file of that name.
            Dim path_de_saft As String = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_do_Saft & "/" & Nome_SAFT_ficheiro & ".xml"

            My.Computer.FileSystem.MoveFile(MODULOSAFT.Caminho_do_Saft_em_Criacao, path_de_saft, True)
        End If

        Return TudoBem

    End Function

    Private Sub BARRA_DE_PROGRESSO_ANDANDO()

        ' Values above 100, such as 105 on a second run, are skipped, so the bar keeps its last
        ' value.
        If Posicao_total80 > 100 Then

        Else
            BarraDeProgessoGrande.Value = Posicao_total80
        End If

    End Sub

    Private Sub Listar_anos()

        Dim Lista_Nomes1 As New List(Of Integer)
        ' The returned list replaces the empty one created above.
        Lista_Nomes1 = zz.LISTAR_NOMES

        For Each Itens As Integer In Lista_Nomes1
            COMBOAnoFiscal.Items.Add(Itens)
        Next

        ' The default year is set as text; EXECUTAR_PROCESSO_DO_SAFT later parses it with CInt.
        COMBOAnoFiscal.Text = zz.BUSCAR_ANO_PADRAO.ToString

    End Sub

    'esta subrotina prepara as datas e tudo ao abrir o formulario
    Private Sub PREPARAR()

        Dim Data_inicio As Date = Now.Date.Date
        Dim Data_fim As Date = Now.Date.Date

        If RegistoDeSaft.EXISTE_REGISTO_DE_SAFT Then

            Dim Data_Ultima As Date = RegistoDeSaft.BUSCAR_ULTIMA_DATA_DO_SAFT
            Data_fim = Data_Ultima

            ' The start is the day after the last export only when that date is before today;
            ' otherwise it stays today.
            If Data_Ultima < Now.Date Then
                Data_inicio = Data_Ultima.AddDays(1)
            End If

            Dim ultimo_registo As New RegistoDeSaft
            ultimo_registo = RegistoDeSaft.BUSCAR_ULTIMO_REGISTO

            ' The end date is taken again from the last record's DataFim, replacing the value set
            ' from BUSCAR_ULTIMA_DATA_DO_SAFT.
            Data_fim = CDate(ultimo_registo.DataFim)

            textoCodigo.Text = "Novo"
            textoNomeDoUtilizador.Text = ultimo_registo.NomeDoUsuario
            textoPeriodo.Text = ultimo_registo.DataInicio & "  -  " & ultimo_registo.DataFim
            textoDataUltima.Text = ultimo_registo.DataHoraRegisto

            rodapeUltimaData.Text = CStr(Data_fim)

        Else

            ' With no earlier export, the start is the first sale's date, or today when there are
            ' no sales.
            Dim existe_venda As Boolean = ff.EXISTE_VENDA_REALIZADA

            If existe_venda = True Then

                Data_inicio = ff.BUSCAR_DATA_DA_PRIMEIRA_VENDA

            Else

                Data_inicio = Now.Date.Date

            End If

            Data_fim = Now.Date.Date

            textoNomeDoUtilizador.Text = "----"
            textoPeriodo.Text = "Nenhum ficheiro ainda gerado!"
            textoDataUltima.Text = "----"
            rodapeUltimaData.Text = CStr(Data_fim)

        End If

    End Sub

    Private Sub EXECUTAR_PROCESSO_DO_SAFT(User50 As String, UserMesmo50 As String)

        BarraDeProgessoGrande.Visible = True
        ' CInt throws if the combo text is empty or not a number.
        Dim Ano_fiscal As Integer = CInt(COMBOAnoFiscal.Text)
        ' The month is the current month, not one derived from the chosen dates.
        Dim Mes As Integer = Now.Month
        Dim Comentario_do_Cabecalho As String = "Sem comentários"
        Dim Data_Inicio As Date = textoDataInicio.Value.Date
        Dim Data_Fim As Date = textoDataFim.Value.Date
        Dim Data_de_Hoje As Date = Now.Date

        Dim SaftCriado As Boolean = CRIAR_SAFT(Data_Inicio, Data_Fim, Ano_fiscal, Mes, Comentario_do_Cabecalho, User50, UserMesmo50)

        If SaftCriado = True Then

            ' EXPORTAR reads textoCodigo.Text, which CRIAR_SAFT has just set to the registered
            ' code.
            EXPORTAR()

        Else


            ' Resetting the bar and counter lets the next attempt start from 0.
            BarraDeProgessoGrande.Visible = False

            BarraDeProgessoGrande.Value = 0
            Posicao_total80 = 0

            Dim Mensagem1 As String = "Não foi possíve gerar o Saft!"
            Dim Mensagem2 As String = vbNewLine & "Reveja os dados e tente novamente!"
            Dim ResultadoMensagem1 As String = Mensagem1 & Mensagem2
            MessageBox.Show(ResultadoMensagem1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    Private Sub EXPORTAR()

        Dim destino As SaveFileDialog

        destino = New SaveFileDialog
        destino.Title = Lanrobex.programador.Nome_do_Aplicativo & "/" & "Salvando o ficheiro SAFT-AO"

        destino.Filter = "Ficheiro SAFT|*.xml"

        If destino.ShowDialog() = DialogResult.OK Then
            Dim Nome_ficheiro As String = destino.FileName

            ' The form closes only after a file name is chosen. On cancel it stays open with the
            ' counter unchanged.
            MODULOSAFT.EXPORTAR_SAFT(textoCodigo.Text, Nome_ficheiro, True)

            Me.Close()

        Else

            Dim Mensagem1 As String = "A acção não foi bem sucedida, porque" & vbNewLine & "o nome do ficheiro não foi especificado."

            MessageBox.Show(Mensagem1, Lanrobex.programador.Nome_do_Aplicativo & "/" & "Exportando o SAFT", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If


    End Sub

    Private Sub FrmSaft_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The years are listed before PREPARAR runs. The start picker begins limited to eight
        ' months back, which the ignore-date checkbox can widen.
        Listar_anos()
        PREPARAR()
        Dim variaveisDeConexao As New Lanrobex.ApppConfig
        variaveisDeConexao.CRIAR_VARIAVEIS_DE_CONEXAO()

        textoDataInicio.MinDate = Now.Date.AddMonths(-8)

    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub selectorIgnorarData_CheckedChanged(sender As Object, e As EventArgs) Handles selectorIgnorarData.CheckedChanged

        ' When checked and sales exist, both pickers are limited to the first sale's date through
        ' today. Unchecking restores nothing.
        If selectorIgnorarData.Checked Then
            Dim Date1 As Date = Now.Date
            Dim existe_venda As Boolean = ff.EXISTE_VENDA_REALIZADA

            If existe_venda = True Then
                Date1 = ff.BUSCAR_DATA_DA_PRIMEIRA_VENDA

                textoDataInicio.MinDate = Date1
                textoDataInicio.MaxDate = Now.Date

                textoDataFim.MinDate = Date1
                textoDataFim.MaxDate = Now.Date

            Else
                ' With no sales, the pickers are left as they are and only the last-export labels
                ' are refreshed.
                PREPARAR()
            End If

        End If

    End Sub

    Private Sub botaoCriar_Click_1(sender As Object, e As EventArgs) Handles botaoCriar.Click
        Dim User As String = (EU2.USER_NAME)
        ' The same user name is passed as both the user and the second user argument.
        EXECUTAR_PROCESSO_DO_SAFT(EU2.USER_NAME, User)
    End Sub
End Class
