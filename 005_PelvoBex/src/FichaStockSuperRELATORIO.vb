' Builds the rows of a stock card report for one product over a date range, each row being an
' instance of this same class whose string properties hold already formatted text.
' CRIAR_LISTA_DE_DIAS_DE_ESTOQUE first asks CRIAR_DIA_DE_STOQUE_INICIAL for a red opening row,
' taken from the diary date just before the start date. It then adds one black row per diary date
' in the range. For each date, a FichaSuper built from the connection string, the date and the
' product code supplies the lots that entered, left and still hold stock, and their values are
' joined into multi-line text columns. The connection string given to the constructor is passed on
' to every row and FichaSuper the class creates, while Diario and Produto use the shared
' connection from VARIAVEIS_DE_CONEXAO.
Imports Lanrobex

Public Class FichaStockSuperRELATORIO

    Public Property NUMERO As String
    Public Property Data As String
    Public Property LETRA As String
    Public Property HISTORIO As String
    Public Property Nome_do_Produto As String
    Public Property Data_Inicio As String
    Public Property Data_Fim As String
    Public Property QTD_E As String
    Public Property PU_E As String
    Public Property PT_E As String
    Public Property QTD_S As String
    Public Property PU_S As String
    Public Property PT_S As String
    Public Property QTD_T As String
    Public Property PU_T As String
    Public Property PT_T As String
    Public Property CabecalhoDoRelatorio As String
    Public Property TITULO_DO_RELATORIO As String
    Public Property DATA_ASSINATURA As String
    Public Property NOME_DA_EMPRESA As String
    Public Property NOME_DO_GERENTE As String
    Public Property USERNAME As String
    Public Property CaminhoLogo1 As String
    Public Property CorDaLetra As String
    Public Property MetodoDeCusteio As String
    Public Property NomeAplicativoRodape01 As String
    Public Property QuantidadeFINAL As Double
    Public Property TotalFINAL As Double
    ''' <summary>
    ''' Kept only to hand on to the row instances and FichaSuper objects that the methods below
    ''' create.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns the opening row followed by one row per diary date between Data1 and Data2, in the
    ''' order the diary returns them; with no diary dates the list holds just the opening row.
    ''' </summary>
    Public Function CRIAR_LISTA_DE_DIAS_DE_ESTOQUE(ByVal Data1 As Date, ByVal Data2 As Date, ByVal Codigo_do_Produto50 As String, ByVal Estamos_em_teste50 As Boolean) As List(Of FichaStockSuperRELATORIO)
        'TENHO DE PODER USAR DADOS APENAS DE UM PRODUTO PARA FILTRAR AS DATAS DO DIARIO PORQUE 
        'ASSIM NOS DIAS EM QUE NAO HÁ MOVIMENTO DENTRO DE UM DETERMINANDO PERIODO DE TEMPO PARA
        'ALGUM PRODUTO ESPECIFICO, TAIS COMO O ESTOQUE INICIAL, A EXISTENCIA DE ESTOQUE AO FIM DO DIA,
        'ETC, NAO LHE PODEMOS DAR VALORES MOENTARIOS NULOS AO FINS, NAO LHES PODEMOS DAR PREÇOS NULOS
        'POIS ISSO SERIA ERRADO.
        'DESTA FORMA TEMOS DE CALCULAR BEM ESTOS VALORES PARA MANTER A LOGICA DOS NOSSOS PROGRAMAS

        Dim Objecto_dalbenia As New Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim Deminador_de_linha As String = vbNewLine 'vbNewLine' significa ''ENTER'' ou quebra de linha

        Dim Estamos_em_teste As Boolean = Estamos_em_teste50

        ' Example: two entering lots of 3 and 5 give QTD_E "3; 5" in test mode, instead of the
        ' same values on two lines.
        If Estamos_em_teste = True Then
            Deminador_de_linha = "; "
        End If

        Dim Lista_final As New List(Of FichaStockSuperRELATORIO)

        Dim Lista_das_datas_de_diario As New List(Of Date)
        Lista_das_datas_de_diario = Objecto_dalbenia.LISTAR_DATAS_EM_QUE_HOUVE_DIARIO(Data1, Data2)

        'ESTE E O CONTADOR QUE CONTARA A QUANTIDADE DE FICHAS DE CADA PRODUTO
        Dim DELETOR_DE_linhas_eliminatorias As Integer = 0

        'Abaixo instanciamos duas variaveis de ficha de estoque para nos servir de base de operacções de sobrecarga.
        Dim FichaDearquivo As New FichaStockSuperRELATORIO(Me.String_de_conexao_local80)

        Dim FichaDiaria As New FichaStockSuperRELATORIO(Me.String_de_conexao_local80)

        ' Called on a separate instance that shares this connection string; the opening row is
        ' always the list's first item, ahead of the dated rows.
        FichaDiaria = FichaDearquivo.CRIAR_DIA_DE_STOQUE_INICIAL(Data1, Data2, Codigo_do_Produto50) 'Este é o estoque inicial
        Lista_final.Add(FichaDiaria)

        Dim SALDO_QUANTIDADE_DEPOIS_DE_TER_SIDO_SOMADO_OU_SUBTRAIDO As Double = 0.0
        Dim SALDO_TOTAL_DEPOIS_DE_TER_SIDO_SOMADO_OU_SUBTRAIDO As Double = 0.0

        Dim p As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        For Each DataDeCadaFicha As Date In Lista_das_datas_de_diario

            ' Starts at 1 for the first dated row and goes into NUMERO, while the opening row uses
            ' "00".
            DELETOR_DE_linhas_eliminatorias += 1
            Dim Novaficha As New FichaStockSuperRELATORIO(String_de_conexao_local80)

            Novaficha.CorDaLetra = "Black"
            Dim PD1 As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' The product is fetched again on every date, so this lookup runs once per dated row.
            PD1 = p.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(Codigo_do_Produto50, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo)
            Novaficha.Nome_do_Produto = PD1.Designacao
            Novaficha.MetodoDeCusteio = PD1.Met_Custeio

            Novaficha.NUMERO = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(DELETOR_DE_linhas_eliminatorias, 2) 'SERA MINHA COLUNA NUMERO
            Novaficha.Data = CStr(DataDeCadaFicha)
            Novaficha.HISTORIO = "---"
            ' Placeholder only; LETRA is replaced further down by the lot ids of the stock left on
            ' this date.
            Novaficha.LETRA = "-"

            ' Every lot list for this row comes from this one object, built for the current date
            ' and product.
            Dim FichaDevalores As New FichaSuper(Me.String_de_conexao_local80, DataDeCadaFicha, Codigo_do_Produto50)

            Dim L1 As New LoteEntranteSuper(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim Lista_de_entrantes As New List(Of LoteEntranteSuper)
            Lista_de_entrantes = FichaDevalores.Lotes_Entrados_Hoje

            Dim Soma_QTD_Entrante As String = ""
            Dim Soma_PC_Entrante As String = ""
            Dim Soma_TOTAL_Entrante As String = ""

            'CALCULAMOS OS ESTOQUES DE ENTRADA 
            For Each obj_entrate As LoteEntranteSuper In Lista_de_entrantes
                ' The three texts are empty only before the first lot, because Format always
                ' returns text. So the separator goes between lots and never in front of the
                ' first, e.g. lots 3 and 5 give "3", a line break, "5".
                If Soma_QTD_Entrante = "" And Soma_PC_Entrante = "" And Soma_TOTAL_Entrante = "" Then
                    Soma_QTD_Entrante &= obj_entrate.Quantidade_Entrante
                    Soma_PC_Entrante += Format(obj_entrate.Preco_de_Compra, "###,##.00 Kz")
                    Soma_TOTAL_Entrante += Format(obj_entrate.Total, "###,##.00 Kz")
                Else
                    Soma_QTD_Entrante &= Deminador_de_linha & obj_entrate.Quantidade_Entrante
                    Soma_PC_Entrante += Deminador_de_linha + Format(obj_entrate.Preco_de_Compra, "###,##.00 Kz")
                    Soma_TOTAL_Entrante += Deminador_de_linha + Format(obj_entrate.Total, "###,##.00 Kz")
                End If

            Next

            Novaficha.QTD_E = Soma_QTD_Entrante
            Novaficha.PU_E = Soma_PC_Entrante
            Novaficha.PT_E = Soma_TOTAL_Entrante

            Dim Lotes_Saidos As New List(Of LoteSainteSuper)
            Lotes_Saidos = FichaDevalores.Lotes_Saidos_Hoje

            Dim Soma_QTD_SAIDA As String = ""
            Dim Soma_PC_SAIDA As String = ""
            Dim Soma_TOTAL_SAIDA As String = ""

            'CALCULAMOS OS ESTOQUES DE SAIDA 
            For Each lotes As LoteSainteSuper In Lotes_Saidos
                If Soma_QTD_SAIDA = "" And Soma_PC_SAIDA = "" And Soma_TOTAL_SAIDA = "" Then
                    Soma_QTD_SAIDA &= lotes.Quantidade_que_Saiu
                    Soma_PC_SAIDA += Format(lotes.Preco_de_Compra, "###,##.00 Kz")
                    ' Exit totals are computed here as quantity times purchase price, e.g. 4 at
                    ' 250 gives 1000, shown with grouping, two decimals and a "Kz" suffix; entry
                    ' and balance totals use the lot's own Total instead.
                    Soma_TOTAL_SAIDA += Format(lotes.Quantidade_que_Saiu * lotes.Preco_de_Compra, "###,##.00 Kz")
                Else
                    Soma_QTD_SAIDA &= Deminador_de_linha & lotes.Quantidade_que_Saiu
                    Soma_PC_SAIDA += Deminador_de_linha + Format(lotes.Preco_de_Compra, "###,##.00 Kz")
                    Soma_TOTAL_SAIDA += Deminador_de_linha + Format(lotes.Quantidade_que_Saiu * lotes.Preco_de_Compra, "###,##.00 Kz")
                End If
            Next

            Novaficha.QTD_S = Soma_QTD_SAIDA
            Novaficha.PU_S = Soma_PC_SAIDA
            Novaficha.PT_S = Soma_TOTAL_SAIDA

            Dim lista_SALDO As New List(Of LoteNaoVazioSuper)
            lista_SALDO = FichaDevalores.Lotes_Não_Vazios

            Dim Soma_QTD_SALDO As String = ""
            Dim Soma_PC_SALDO As String = ""
            Dim Soma_TOTAL_SALDO As String = ""

            Dim Sub_total_Que_passa_adiante As Double = 0
            Dim Sub_total_TOTAL_Que_passa_adiante As Double = 0

            Dim Somador_de_letras_E_numeros As String = ""

            'CALCULAMOS OS ESTOQUES DE SALDO 
            For Each lotesdeSaldo As LoteNaoVazioSuper In lista_SALDO
                If Soma_QTD_SALDO = "" And Soma_PC_SALDO = "" And Soma_TOTAL_SALDO = "" Then  'Esta instrucão o deixará adicionar uma variavel mesmo vazia
                    Soma_QTD_SALDO &= lotesdeSaldo.Existencia
                    Soma_PC_SALDO += Format(lotesdeSaldo.Preco_Compra, "###,##.00 Kz")
                    Soma_TOTAL_SALDO += Format(lotesdeSaldo.Total, "###,##.00 Kz")
                    ' Lot ids are joined with the same separator, so the n-th line of LETRA names
                    ' the lot on the n-th line of QTD_T, PU_T and PT_T.
                    Somador_de_letras_E_numeros += lotesdeSaldo.Id_Lote
                Else
                    Soma_QTD_SALDO &= Deminador_de_linha & lotesdeSaldo.Existencia
                    Soma_PC_SALDO += Deminador_de_linha + Format(lotesdeSaldo.Preco_Compra, "###,##.00 Kz")
                    Soma_TOTAL_SALDO += Deminador_de_linha + Format(lotesdeSaldo.Total, "###,##.00 Kz")
                    Somador_de_letras_E_numeros += Deminador_de_linha + lotesdeSaldo.Id_Lote
                End If
                ' The numeric sums are kept apart from the text, e.g. lots holding 10 and 5 units
                ' worth 1000 and 600 give 15 and 1600.
                Sub_total_Que_passa_adiante += lotesdeSaldo.Existencia
                Sub_total_TOTAL_Que_passa_adiante += lotesdeSaldo.Total
            Next

            Novaficha.QTD_T = Soma_QTD_SALDO
            Novaficha.PU_T = Soma_PC_SALDO
            Novaficha.PT_T = Soma_TOTAL_SALDO
            Novaficha.LETRA = Somador_de_letras_E_numeros

            ' These running totals carry over from date to date, e.g. day sums of 15 then 10 units
            ' give 15 then 25.
            SALDO_QUANTIDADE_DEPOIS_DE_TER_SIDO_SOMADO_OU_SUBTRAIDO += Sub_total_Que_passa_adiante
            SALDO_TOTAL_DEPOIS_DE_TER_SIDO_SOMADO_OU_SUBTRAIDO += Sub_total_TOTAL_Que_passa_adiante

            Novaficha.QuantidadeFINAL = SALDO_QUANTIDADE_DEPOIS_DE_TER_SIDO_SOMADO_OU_SUBTRAIDO
            Novaficha.TotalFINAL = SALDO_TOTAL_DEPOIS_DE_TER_SIDO_SOMADO_OU_SUBTRAIDO

            ' Assigned after the running totals, these values are the ones kept, so each row ends
            ' with its own date's sums: 15 and then 10 in the same example.
            Novaficha.QuantidadeFINAL = Sub_total_Que_passa_adiante
            Novaficha.TotalFINAL = Sub_total_TOTAL_Que_passa_adiante

            'Fim do QTD_T      

            Dim dia_final As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            ' The signature date comes from the current clock, not from Data1 or Data2, and is
            ' rebuilt for every row.
            Dim mes_of_year_final As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            Dim Provincia_Data As String = UCase(NAVEGANDO.NÓS_SOMOS.Provincia)
            Novaficha.TITULO_DO_RELATORIO = "FICHA DE ESTOQUE"
            Novaficha.Data_Inicio = CStr(Data1)
            Novaficha.Data_Fim = CStr(Data2)
            Novaficha.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
            Dim Linha01Do_cabecalho As String = ""
            ' The first header line is empty, so the header starts with the address, then the NIF
            ' and phones, and ends with the province followed by "-Angola", all upper-cased on the
            ' next assignment.
            Dim Linha02Do_cabecalho As String = NAVEGANDO.NÓS_SOMOS.Endereco + vbNewLine + "NIF: " + NAVEGANDO.NÓS_SOMOS.Contribuinte + vbNewLine
            Dim Linha03Do_Cabecalho As String = "Tel: " + NAVEGANDO.NÓS_SOMOS.Telefones + vbNewLine + NAVEGANDO.NÓS_SOMOS.Provincia + "-Angola"
            Novaficha.CabecalhoDoRelatorio = UCase(Linha01Do_cabecalho + Linha02Do_cabecalho + Linha03Do_Cabecalho)
            Novaficha.NomeAplicativoRodape01 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            Novaficha.NOME_DA_EMPRESA = NAVEGANDO.NÓS_SOMOS.Designacao
            Novaficha.NOME_DO_GERENTE = NAVEGANDO.NÓS_SOMOS.Gerente
            Novaficha.USERNAME = EU2.NOME_COMPLETO
            ' Joins the upper-cased province, ", AOS ", the day from the conversion above, " DE ",
            ' the month name returned above, " DE " and the year.
            Novaficha.DATA_ASSINATURA = Provincia_Data + ", AOS " + dia_final + " DE " + mes_of_year_final + " DE " + CStr(Now.Year)
            Lista_final.Add(Novaficha)
        Next

        Return Lista_final

    End Function

    ''' <summary>
    ''' Builds the red opening row from the diary date that Diario reports as immediately before
    ''' Data1. When that date equals Data1, the row only says there is no opening stock and shows
    ''' zeros; otherwise it shows the balance lots of that earlier date. Entry and exit columns
    ''' always end as "---", so the opening row carries only the balance.
    ''' </summary>
    Private Function CRIAR_DIA_DE_STOQUE_INICIAL(ByVal Data1 As Date, ByVal Data2 As Date, ByVal Codigo_do_Produto50 As String) As FichaStockSuperRELATORIO

        Dim Objecto_dalbenia As New Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim DataDeCadaFicha As Date = Objecto_dalbenia.BUSCAR_DATA_IMEDIATAMENTE_ANTERIOR_A_ESTE_DIARIO_DE_HOJE(Data1)

        ' Unlike the dated rows, this row has no test mode, so lots are always joined with line
        ' breaks.
        Dim Deminador_de_linha As String = vbNewLine

        Dim Novaficha As New FichaStockSuperRELATORIO(Me.String_de_conexao_local80)
        Dim P1 As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' In this branch no FichaSuper is built, and only NUMERO, Data, HISTORIO, LETRA and the
        ' balance columns get values.
        If Data1 = DataDeCadaFicha Then  '' Isto quer dizer que este dia nao tera estoque

            Novaficha.NUMERO = "00"
            Novaficha.Data = CStr(DataDeCadaFicha)
            Novaficha.HISTORIO = "Não há Estoque inicial"
            Novaficha.LETRA = "-"

            Novaficha.QTD_T = "0,00 Kz"
            Novaficha.PU_T = "0,00 Kz"
            Novaficha.PT_T = "0,00 Kz"

        Else

            ' Unlike the dated rows, the name comes from a lookup by code or barcode, and
            ' MetodoDeCusteio is not set here.
            Novaficha.Nome_do_Produto = P1.BUSCAR_NOME_DE_UM_PRODUTO_POR_CODIGO_OU_BARCODE(Codigo_do_Produto50)

            Novaficha.NUMERO = "00"
            Novaficha.Data = CStr(DataDeCadaFicha)
            Novaficha.HISTORIO = "Estoque inicial"
            Novaficha.LETRA = "-"

            ' Lots are read for the earlier diary date, not for Data1, so the balance shown is
            ' that of the day before the range.
            Dim FichaDia1 As New FichaSuper(Me.String_de_conexao_local80, DataDeCadaFicha, Codigo_do_Produto50)

            Dim L1 As New LoteEntranteSuper(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim Lista_de_entrantes As New List(Of LoteEntranteSuper)
            Lista_de_entrantes = FichaDia1.Lotes_Entrados_Hoje

            Dim Soma_QTD_Entrante As String = ""
            Dim Soma_PC_Entrante As String = ""
            Dim Soma_TOTAL_Entrante As String = ""

            'Abaixoes calculamos os ESTOQUES DE ENTRADA
            For Each obj_entrate As LoteEntranteSuper In Lista_de_entrantes

                ' Unlike the daily rows, the separator is added before every item here, including
                ' the first. The saldo text in the opening row adds it only after the first lot.
                Soma_QTD_Entrante &= Deminador_de_linha & obj_entrate.Quantidade_Entrante
                Soma_PC_Entrante += Deminador_de_linha + Format(obj_entrate.Preco_de_Compra, "###,##.00 Kz")
                Soma_TOTAL_Entrante += Deminador_de_linha + Format(obj_entrate.Total, "###,##.00 Kz")

            Next
            'Fim do QTD_E
            Novaficha.QTD_E = Soma_QTD_Entrante
            ' The entry and exit texts built here are replaced by "---" after the If block, so
            ' only the balance columns reach the report.
            Novaficha.PU_E = Soma_PC_Entrante
            Novaficha.PT_E = Soma_TOTAL_Entrante

            Dim Lotes_Saidos As New List(Of LoteSainteSuper)
            Lotes_Saidos = FichaDia1.Lotes_Saidos_Hoje

            Dim Soma_QTD_SAIDA As String = ""
            Dim Soma_PC_SAIDA As String = ""
            Dim Soma_TOTAL_SAIDA As String = ""

            'Abaixoes calculamos os ESTOQUES DE SAIDA
            For Each lotes As LoteSainteSuper In Lotes_Saidos
                Soma_QTD_SAIDA &= Deminador_de_linha & lotes.Quantidade_que_Saiu
                Soma_PC_SAIDA += Deminador_de_linha + Format(lotes.Preco_de_Compra, "###,##.00 Kz")
                Soma_TOTAL_SAIDA += Deminador_de_linha + Format(lotes.Quantidade_que_Saiu * lotes.Preco_de_Compra, "###,##.00 Kz")
            Next
            'Fim do QTD_S
            Novaficha.QTD_S = Soma_QTD_SAIDA
            Novaficha.PU_S = Soma_PC_SAIDA
            Novaficha.PT_S = Soma_TOTAL_SAIDA

            Dim lista_SALDO As New List(Of LoteNaoVazioSuper)
            lista_SALDO = FichaDia1.Lotes_Não_Vazios

            Dim Soma_QTD_SALDO As String = ""
            Dim Soma_PC_SALDO As String = ""
            Dim Soma_TOTAL_SALDO As String = ""

            'Abaixo calculamos os ESTOQUES DE SALDO ## aqui com todas as caracteristicas de apresentacao
            For Each lotesdeSaldo As LoteNaoVazioSuper In lista_SALDO
                ' Same first-lot rule as the dated rows, e.g. lots of 10 and 5 units give "10", a
                ' line break, "5". No lot ids are added, so LETRA stays "-", and no numeric totals
                ' are kept for this row.
                If Soma_QTD_SALDO = "" And Soma_PC_SALDO = "" And Soma_TOTAL_SALDO = "" Then
                    Soma_QTD_SALDO &= lotesdeSaldo.Existencia
                    Soma_PC_SALDO += Format(lotesdeSaldo.Preco_Compra, "###,##.00 Kz")
                    Soma_TOTAL_SALDO += Format(lotesdeSaldo.Total, "###,##.00 Kz")
                Else
                    Soma_QTD_SALDO &= Deminador_de_linha & lotesdeSaldo.Existencia
                    Soma_PC_SALDO += Deminador_de_linha + Format(lotesdeSaldo.Preco_Compra, "###,##.00 Kz")
                    Soma_TOTAL_SALDO += Deminador_de_linha + Format(lotesdeSaldo.Total, "###,##.00 Kz")
                End If


            Next
            Novaficha.QTD_T = Soma_QTD_SALDO
            Novaficha.PU_T = Soma_PC_SALDO
            Novaficha.PT_T = Soma_TOTAL_SALDO
            'Fim do QTD_T      

            Dim dia_final As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim mes_of_year_final As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' Unlike the dated rows, the province is not upper-cased, and this row sets no
            ' CabecalhoDoRelatorio or footer text.
            Dim Provincia_Data As String = NAVEGANDO.NÓS_SOMOS.Provincia

            Novaficha.TITULO_DO_RELATORIO = "FICHA DE ESTOQUE"
            Novaficha.Data_Inicio = CStr(Data1)
            Novaficha.Data_Fim = CStr(Data2)
            Novaficha.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
            Novaficha.NOME_DA_EMPRESA = NAVEGANDO.NÓS_SOMOS.Designacao
            Novaficha.NOME_DO_GERENTE = NAVEGANDO.NÓS_SOMOS.Gerente
            Novaficha.USERNAME = EU2.NOME_COMPLETO
            Novaficha.DATA_ASSINATURA = Provincia_Data + ", AOS " + dia_final + " DE " + mes_of_year_final + " DE " + CStr(Now.Year)

        End If

        ' Runs in both branches, overwriting whatever entry and exit text was built above.
        Novaficha.QTD_E = "---"
        Novaficha.PU_E = "---"
        Novaficha.PT_E = "---"

        Novaficha.QTD_S = "---"
        Novaficha.PU_S = "---"
        Novaficha.PT_S = "---"

        ' Red marks the opening row, against "Black" for each dated row.
        Novaficha.CorDaLetra = "Red"

        Return Novaficha
    End Function

End Class
