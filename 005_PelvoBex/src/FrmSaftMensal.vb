' Builds a monthly SAF-T XML file from a fiscal year and month that the user picks. Picking a year
' or month fills the footer dates and sets a True/False flag in rodapeTudoEmDia. The create button
' runs only when that flag is True. It then copies the template, fills each section in turn,
' registers the run and moves the file into the SAF-T folder. Finally it offers a save dialog to
' export. The footer text boxes and textoCodigo carry dates, the flag and the registration code
' between these steps.
Imports Torvalor
Imports Lanrobex

Public Class FrmSaftMensal
    Dim ff As New Lanrobex.Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim zz As New Lanrobex.AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Progress accumulator that is reset for each file. The steps add 5, 10, 10, 5 and 70, so the
    ''' bar reaches exactly 100 once the sales documents are added.
    ''' </summary>
    Dim Posicao_total80 As Integer = 0

    Private Function CRIAR_SAFT(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date,
                            ByVal Ano_fiscal50 As Integer,
                         ByVal Mes50 As Integer, ByVal Comentario_do_Cabecalho50 As String,
                         ByVal User50 As String, ByVal UsuarioMesmo50 As String) As Boolean


        ' The later steps build on this fresh copy of the template; the True argument overwrites
        ' any copy left by an earlier run.
        My.Computer.FileSystem.CopyFile(MODULOSAFT.Caminho_do_XML_Modelo, MODULOSAFT.Caminho_do_Saft_em_Criacao, True)


        ' Today's date with no time part, passed to the header as the current date.
        Dim Data_Final_actual As Date = Now.Date.Date

        Dim cabecalhoGerado As Boolean = SaftCabecalho.CRIAR_O_CABECALHO(Data_Inicio50, Data_Fim50, Data_Final_actual, Ano_fiscal50, Comentario_do_Cabecalho50)
        ' Returning here skips every other section, so EXECUTAR_PROCESSO_DO_SAFT hides the bar and
        ' shows the failure message.
        If Not cabecalhoGerado Then Return False
        Posicao_total80 = 5
        BARRA_DE_PROGRESSO_ANDANDO()


        'inscerir os Clientes 
        SaftCliente.ADICIONAR_TODOS_CLIENTES(Data_Inicio50, Data_Fim50)
        ' The client step returns nothing that is checked, so this flag is fixed at True; the tax
        ' and document flags below work the same way.
        Dim ClientesGerados As Boolean = True
        Posicao_total80 = Posicao_total80 + 10
        BARRA_DE_PROGRESSO_ANDANDO()

        'inscerir os Produtos 
        SaftProduto.ADICIONAR_TODOS_PRODUTOS(Data_Inicio50, Data_Fim50)
        Posicao_total80 = Posicao_total80 + 10
        BARRA_DE_PROGRESSO_ANDANDO()

        '' inscerir os Impostos 
        SaftImposto.ADICIONAR_TODOS_IMPOSTOS()
        Dim ImpostosGerados As Boolean = True
        Posicao_total80 = Posicao_total80 + 5
        BARRA_DE_PROGRESSO_ANDANDO()

        ' inscerir Documentos de vendo 
        SaftInvoce.ADICIONAR_TODOS_DOCUMENTOS_DE_VENDA(Data_Inicio50, Data_Fim50)
        Dim DocumentosGerados As Boolean = True
        ' 30 + 70 = 100, the bar maximum, before the stock, work-document and payment sections are
        ' added.
        Posicao_total80 = Posicao_total80 + 70
        BARRA_DE_PROGRESSO_ANDANDO()


        '' inscerir Movimento de Armazem
        SaftStockMovement.ADICIONAR_TODOS(0, 0)

        '' inscerir Movimento de Caixa
        SaftWorkDocument.ADICIONAR_TODOS(0, 0, 0)

        'inscerir os Pagamentos
        SaftPayment.ADICIONAR_TODOS(Data_Inicio50, Data_Fim50)

        SaftCabecalho.RENOMEAR_ATRIBUTO_DO_AUDITI_FILE(False)

        ' Registers this run and returns its code. The code goes into textoCodigo because EXPORTAR
        ' reads it from there.
        Dim Codigo As String = RegistoDeSaft.ADICIONAR1(Comentario_do_Cabecalho50, Data_Inicio50, Data_Fim50, Mes50, Ano_fiscal50, User50, UsuarioMesmo50)
        textoCodigo.Text = Codigo
        ' A code needs at least two characters: "7" fails, "12" passes.
        Dim codigoValido As Boolean = Codigo.Length > 1
        ' With the three fixed flags, the result here depends only on the header succeeding and
        ' the code being valid.
        Dim foiGerado As Boolean = cabecalhoGerado And ClientesGerados And ImpostosGerados And DocumentosGerados And codigoValido

        If codigoValido Then
            ' For example, code "12" gives the file name Saft12.xml in the SAF-T folder. Without a
            ' valid code the file stays at the in-progress path.
            Dim nomedoSaft As String = "Saft" & Codigo
            Dim caminhoFinal As String = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_do_Saft & "/" & nomedoSaft & ".xml"
            My.Computer.FileSystem.MoveFile(MODULOSAFT.Caminho_do_Saft_em_Criacao, caminhoFinal, True)
        End If
        Return foiGerado
    End Function
    ''' <summary>
    ''' Moves the bar to Posicao_total80.
    ''' </summary>
    Private Sub BARRA_DE_PROGRESSO_ANDANDO()
        ' Posicao_total80 is a form field that starts again at each run, and only values up to
        ' the bar maximum of 100 are shown.
        If Posicao_total80 <= 100 Then

            BarraDeProgessoGrande.Value = Posicao_total80
        End If

    End Sub
    ''' <summary>
    ''' Fills the year combo from the listed years and preselects the default year. Setting the text
    ''' can fire the selection handler, which then revalidates the dates.
    ''' </summary>
    Private Sub Listar_anos()
        Dim lista As New List(Of Integer)
        lista = zz.LISTAR_NOMES

        For Each Elemento As Integer In lista
            COMBOAnoFiscal.Items.Add(Elemento)
        Next

        COMBOAnoFiscal.Text = zz.BUSCAR_ANO_PADRAO.ToString

    End Sub
    Private Sub Listar_MESES()
        Dim i As Integer = 0

        comboMes.Items.Clear()
        ' i is increased before each lookup, so the combo gets the names for months 1 through 12
        ' in order.
        While i < 12
            i = i + 1
            Dim nome As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(i)
            comboMes.Items.Add(nome)
        End While

        Dim localData As Date = Now
        Dim Mes As Integer = localData.Month

        If Mes < 1 Then
            Mes = 12
        End If

        Dim NOME_DO_MES As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Mes)

        ' Preselects the current month.
        comboMes.Text = NOME_DO_MES
    End Sub
    Private Sub EXECUTAR_PROCESSO_DO_SAFT(ByVal User50 As String, ByVal UserMesmo50 As String)
        BarraDeProgessoGrande.Visible = True

        ' definir os mes e ano
        Dim Data_ano_13 As Integer = COMBOAnoFiscal.Text
        Dim Nome_do_Mes As String = comboMes.Text
        Dim Data_mes_13 As Integer = Soldevan.BUSCAR_NUMERO_APARTIR_DO_NOME(Nome_do_Mes)

        Dim COMENTARIOS_DO_SAFT As String = "Sem comentários"
        ' Reads back the dates that IR_PARA_DEFINIR_DATAS wrote into the footer as text.
        Dim Data_Inicio13 As Date = rodapeInicio.Text
        Dim Data_Fim13 As Date = rodapeDataFim.Text

        If CRIAR_SAFT(Data_Inicio13, Data_Fim13, Data_ano_13, Data_mes_13, COMENTARIOS_DO_SAFT, User50, UserMesmo50) Then
            EXPORTAR()
        Else
            BarraDeProgessoGrande.Visible = False
            BarraDeProgessoGrande.Value = 0
            Dim Mensagem As String = "Não foi possíve gerar o Saft!"
            Dim saltar_linha As String = vbNewLine
            Dim Continuar_mensagem As String = "Reveja os dados e tente novamente!"
            Dim tudo_que_Aparecera As String = Mensagem & saltar_linha & Continuar_mensagem
            MessageBox.Show(tudo_que_Aparecera, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub
    ''' <summary>
    ''' Asks where to save the export. On OK it exports using the registration code and closes the
    ''' form. On cancel it shows an error and leaves the form open, and the file already moved into
    ''' the SAF-T folder stays there.
    ''' </summary>
    Private Sub EXPORTAR()
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.Title = programador.Nome_do_Aplicativo & "/" & "Salvando o ficheiro SAFT-AO"
        SaveFileDialog1.Filter = "Ficheiro SAFT|*.xml"

        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim Caminho_Do_Saft As String = SaveFileDialog1.FileName
            MODULOSAFT.EXPORTAR_SAFT(textoCodigo.Text, Caminho_Do_Saft, True)
            Me.Close()

        Else
            Dim Mensagem As String = "A acção não foi bem sucedida, porque" & vbNewLine & "o nome do ficheiro não foi especificado."

            MessageBox.Show(Mensagem, programador.Nome_do_Aplicativo & "/" & "Exportando o SAFT", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub
    Private Sub FrmSaftMensal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer date fields are editable only when the test flag is set.
        rodape.Enabled = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Listar_anos()
        Listar_MESES()
        Dim configuracao As New Lanrobex.ApppConfig
        configuracao.CRIAR_VARIAVEIS_DE_CONEXAO()
    End Sub

    ''' <summary>
    ''' Derives the month's first and last days and validates them. rodapeTudoEmDia becomes True
    ''' only when the year text is numeric with at least two characters and the month's last day is
    ''' before today. For example, picking the current month gives a last day on or after today, so
    ''' the flag is False and the label turns red. Any exception in these steps also leaves the flag
    ''' False.
    ''' </summary>
    Private Sub IR_PARA_DEFINIR_DATAS()
        Try
            Dim Nome_Mes As String = comboMes.Text
            Dim Ano_100 As Integer = 0

            If IsNumeric(COMBOAnoFiscal.Text) Then
                If COMBOAnoFiscal.Text.Length >= 2 Then
                    Ano_100 = COMBOAnoFiscal.Text
                    Dim Mese_100 As Integer = Soldevan.BUSCAR_NUMERO_APARTIR_DO_NOME(Nome_Mes)
                    Dim f As New MeuMes(Ano_100, Mese_100)
                    Dim DataInicio As Date = f.PrimeiroDIA
                    Dim DataFim As Date = f.UltimoDIA

                    rodapeInicio.Text = DataInicio
                    rodapeDataFim.Text = DataFim

                    Dim dataActual As Date = Now.Date.Date
                    If DataFim < dataActual Then
                        Dim c As String = String.Concat("Está tudo em dia")
                        legendaValidacao.Text = c
                        legendaValidacao.Visible = True
                        legendaValidacao.ForeColor = Color.Green
                        ' Stores the Boolean as the text "True", which botaoCriar later converts
                        ' back.
                        rodapeTudoEmDia.Text = True
                    Else
                        Dim c As String = String.Concat("A data Final do saft deve ser anterior à data actual")
                        legendaValidacao.Text = c
                        legendaValidacao.Visible = True
                        legendaValidacao.ForeColor = Color.Red
                        rodapeTudoEmDia.Text = False
                    End If

                Else
                    Dim c As String = String.Concat("Por favor seleccione o perído contabilístico (Mês)")
                    legendaValidacao.Text = c
                    legendaValidacao.Visible = True
                    legendaValidacao.ForeColor = Color.Red
                    rodapeTudoEmDia.Text = False
                End If
            Else
                Dim c As String = String.Concat("Por favor seleccione o Ano Fiscal")
                legendaValidacao.Text = c
                legendaValidacao.Visible = True
                legendaValidacao.ForeColor = Color.Red
                rodapeTudoEmDia.Text = False
            End If
        Catch ex As Exception
            Dim c As String = String.Concat("Aguardando preencher os dados")
            legendaValidacao.Text = c
            legendaValidacao.Visible = True
            legendaValidacao.ForeColor = Color.Red
            rodapeTudoEmDia.Text = False
        End Try


    End Sub

    ''' <summary>
    ''' Changing the year or the month reruns the validation, so the flag always matches the latest
    ''' choice.
    ''' </summary>
    Private Sub COMBOAnoFiscal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles COMBOAnoFiscal.SelectedIndexChanged
        IR_PARA_DEFINIR_DATAS()
    End Sub


    Private Sub comboMes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboMes.SelectedIndexChanged
        IR_PARA_DEFINIR_DATAS()


    End Sub

    Private Sub botaoCriar_Click(sender As Object, e As EventArgs) Handles botaoCriar.Click
        ' The footer text "True" or "False" converts to a Boolean whatever its case, so only a
        ' True flag from validation starts the run.
        If UCase(rodapeTudoEmDia.Text) Then
            ' The signed-in user name is passed as both the user and the user itself.
            EXECUTAR_PROCESSO_DO_SAFT(EU2.USER_NAME, EU2.USER_NAME)
        Else
            Dim tudo_que_Aparecera As String = "Por favor, defina correctamente os dados!"
            MessageBox.Show(tudo_que_Aparecera, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub

    Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click
        Me.Close()
    End Sub
End Class
