''' <summary>
''' Runs the whole posting of one group: collect the unposted sales, link and mark them, store the
''' totals, record the expense, then set the treasury flag.
''' </summary>
Public Class GrupoGeral

#Region "Property da string de conexao... NB = recebe o valor da classe que chamar esta"
    Private Property String_de_conexao_local80 As String
#End Region

#Region "AdicionarNovo(NumRegisto,NomeDaCategoria)"
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

#End Region

#Region "Funcoes na Classe"

    ''' <summary>
    ''' Each step commits on its own. A failure after the loop leaves the sales already linked and
    ''' marked, and returns False without setting the treasury flag.
    ''' </summary>
    Public Function LANCAR_GRUPO_NA_TESOURARIA(ByVal CodigoCaixaInd50 As String, ByVal CodigoCategoriaGasto50 As String,
                                               ByVal Codigo_do_Grupo50 As String,
                                               ByVal Username50 As String,
                                               ByVal UsuarioMesmo50 As String) As Boolean

        'Primeiro buscar os dados do grupo que serao lancados
        Dim ESTE_GRUPO As GrupoDeGasto
        Dim TODOS_GRUPOS As New GrupoDeGasto(String_de_conexao_local80)
        Dim lancouOGrupo As Boolean = False
        ESTE_GRUPO = New GrupoDeGasto(String_de_conexao_local80)

        ' An unknown group code throws here, before any sale is touched.
        ESTE_GRUPO = TODOS_GRUPOS.BUSCAR_UM_GRUPO(Codigo_do_Grupo50)

        'Agora preencher a classe de venda para fazer o lancamento desta venda

        'Variavel que guarda a lista de todas vendas com seus detelhes colocado abaixo

        Dim TODAS_VENDAS_COLOCADAS_NO_GRUPO As New List(Of VendaParaGrupo)

        Dim DADOS_UMA_VENDA As New VendaParaGrupo(String_de_conexao_local80)
        'PEGAR AS VENDAS QUE ESTEJAM ASSOCIADAS A ESTE GRUPO PORSURGESTAO PROPRIA

        Dim VENDAS_QUE_ESTAO_LIGADAS_AO_GRUPO As New DetalheGastoAgrupado(String_de_conexao_local80)

        ' Sales are chosen by register and by the group's activity, not by group code.
        Dim RESULTADO_DE_JUNCAO As Boolean

        'Fazer a busca de todas as vendas ligadas a este Grupo

        'Variaveis de total
        TODAS_VENDAS_COLOCADAS_NO_GRUPO = DADOS_UMA_VENDA.LISTAR_VENDAS_OU_ps_NAO_LANCADAS_NA_TESOURAIA_DESTA_CAIXA1(CodigoCaixaInd50,
                                                                                                                     ESTE_GRUPO.Id_Actividade)

        ' These are running sums of cash, bank, client and total. Two sales with 100/50/0/150 and
        ' 20/0/30/50 give 120, 50, 30, 200 and NumOperacoes 2.
        Dim TITD As Double = 0
        Dim TIMZ As Double = 0
        Dim TICM As Double = 0
        Dim TIL As Double = 0
        Dim NumOperacoes As Integer = 0

        'Fazer juncao de todas as operacoes feitas para este grupo

        For Each Transacao As VendaParaGrupo In TODAS_VENDAS_COLOCADAS_NO_GRUPO

            ''''''''''''''''''''''''''''
            'Fazer o detalhe de todos os bens reciclados colocados neste grupo
            RESULTADO_DE_JUNCAO = VENDAS_QUE_ESTAO_LIGADAS_AO_GRUPO.ADICIONAR(ESTE_GRUPO.Codigo_Grupo,
                                                                              Transacao.Codigo_Venda,
                                                                              Transacao.Id_Actividade,
                                                                              Transacao.Valor_Caixa,
                                                                              Transacao.Valor_Banco,
                                                                              Transacao.Valor_Cliente,
                                                                              Transacao.Valor_Total_Liquidado)
            ''''''''''''''''''''''''''
            'Fazer o assinalamento das vendas estao lancadas no grupo de gasto
            Dim Resultado_De_Lancamento As Boolean = DADOS_UMA_VENDA.ASSINALAR_LANCAMENTO_DE_VENDA(Transacao.Codigo_Venda,
                                                                                                   ESTE_GRUPO.Id_Actividade)

            ' A sale counts only when both linking and marking succeed. If only one of them
            ' succeeds, that step stays done but the sale is left out of the totals.
            If RESULTADO_DE_JUNCAO And Resultado_De_Lancamento Then
                'CONFIGURAR OS VALORES POR OPRECAO
                NumOperacoes = NumOperacoes + 1
                TITD = TITD + Transacao.Valor_Caixa
                TIMZ = TIMZ + Transacao.Valor_Banco
                TICM = TICM + Transacao.Valor_Cliente
                TIL = TIL + Transacao.Valor_Total_Liquidado
            End If

        Next

        ' This must run before REGISTAR_GASTO_DESTE_GRUPO, which reads these stored totals. With
        ' no sales, it writes zeros.
        Dim EstaActualizado As Boolean = TODOS_GRUPOS.ACTUALIZAR_VALORES(ESTE_GRUPO.Codigo_Grupo,
                                                                         NumOperacoes,
                                                                         TITD,
                                                                         TIMZ,
                                                                         TICM,
                                                                         TIL)

        'Actualizar o gasto com estes valores
        Dim Foi_registado_o_gasto As Boolean = TODOS_GRUPOS.REGISTAR_GASTO_DESTE_GRUPO(CodigoCaixaInd50,
                                                                                       CodigoCategoriaGasto50,
                                                                                       ESTE_GRUPO.Codigo_Grupo,
                                                                                       Username50,
                                                                                       UsuarioMesmo50)

        'VERIFICAR SE FOI REGISTADA A OPERACAO DESTE GRUPO COMO GASTO ASSOCIADO
        If EstaActualizado And Foi_registado_o_gasto Then

            ' The result of this call does not change the return value.
            TODOS_GRUPOS.ACTUALIZAR_ESTADO_DE_LANCAMENTO_TESORICO(ESTE_GRUPO.Codigo_Grupo)

            Return True

        Else

            Return False

        End If

    End Function

#Region "#Verificar se existem operacoes nesta caixa"

    ''' <summary>
    ''' Sum of the unposted "Venda" and "PS" entries for one register, as counted by
    ''' VendaAgrupadaESTATISTICA.
    ''' </summary>
    Public Function QUANTOS_LANCAMENTOS_temos_poe_fazer_nesta_caixa1(ByVal Codigo_Caixa50 As String) As Integer


        'VERIFICAR NAS VENDAS
        Dim Total_de_vendas As New VendaAgrupadaESTATISTICA(String_de_conexao_local80, Codigo_Caixa50, "Venda")
        Dim Total_de_ps As New VendaAgrupadaESTATISTICA(String_de_conexao_local80, Codigo_Caixa50, "PS")
        Dim TotalDeLancamentos As Integer = Total_de_vendas.NumeroDeVendasNaoLancadas +
                                            Total_de_ps.NumeroDeVendasNaoLancadas

        Return TotalDeLancamentos


    End Function

#End Region

#End Region

End Class
