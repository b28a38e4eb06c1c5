' Builds the rows of a per-product stock card report, using one object of this same class for each
' row. CRIAR_LISTA_DE_DIAS_DE_ESTOQUE first asks CRIAR_DIA_DE_STOQUE_INICIAL for an opening row,
' which is built around the date that Diario gives as preceding the start date. It then adds one
' row for each date that Diario lists between the two dates. For each date, a Ficha built from the
' instance's connection string, that date and the product code supplies the lots that came in, the
' lots that went out and the lots still holding stock. Their quantities, unit prices and totals
' are joined into text columns, and company details, the user's name, the logo path and a
' signature line dated by the current clock are copied onto each daily row.
Imports Lanrobex

''' <summary>
''' Each instance is one printed row, so nearly every column is display text; only QuantidadeFINAL
''' and TotalFINAL stay numeric.
''' </summary>
Public Class FichaEstoqueOriginal
    Public Property NUMERO As String
    Public Property Data As String
    ''' <summary>
    ''' Holds "-" on the opening row; on daily rows it holds the Id_Lote values of the non-empty
    ''' lots, joined by the same separator as the stock columns.
    ''' </summary>
    Public Property LETRA As String
    Public Property HISTORIO As String
    Public Property Nome_do_Produto As String

    Public Property Data_Inicio As String
    Public Property Data_Fim As String

    ''' <summary>
    ''' The suffixes E, S and T mark lots entered, lots that left, and lots on hand. Each column may
    ''' hold several lots joined by the separator, and the n-th piece of QTD, PU and PT always
    ''' belongs to the same lot.
    ''' </summary>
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
    ''' <summary>
    ''' Set to "Red" on the opening row and "Black" on daily rows, so the report layout can tell
    ''' them apart.
    ''' </summary>
    Public Property CorDaLetra As String
    Public Property MetodoDeCusteio As String
    Public Property NomeAplicativoRodape01 As String

    ''' <summary>
    ''' Read from each daily row after the loop; the opening row never sets these, so it keeps 0.
    ''' </summary>
    Public Property QuantidadeFINAL As Double
    Public Property TotalFINAL As Double


    ''' <summary>
    ''' This is the instance's own connection string, handed on to every Ficha and every child row.
    ''' Diario, Produto and LoteEntrante are built from the global VARIAVEIS_DE_CONEXAO string
    ''' instead.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Returns the opening row at index 0, followed by one row per listed date in the order Diario
    ''' returns them. For example, three listed dates give four rows numbered "00" then 1 to 3.
    ''' Estamos_em_teste50 changes only how multi-lot cells are joined.
    ''' </summary>
    Public Function CRIAR_LISTA_DE_DIAS_DE_ESTOQUE(ByVal Data1 As Date, ByVal Data2 As Date, ByVal Codigo_do_Produto50 As String, ByVal Estamos_em_teste50 As Boolean) As List(Of FichaEstoqueOriginal)

        Dim d As New Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' A CRLF stacks the lots of one cell on separate lines in the report; test mode joins them
        ' with "; " so a whole cell fits on one line.
        Dim separador As String = vbCrLf
        If Estamos_em_teste50 = True Then
            separador = "; "
        End If


        Dim LISTA_RESPOSTA As New List(Of FichaEstoqueOriginal)

        Dim N_Dias_Selecionados As Integer


        Dim Lista_de_datas_que_teem_diario As New List(Of Date)

        ' This list drives the loop below. Dates with no entry in it get no row, and an empty list
        ' yields just the opening row.
        Lista_de_datas_que_teem_diario = d.LISTAR_DATAS_EM_QUE_HOUVE_DIARIO(Data1, Data2)


        N_Dias_Selecionados = 0


        Dim DIARIO_DE_ESTOQUE_INICIAL As New FichaEstoqueOriginal(String_de_conexao_local80)
        Dim DIARIO_DE_HOJE As New FichaEstoqueOriginal(String_de_conexao_local80)

        ' The opening row comes from a fresh instance, but it only depends on the connection
        ' string passed to the constructor, which is the same one.
        DIARIO_DE_ESTOQUE_INICIAL = DIARIO_DE_HOJE.CRIAR_DIA_DE_STOQUE_INICIAL(Data1, Data2, Codigo_do_Produto50)


        LISTA_RESPOSTA.Add(DIARIO_DE_ESTOQUE_INICIAL)

        ' These totals carry across dates; they are added to after each date's lot loop.
        Dim CumulativoDaQuantidade As Double = 0
        Dim CumulativoTotal As Double = 0

        Dim P As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        For Each data_existe As Date In Lista_de_datas_que_teem_diario

            ' Counted from 1 because the opening row already uses "00". The helper gets length 2,
            ' the same as for the day of the month in the signature.
            N_Dias_Selecionados += 1

            Dim DIARIO_DE_EXISTENCIA_HOJE As New FichaEstoqueOriginal(String_de_conexao_local80)
            DIARIO_DE_EXISTENCIA_HOJE.CorDaLetra = "Black"
            Dim P1 As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' The product is looked up again for each date, and only its name and costing method
            ' are copied onto the row.
            P1 = P.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(Codigo_do_Produto50, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo)
            DIARIO_DE_EXISTENCIA_HOJE.Nome_do_Produto = P1.Designacao
            DIARIO_DE_EXISTENCIA_HOJE.MetodoDeCusteio = P1.Met_Custeio

            DIARIO_DE_EXISTENCIA_HOJE.NUMERO = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(N_Dias_Selecionados, 2)
            DIARIO_DE_EXISTENCIA_HOJE.Data = CStr(data_existe)
            DIARIO_DE_EXISTENCIA_HOJE.HISTORIO = "---"
            DIARIO_DE_EXISTENCIA_HOJE.LETRA = "-"

            ' Everything for this row's three column groups comes from this one Ficha for the
            ' product on this date.
            Dim FICHA_DESTE_DIA As New Ficha(String_de_conexao_local80, data_existe, Codigo_do_Produto50)

            'preencher quantidades entradas

            Dim LoteNovoEntrante As New LoteEntrante(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim LISTA_de_Lotes_Entrantes As New List(Of LoteEntrante)

            LISTA_de_Lotes_Entrantes = FICHA_DESTE_DIA.Lotes_Entrados_Hoje

            Dim string_da_quantidade_de_lote_entrante As String = ""
            Dim string_da_PU_de_lote_entrante As String = ""
            Dim string_da_PT_de_lote_entrante As String = ""


            For Each lote_novo_entrante As LoteEntrante In LISTA_de_Lotes_Entrantes


                ' All three strings are still empty only before the first lot is added, so the
                ' separator goes in between lots and never in front of the first one.
                If string_da_quantidade_de_lote_entrante = "" And string_da_PU_de_lote_entrante = "" And string_da_PT_de_lote_entrante = "" Then
                    string_da_quantidade_de_lote_entrante = string_da_quantidade_de_lote_entrante & CStr(lote_novo_entrante.Quantidade_Entrante)
                    ' The custom pattern adds group separators from the current culture and always
                    ' two decimals, and # drops a leading zero. Under a culture using "." for
                    ' decimals, 1234.5 gives "1,234.50 Kz" and 0.5 gives ".50 Kz".
                    string_da_PU_de_lote_entrante = string_da_PU_de_lote_entrante & Format(lote_novo_entrante.Preco_de_Compra, "###,##.00 Kz")
                    string_da_PT_de_lote_entrante = string_da_PT_de_lote_entrante & Format(lote_novo_entrante.Total, "###,##.00 Kz")
                Else
                    string_da_quantidade_de_lote_entrante = string_da_quantidade_de_lote_entrante & separador & CStr(lote_novo_entrante.Quantidade_Entrante)
                    string_da_PU_de_lote_entrante = string_da_PU_de_lote_entrante & separador & Format(lote_novo_entrante.Preco_de_Compra, "###,##.00 Kz")
                    string_da_PT_de_lote_entrante = string_da_PT_de_lote_entrante & separador & Format(lote_novo_entrante.Total, "###,##.00 Kz")
                End If

            Next

            DIARIO_DE_EXISTENCIA_HOJE.QTD_E = string_da_quantidade_de_lote_entrante
            DIARIO_DE_EXISTENCIA_HOJE.PU_E = string_da_PU_de_lote_entrante
            DIARIO_DE_EXISTENCIA_HOJE.PT_E = string_da_PT_de_lote_entrante


            Dim LISTA_de_Lotes_contribuintes As New List(Of LoteSainte)

            LISTA_de_Lotes_contribuintes = FICHA_DESTE_DIA.Lotes_Contribuintes

            Dim string_da_quantidade_de_lote_contribuintes As String = ""
            Dim string_da_PU_de_lote_contribuintes As String = ""
            Dim string_da_PT_de_lote_contribuintes As String = ""


            For Each lote_contribuinte As LoteSainte In LISTA_de_Lotes_contribuintes


                If string_da_quantidade_de_lote_contribuintes = "" And string_da_PU_de_lote_contribuintes = "" And string_da_PT_de_lote_contribuintes = "" Then
                    string_da_quantidade_de_lote_contribuintes = string_da_quantidade_de_lote_contribuintes & CStr(lote_contribuinte.Quantidade_que_Saiu)
                    string_da_PU_de_lote_contribuintes = string_da_PU_de_lote_contribuintes & Format(lote_contribuinte.Preco_de_Compra, "###,##.00 Kz")
                    ' The exit total is computed here as quantity times purchase price. For
                    ' example, 3 units at 150 give "450.00 Kz", rather than a stored total as on
                    ' entering lots.
                    string_da_PT_de_lote_contribuintes = string_da_PT_de_lote_contribuintes & Format(lote_contribuinte.Quantidade_que_Saiu * lote_contribuinte.Preco_de_Compra, "###,##.00 Kz")
                Else
                    string_da_quantidade_de_lote_contribuintes = string_da_quantidade_de_lote_contribuintes & separador & CStr(lote_contribuinte.Quantidade_que_Saiu)
                    string_da_PU_de_lote_contribuintes = string_da_PU_de_lote_contribuintes & separador & Format(lote_contribuinte.Preco_de_Compra, "###,##.00 Kz")
                    string_da_PT_de_lote_contribuintes = string_da_PT_de_lote_contribuintes & separador & Format(lote_contribuinte.Quantidade_que_Saiu * lote_contribuinte.Preco_de_Compra, "###,##.00 Kz")
                End If

            Next

            DIARIO_DE_EXISTENCIA_HOJE.QTD_S = string_da_quantidade_de_lote_contribuintes
            DIARIO_DE_EXISTENCIA_HOJE.PU_S = string_da_PU_de_lote_contribuintes
            DIARIO_DE_EXISTENCIA_HOJE.PT_S = string_da_PT_de_lote_contribuintes


            Dim Lista_de_Lotes_nao_Vazios As New List(Of LoteNaoVazio)
            Lista_de_Lotes_nao_Vazios = FICHA_DESTE_DIA.Lotes_Não_Vazios


            Dim string_da_existencia_de_lote_nao_vazio As String = ""
            Dim string_da_PU_de_lote_nao_vazio As String = ""
            Dim string_da_PT_de_lote_nao_vazio As String = ""

            Dim Cumulativo As Double = 0
            Dim CumulativoTotal1 As Double = 0
            Dim identidades_dos_lotes As String = ""

            ' Each non-empty lot adds one piece to the QTD_T, PU_T and PT_T columns and its
            ' Id_Lote to LETRA. The lot's existence and total are also summed for this date.
            For Each Lote_novo_nao_vazio As LoteNaoVazio In Lista_de_Lotes_nao_Vazios

                If string_da_existencia_de_lote_nao_vazio = "" And string_da_PU_de_lote_nao_vazio = "" And string_da_PT_de_lote_nao_vazio = "" Then

                    string_da_existencia_de_lote_nao_vazio = string_da_existencia_de_lote_nao_vazio & CStr(Lote_novo_nao_vazio.Existencia)
                    string_da_PU_de_lote_nao_vazio = string_da_PU_de_lote_nao_vazio & Format(Lote_novo_nao_vazio.Preco_Compra, "###,##.00 Kz")
                    string_da_PT_de_lote_nao_vazio = string_da_PT_de_lote_nao_vazio & Format(Lote_novo_nao_vazio.Total, "###,##.00 Kz")
                    identidades_dos_lotes = identidades_dos_lotes & Lote_novo_nao_vazio.Id_Lote
                Else
                    string_da_existencia_de_lote_nao_vazio = string_da_existencia_de_lote_nao_vazio & separador & CStr(Lote_novo_nao_vazio.Existencia)
                    string_da_PU_de_lote_nao_vazio = string_da_PU_de_lote_nao_vazio & separador & Format(Lote_novo_nao_vazio.Preco_Compra, "###,##.00 Kz")
                    string_da_PT_de_lote_nao_vazio = string_da_PT_de_lote_nao_vazio & separador & Format(Lote_novo_nao_vazio.Total, "###,##.00 Kz")
                    identidades_dos_lotes = identidades_dos_lotes & separador & Lote_novo_nao_vazio.Id_Lote
                End If

                ' These two sums restart at 0 for each date, so they cover only this date's lots.
                Cumulativo += Lote_novo_nao_vazio.Existencia
                CumulativoTotal1 += Lote_novo_nao_vazio.Total


            Next


            DIARIO_DE_EXISTENCIA_HOJE.QTD_T = string_da_existencia_de_lote_nao_vazio
            DIARIO_DE_EXISTENCIA_HOJE.PU_T = string_da_PU_de_lote_nao_vazio
            DIARIO_DE_EXISTENCIA_HOJE.PT_T = string_da_PT_de_lote_nao_vazio
            DIARIO_DE_EXISTENCIA_HOJE.LETRA = identidades_dos_lotes

            ' The running totals fold in each date's sums, so after dates with 10 and 5 units on
            ' hand, CumulativoDaQuantidade is 15.
            CumulativoDaQuantidade = CumulativoDaQuantidade + Cumulativo
            CumulativoTotal = CumulativoTotal + CumulativoTotal1

            DIARIO_DE_EXISTENCIA_HOJE.QuantidadeFINAL = CumulativoDaQuantidade
            DIARIO_DE_EXISTENCIA_HOJE.TotalFINAL = CumulativoTotal

            ' These assignments replace the two above. The row keeps this date's own sums over its
            ' non-empty lots, e.g. 5 rather than 15 in the example above.
            DIARIO_DE_EXISTENCIA_HOJE.QuantidadeFINAL = Cumulativo
            DIARIO_DE_EXISTENCIA_HOJE.TotalFINAL = CumulativoTotal1

            ' The signature uses the machine clock at run time, not any date of the report period.
            Dim DiaDoMes As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)

            Dim MES As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            Dim PROVINCIA1 As String = UCase(NAVEGANDO.NÓS_SOMOS.Provincia)


            DIARIO_DE_EXISTENCIA_HOJE.TITULO_DO_RELATORIO = "FICHA DE ESTOQUE"
            DIARIO_DE_EXISTENCIA_HOJE.Data_Inicio = CStr(Data1)
            DIARIO_DE_EXISTENCIA_HOJE.Data_Fim = CStr(Data2)
            DIARIO_DE_EXISTENCIA_HOJE.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo


            Dim CABECALHO As String = ""
            ' The header is address, tax number, phones and province followed by "-Angola", on
            ' separate lines. The empty CABECALHO adds nothing.
            Dim CABECALHO1 As String = NAVEGANDO.NÓS_SOMOS.Endereco & vbCrLf & "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & vbCrLf
            Dim CABECALHO2 As String = "Tel: " & NAVEGANDO.NÓS_SOMOS.Telefones & vbCrLf & NAVEGANDO.NÓS_SOMOS.Provincia & "-Angola"


            ' The whole header is upper-cased, including the province and the fixed "NIF:" and
            ' "Tel:" labels.
            DIARIO_DE_EXISTENCIA_HOJE.CabecalhoDoRelatorio = UCase(CABECALHO + CABECALHO1 + CABECALHO2)
            DIARIO_DE_EXISTENCIA_HOJE.NomeAplicativoRodape01 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            DIARIO_DE_EXISTENCIA_HOJE.NOME_DA_EMPRESA = NAVEGANDO.NÓS_SOMOS.Designacao
            DIARIO_DE_EXISTENCIA_HOJE.NOME_DO_GERENTE = NAVEGANDO.NÓS_SOMOS.Gerente
            DIARIO_DE_EXISTENCIA_HOJE.USERNAME = EU2.NOME_COMPLETO
            ' Produces text shaped like "LUANDA, AOS 05 DE <month name> DE <year>", with the
            ' province upper-cased and the month name from Torvalor.Soldevan.
            DIARIO_DE_EXISTENCIA_HOJE.DATA_ASSINATURA = PROVINCIA1 + ", AOS " + DiaDoMes + " DE " + MES + " DE " + CStr(Now.Year)


            LISTA_RESPOSTA.Add(DIARIO_DE_EXISTENCIA_HOJE)

        Next


        ' The list always holds at least the opening row.
        Return LISTA_RESPOSTA

    End Function

    ''' <summary>
    ''' Builds the red row 00 that opens the report from the Ficha of the date Diario gives before
    ''' Data1. Its entry and exit columns always end as "---", whatever either branch puts there.
    ''' </summary>
    Private Function CRIAR_DIA_DE_STOQUE_INICIAL(ByVal Data1 As Date, ByVal Data2 As Date, ByVal Codigo_do_Produto50 As String) As FichaEstoqueOriginal

        Dim D As New Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' When this lookup gives back Data1 itself, the first branch below treats the period as
        ' having no opening stock.
        Dim DATA_IMEDIATAMENTE_ANTES_IMCIO_DO_PERIODO As Date = D.BUSCAR_DATA_IMEDIATAMENTE_ANTERIOR_A_ESTE_DIARIO_DE_HOJE(Data1)
        Dim separador As String = vbCrLf


        Dim DIARIO_DE_ESTOQUE_INICIAL As New FichaEstoqueOriginal(String_de_conexao_local80)

        Dim PR As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        If Data1 = DATA_IMEDIATAMENTE_ANTES_IMCIO_DO_PERIODO Then

            ' This branch sets only the number, date, label, letter and zero stock texts. The
            ' product name, title, period, logo, company and signature fields stay unset on this
            ' row.
            DIARIO_DE_ESTOQUE_INICIAL.NUMERO = "00"
            DIARIO_DE_ESTOQUE_INICIAL.Data = CStr(DATA_IMEDIATAMENTE_ANTES_IMCIO_DO_PERIODO)
            DIARIO_DE_ESTOQUE_INICIAL.HISTORIO = "Não há Estoque inicial"
            DIARIO_DE_ESTOQUE_INICIAL.LETRA = "-"

            DIARIO_DE_ESTOQUE_INICIAL.QTD_T = "0,00 Kz"
            DIARIO_DE_ESTOQUE_INICIAL.PU_T = "0,00 Kz"
            DIARIO_DE_ESTOQUE_INICIAL.PT_T = "0,00 Kz"
        Else

            ' Only this branch fills the product name, and it uses a lookup by code or barcode
            ' rather than the full product record used on daily rows.
            DIARIO_DE_ESTOQUE_INICIAL.Nome_do_Produto = PR.BUSCAR_NOME_DE_UM_PRODUTO_POR_CODIGO_OU_BARCODE(Codigo_do_Produto50)
            DIARIO_DE_ESTOQUE_INICIAL.NUMERO = "00"
            DIARIO_DE_ESTOQUE_INICIAL.Data = CStr(DATA_IMEDIATAMENTE_ANTES_IMCIO_DO_PERIODO)
            DIARIO_DE_ESTOQUE_INICIAL.HISTORIO = "Estoque inicial"
            DIARIO_DE_ESTOQUE_INICIAL.LETRA = "-"

            ' The opening stock is whatever this Ficha reports as non-empty lots on that earlier
            ' date.
            Dim FICHA_DO_DIA_INICIAL As New Ficha(String_de_conexao_local80, DATA_IMEDIATAMENTE_ANTES_IMCIO_DO_PERIODO, Codigo_do_Produto50)

            'preencher quantidades entradas

            Dim LoteNovoEntrante As New LoteEntrante(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim LISTA_de_Lotes_Entrantes As New List(Of LoteEntrante)

            LISTA_de_Lotes_Entrantes = FICHA_DO_DIA_INICIAL.Lotes_Entrados_Hoje


            Dim string_da_quantidade_de_lote_entrante As String = ""
            Dim string_da_PU_de_lote_entrante As String = ""
            Dim string_da_PT_de_lote_entrante As String = ""


            For Each lote_novo_entrante As LoteEntrante In LISTA_de_Lotes_Entrantes

                ' Here every piece, the first included, is preceded by the separator. These
                ' strings do not survive, because the method's closing lines set all six entry and
                ' exit columns to "---".
                string_da_quantidade_de_lote_entrante = string_da_quantidade_de_lote_entrante & separador & CStr(lote_novo_entrante.Quantidade_Entrante)
                string_da_PU_de_lote_entrante = string_da_PU_de_lote_entrante & separador & Format(lote_novo_entrante.Preco_de_Compra, "###,##.00 Kz")
                string_da_PT_de_lote_entrante = string_da_PT_de_lote_entrante & separador & Format(lote_novo_entrante.Total, "###,##.00 Kz")

            Next

            DIARIO_DE_ESTOQUE_INICIAL.QTD_E = string_da_quantidade_de_lote_entrante
            DIARIO_DE_ESTOQUE_INICIAL.PU_E = string_da_PU_de_lote_entrante
            DIARIO_DE_ESTOQUE_INICIAL.PT_E = string_da_PT_de_lote_entrante


            'preencher quantidades contribuintes
            Dim LISTA_de_Lotes_contribuintes As New List(Of LoteSainte)

            LISTA_de_Lotes_contribuintes = FICHA_DO_DIA_INICIAL.Lotes_Contribuintes


            Dim string_da_quantidade_de_lote_contribuintes As String = ""
            Dim string_da_PU_de_lote_contribuintes As String = ""
            Dim string_da_PT_de_lote_contribuintes As String = ""


            For Each lote_contribuinte As LoteSainte In LISTA_de_Lotes_contribuintes

                string_da_quantidade_de_lote_contribuintes = string_da_quantidade_de_lote_contribuintes & separador & CStr(lote_contribuinte.Quantidade_que_Saiu)
                string_da_PU_de_lote_contribuintes = string_da_PU_de_lote_contribuintes & separador & Format(lote_contribuinte.Preco_de_Compra, "###,##.00 Kz")
                string_da_PT_de_lote_contribuintes = string_da_PT_de_lote_contribuintes & separador & Format(lote_contribuinte.Quantidade_que_Saiu * lote_contribuinte.Preco_de_Compra, "###,##.00 Kz")

            Next

            DIARIO_DE_ESTOQUE_INICIAL.QTD_S = string_da_quantidade_de_lote_contribuintes
            DIARIO_DE_ESTOQUE_INICIAL.PU_S = string_da_PU_de_lote_contribuintes
            DIARIO_DE_ESTOQUE_INICIAL.PT_S = string_da_PT_de_lote_contribuintes


            'preencher quantidades de lotes nao vazios
            Dim Lista_de_Lotes_nao_Vazios As New List(Of LoteNaoVazio)
            Lista_de_Lotes_nao_Vazios = FICHA_DO_DIA_INICIAL.Lotes_Não_Vazios


            Dim string_da_existencia_de_lote_nao_vazio As String = ""
            Dim string_da_PU_de_lote_nao_vazio As String = ""
            Dim string_da_PT_de_lote_nao_vazio As String = ""

            For Each Lote_novo_nao_vazio As LoteNaoVazio In Lista_de_Lotes_nao_Vazios

                ' As in the daily rows, the separator goes in only after the first lot.
                If string_da_existencia_de_lote_nao_vazio = "" And string_da_PU_de_lote_nao_vazio = "" And string_da_PT_de_lote_nao_vazio = "" Then
                    ' The first lot is written without a leading separator, so QTD_T, PU_T and
                    ' PT_T line up with the daily rows.
                    string_da_existencia_de_lote_nao_vazio = CStr(Lote_novo_nao_vazio.Existencia)
                    string_da_PU_de_lote_nao_vazio = Format(Lote_novo_nao_vazio.Preco_Compra, "###,##.00 Kz")
                    string_da_PT_de_lote_nao_vazio = Format(Lote_novo_nao_vazio.Total, "###,##.00 Kz")
                Else
                    string_da_existencia_de_lote_nao_vazio = string_da_existencia_de_lote_nao_vazio & separador & CStr(Lote_novo_nao_vazio.Existencia)
                    string_da_PU_de_lote_nao_vazio = string_da_PU_de_lote_nao_vazio & separador & Format(Lote_novo_nao_vazio.Preco_Compra, "###,##.00 Kz")
                    string_da_PT_de_lote_nao_vazio = string_da_PT_de_lote_nao_vazio & separador & Format(Lote_novo_nao_vazio.Total, "###,##.00 Kz")
                End If

            Next


            DIARIO_DE_ESTOQUE_INICIAL.QTD_T = string_da_existencia_de_lote_nao_vazio
            DIARIO_DE_ESTOQUE_INICIAL.PU_T = string_da_PU_de_lote_nao_vazio
            DIARIO_DE_ESTOQUE_INICIAL.PT_T = string_da_PT_de_lote_nao_vazio

            Dim DiaDoMes As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)

            Dim MES As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            ' The province is not upper-cased here, unlike on daily rows. This row also gets no
            ' report header or footer text.
            Dim PROVINCIA1 As String = NAVEGANDO.NÓS_SOMOS.Provincia

            DIARIO_DE_ESTOQUE_INICIAL.TITULO_DO_RELATORIO = "FICHA DE ESTOQUE"
            DIARIO_DE_ESTOQUE_INICIAL.Data_Inicio = CStr(Data1)
            DIARIO_DE_ESTOQUE_INICIAL.Data_Fim = CStr(Data2)
            DIARIO_DE_ESTOQUE_INICIAL.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo


            DIARIO_DE_ESTOQUE_INICIAL.NOME_DA_EMPRESA = NAVEGANDO.NÓS_SOMOS.Designacao
            DIARIO_DE_ESTOQUE_INICIAL.NOME_DO_GERENTE = NAVEGANDO.NÓS_SOMOS.Gerente
            DIARIO_DE_ESTOQUE_INICIAL.USERNAME = EU2.NOME_COMPLETO

            DIARIO_DE_ESTOQUE_INICIAL.DATA_ASSINATURA = PROVINCIA1 + ", AOS " + DiaDoMes + " DE " + MES + " DE " + CStr(Now.Year)

        End If

        ' These lines overwrite whatever either branch wrote to the entry and exit columns, so the
        ' opening row shows only stock on hand.
        DIARIO_DE_ESTOQUE_INICIAL.QTD_E = "---"
        DIARIO_DE_ESTOQUE_INICIAL.PU_E = "---"
        DIARIO_DE_ESTOQUE_INICIAL.PT_E = "---"

        DIARIO_DE_ESTOQUE_INICIAL.QTD_S = "---"
        DIARIO_DE_ESTOQUE_INICIAL.PU_S = "---"
        DIARIO_DE_ESTOQUE_INICIAL.PT_S = "---"

        ' This colour is applied in both branches and marks the row as the opening balance.
        DIARIO_DE_ESTOQUE_INICIAL.CorDaLetra = "Red"

        Return DIARIO_DE_ESTOQUE_INICIAL
    End Function
End Class
