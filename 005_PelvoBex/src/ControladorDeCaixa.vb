' Opens and closes the day's tills (caixas) through the Lanrobex data classes, and shows the modal
' forms that handle each case. ABRIR_NOVO_TURNO_AGORA checks today's journal first, then makes
' sure the general till exists and is open, and then routes the user to the form for their own
' till. The general and individual tills live in the globals NÓS_A_NOSA_CAIXA and
' NÓS_A_MINHA_CAIXA, which are re-read after every change to storage. To close an earlier day, the
' unposted sales must all be posted before FECHAR_CAIXA runs. SAIR_DO_APLICATIVO may make a server
' backup before ending the process.
Imports System.Windows.Forms
Imports System.Data.SqlClient

Module ControladorDeCaixa

    ''' <summary>
    ''' General-till data access. It is shared by every method below and built once, with the
    ''' connection string dalbenia holds when the module is first used.
    ''' </summary>
    Dim rr As New Lanrobex.Caixa(dalbenia.String_de_Conexao)
#Region "Na Caixa Individual"
    Dim rri As New Lanrobex.CaixaIndividual(dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Backup helper on the local connection string, used only by SAIR_DO_APLICATIVO.
    ''' </summary>
    Dim cp1 As New Lanrobex.CopiasSigenatica(USCAR_STRING_DE_CONEXAO_LOCAL)

    ''' <summary>
    ''' The journal check decides between two paths. If it returns True, the general till is
    ''' repaired as needed and the user's own till is then checked. Otherwise a journal plus general
    ''' till is created and FrmCaixaIndividual opens straight away, with only the activity footer
    ''' set.
    ''' </summary>
    Public Sub ABRIR_NOVO_TURNO_AGORA(ByVal Username50 As String, ByVal EstouSoMudandoDeUsuario50 As Boolean, ByVal Actividade_VD_PS50 As String)
        Dim c As New Lanrobex.Diario(dalbenia.String_de_Conexao)
        If (c.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Now.Date.Date)) = True Then
            If NÓS_A_NOSA_CAIXA.Existe = True Then
                If NÓS_A_NOSA_CAIXA.EstadoBooleano = True Then
                    'A caixa geral já está aberta. chegamos cá por meios dazulinhas e caminhos de giz.
                    If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                        MessageBox.Show("TESTE DO PROGRAMADOR." & vbCrLf & "A caixa geral já está aberta", "Para o programador", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    ''Diário e caixa geral já existem, mas a caixa está fechada! Precisamos reabir a caixa geral...
                    If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                        MessageBox.Show("TESTE DO PROGRAMADOR." & vbCrLf & "O diário e a CAIXA GERAL existem. Mas, a CAIXA GERAL está fechada", "Para o programador", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' Reopens in storage by code, but the global still holds the closed state, so
                    ' it is reloaded on the next line.
                    rr.REABRIR_A_CAIXA(NÓS_A_NOSA_CAIXA.Codigo_Caixa)
                    NÓS_A_NOSA_CAIXA = rr.BUSCAR_CAIXA_POR_DATA(Now.Date)
                    If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                        'A caixa estava fechada e foi reaberta
                        MessageBox.Show("TESTE DO PROGRAMADOR." & vbCrLf & "A caixa geral estava fechada. Foi reaberta", "Para o programador", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Else
                ''Diário existe mas a caixa geral não.. vamos registar a caixa geral
                Dim abc As Boolean = rr.ADICIONAR_PARA_CORRECCAO(Now.Date.Date, USER_NAME, USER_NAME)
                NÓS_A_NOSA_CAIXA = rr.BUSCAR_CAIXA_POR_DATA(Now.Date)
                If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                    If abc = True Then
                        'A caixa que não tínhamos acabamos de registar
                        MessageBox.Show("O diário existe, mas a nossa caixa não existia!" & vbCrLf & vbCrLf & vbCrLf & "No entato, acabamos de registá-la agora.", "Caro programador!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        '"tentamos registar a caixa mas não conseguimos"
                        MessageBox.Show("O diário existe, mas a nossa caixa não.!" & vbCrLf & "Tentamos registar, mas não deu certo.", "Caro programador!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If

            ' Reached only when the journal exists, and only after the general-till branch above
            ' has finished.
            If NÓS_A_MINHA_CAIXA.Existe = True Then
                If NÓS_A_MINHA_CAIXA.EstaAberto = True Then
                    Dim CaiMini1 As New Lanrobex.CaixaIndividual(dalbenia.String_de_Conexao)
                    Dim CaiMini2 As New Lanrobex.CaixaIndividual(dalbenia.String_de_Conexao)

                    ' CaiMini1 serves just to run the lookup. The global is replaced by the last
                    ' individual till of today for Username50, so its fields reflect storage.
                    CaiMini2 = CaiMini1.BUSCAR_ULTIMA_DE_HOJE_CAIXA_POR_USERNAME_E_DATA1(Username50, Now.Date)
                    NÓS_A_MINHA_CAIXA = CaiMini2
                Else
                    ' Caixa já foi fechada
                    A_MINHA_CAIXA_JA_FOI_FECHADA(Username50, EstouSoMudandoDeUsuario50)
                End If
            Else
                If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                    MessageBox.Show("TESTE DO PROGRAMADOR." & vbCrLf & "A minha caixa ainda não foi registada!" & vbCrLf & "Será registada agora", "Para o programador", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

                A_MINHA_CAIXA_NAO_EXISTE(Username50, EstouSoMudandoDeUsuario50)
            End If
        Else
            If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                MessageBox.Show("TESTE DO PROGRAMADOR." & vbCrLf & "O diário ainda não foi aberto!" & vbCrLf & "Será aberto juntos com a caixa.", "Para o programador", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            '"O diário de hoje não existe"
            '"Devemos registar a caixa. não temos saida!"
            Dim DiarioMma143 As New Lanrobex.Diario(dalbenia.String_de_Conexao)
            ' The test-mode flag is passed to the creation call. A False result shows an error and
            ' leaves both globals unchanged.
            If c.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste, USER_NAME) = True Then
                Dim CaixaGeral As New Lanrobex.Caixa(dalbenia.String_de_Conexao)
                ' Loaded by date, so the global matches the till that
                ' ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL just created.
                CaixaGeral = rr.BUSCAR_CAIXA_POR_DATA(Now.Date.Date)
                NÓS_A_NOSA_CAIXA = CaixaGeral
                'seria um bom lugar para começar a procurar a minha caixa
                Dim Minha_caixa_de_Hoje As New FrmCaixaIndividual
                Minha_caixa_de_Hoje.rodapeActividade.Text = Actividade_VD_PS50
                Minha_caixa_de_Hoje.ShowDialog()
            Else
                MessageBox.Show("Não foi possível criar o diário de hoje!", "Para o programador", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If

    End Sub

    Public Sub SAIR_DO_APLICATIVO()
        If MessageBox.Show("Tem certeza de que deseja sair do aplicativo?", "Confirmação de reinício!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' A True result exits without copying. Otherwise a backup is taken first.
            If CONTROLO_DA_COPIA_DE_SEGURANCA() = True Then
                ' Under Mono, Application.Exit ends only the innermost ShowDialog loop: End ends the process.
                Application.Exit()
                End
            Else
                Dim MomentoDaCopia As Date = Now
                ' There is no zero padding: the 5th of March gives AutoBackUp_5_3_ followed by the
                ' year. Two backups on the same day therefore use the same name.
                Dim MeuBkUp As String = "AutoBackUp_" & MomentoDaCopia.Day & "_" & MomentoDaCopia.Month & "_" & MomentoDaCopia.Year
                cp1.EXECTAR_UM_BACK_UP_DO_SERVIDOR33(MeuBkUp, False, False, USER_NAME, dalbenia.Caminho_Completo_do_Banco, dalbenia.Pasta_de_Copias, NÓS_GOSTAMOS.DE_ESTADO.Local_do_BackUp_Secundario)
                Dim MensagemNormal As String
                MensagemNormal = "Acabamos de efectuar a cópia de segurança." & vbCrLf & "Agora o sistema será encerrado!"
                MessageBox.Show(MensagemNormal, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Application.Exit()
                End
            End If
        End If

    End Sub


#Region "A Caixa Individual"

    ''' <summary>
    ''' Opens the till-creation form modally. The Boolean is written into a label Text by VB
    ''' conversion, so the form receives "True" or "False".
    ''' </summary>
    Public Sub A_MINHA_CAIXA_NAO_EXISTE(ByVal Username50 As String, ByVal EstouSoMudandoDeUsuario50 As Boolean)
        Dim Minha_caixa_de_Hoje As New FrmCaixaIndividual
        Minha_caixa_de_Hoje.rodapeUsername.Text = Username50
        Minha_caixa_de_Hoje.RodapeMudandodeCaixa.Text = EstouSoMudandoDeUsuario50
        Minha_caixa_de_Hoje.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same handoff as A_MINHA_CAIXA_NAO_EXISTE, but it opens the form for a till that is already
    ''' closed.
    ''' </summary>
    Public Sub A_MINHA_CAIXA_JA_FOI_FECHADA(ByVal Username50 As String, ByVal EstouSoMudandoDeUsuario50 As Boolean)
        Dim Minha_caixa_de_Hoje As New FrmCaixaFechada
        Minha_caixa_de_Hoje.rodapeUsername.Text = Username50
        Minha_caixa_de_Hoje.RodapeMudandodeCaixa.Text = EstouSoMudandoDeUsuario50
        Minha_caixa_de_Hoje.ShowDialog()
    End Sub

#End Region

    ''' <summary>
    ''' Closes a general till picked by its code. An open till is posted first and then closed by
    ''' its opening date. A closed till does nothing, and a missing one shows an error.
    ''' </summary>
    Public Sub FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(ByVal Codigo_Caixa50 As String)
        Dim CaixaGeral As New Lanrobex.Caixa(dalbenia.String_de_Conexao)
        CaixaGeral = rr.BUSCAR_CAIXA_POR_CODIGO(Codigo_Caixa50)
        ' The open check, posting and closing all use the till found by code.
        If CaixaGeral.Existe = True Then
            If CaixaGeral.EstadoBooleano = True Then
                ' This call returns only once no unposted sales remain, so FECHAR_CAIXA never runs
                ' while any are pending.
                LANCAR_ACTIVIDADES_ANTES_dE_FECHAR(CaixaGeral.Data_Abertura)
                Dim l As Boolean = rr.FECHAR_CAIXA(CaixaGeral.Data_Abertura, "Vazio")
            Else
                If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                End If
            End If
        Else
            MessageBox.Show("Não existe caixa deste dia!", Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Blocks until the four activity groups (sales, PS, orders, payments) of the general till for
    ''' Data_Registo50 have no unposted entries. It reopens the posting form as often as needed.
    ''' </summary>
    Public Sub LANCAR_ACTIVIDADES_ANTES_dE_FECHAR(ByVal Data_Registo50 As DateTime)
        Dim CaixaGeral As Lanrobex.Caixa
        ' The till is looked up by date again, and its code selects which till's statistics are
        ' counted.
        CaixaGeral = rr.BUSCAR_CAIXA_POR_DATA(Data_Registo50)
        Dim DataEstatistica As String = Left(Data_Registo50, 10)

        Dim ActVenda1 As New Lanrobex.VendaAgrupadaESTATISTICA(dalbenia.String_de_Conexao, CaixaGeral.Codigo_Caixa, Id_Actividade_Venda)
        Dim ActPS1 As New Lanrobex.VendaAgrupadaESTATISTICA(dalbenia.String_de_Conexao, CaixaGeral.Codigo_Caixa, Id_Actividade_PS)
        Dim ActEncomenda1 As New Lanrobex.VendaAgrupadaESTATISTICA(dalbenia.String_de_Conexao, CaixaGeral.Codigo_Caixa, Id_Actividade_Encomenda)
        Dim ActPagamento1 As New Lanrobex.VendaAgrupadaESTATISTICA(dalbenia.String_de_Conexao, CaixaGeral.Codigo_Caixa, Id_Actividade_Pagamento)

        ' The sum covers the four groups. For example, 2 sales, 0 PS, 1 order and 0 payments give
        ' 3, so the form opens.
        Dim QuantasNaoLancaramos As Integer = ActVenda1.NumeroDeVendasNaoLancadas + ActPS1.NumeroDeVendasNaoLancadas + ActEncomenda1.NumeroDeVendasNaoLancadas + ActPagamento1.NumeroDeVendasNaoLancadas

        ' The only exit is a total of zero. Closing the form without posting everything reopens
        ' it.
        While QuantasNaoLancaramos > 0
            Dim kl As New frmVendasNaoLancadasNaTeso
            ' The DateTime is converted to text for the label, so the form reads the date in the
            ' current culture's format.
            kl.rodapeDataCaixa.Text = Data_Registo50
            kl.ShowDialog()

            ' The counters are built anew after the form closes, so the total comes from objects
            ' created after whatever the form posted.
            Dim ActVenda222 As New Lanrobex.VendaAgrupadaESTATISTICA(dalbenia.String_de_Conexao, CaixaGeral.Codigo_Caixa, Id_Actividade_Venda)
            Dim ActPS233 As New Lanrobex.VendaAgrupadaESTATISTICA(dalbenia.String_de_Conexao, CaixaGeral.Codigo_Caixa, Id_Actividade_PS)
            Dim ActEncomenda244 As New Lanrobex.VendaAgrupadaESTATISTICA(dalbenia.String_de_Conexao, CaixaGeral.Codigo_Caixa, Id_Actividade_Encomenda)
            Dim ActPagamento244 As New Lanrobex.VendaAgrupadaESTATISTICA(dalbenia.String_de_Conexao, CaixaGeral.Codigo_Caixa, Id_Actividade_Pagamento)

            QuantasNaoLancaramos = ActVenda222.NumeroDeVendasNaoLancadas + ActPS233.NumeroDeVendasNaoLancadas + ActEncomenda244.NumeroDeVendasNaoLancadas + ActPagamento244.NumeroDeVendasNaoLancadas
        End While
    End Sub

#End Region

End Module
