' Builds the flat list of rows that a collection-note report prints. LISTAR_TODOS_KILAPI_DADOS
' reads the note header once through NotaDeCobranca. It then queries that note's detail lines over
' OleDb and turns each line into one CobrancaRELATORIO: per-line fields come from the row, while
' the client block, company block, bank columns, signature line and footers are rebuilt and
' repeated on every element. When no usable note id is given, the list comes from LISTAR_DE_TESTE,
' which holds a single sample row. Both paths read shared state from NAVEGANDO and dalbenia, so
' that state must be loaded before either method is called.
Imports Torvalor
Imports Torvalor.UniversalForms
Imports Lanrobex

''' <summary>
''' One printable report row. Header-level properties hold the same values on every row of a list,
''' so any single row carries the complete header.
''' </summary>
Public Class CobrancaRELATORIO
    ''' <summary>
    ''' Derived from a 1-based row counter, in the order the reader returns the rows.
    ''' </summary>
    Public Property NumeroOrdem As Integer
    Public Property CodigoDoItem As String
    Public Property CodigoDocumentoAGT As String
    Public Property CodigoVendaOuPS As String

    Public Property CodigoCaeNata As String
    Public Property ActividadeDeOrigem As String
    Public Property CodigoTipoDocumento As String
    ''' <summary>
    ''' Gross amount of the detail line. The narrative text spells this out, not the net amount.
    ''' </summary>
    Public Property ValorDoDOcumento As Double
    Public Property DataDoDocuentoOrigem As String


    Public Property DescontoDoDocumento As Double
    ''' <summary>
    ''' Net amount still owed on the line: ValorDoDOcumento minus DescontoDoDocumento.
    ''' </summary>
    Public Property ValorPorLiquidarDoc As Double

    Public Property CodigoDaNota As String
    Public Property CodigoDaNotaAGT As String
    Public Property AnoFiscal As Integer
    Public Property CodigoCliente As String
    Public Property DataRegistoDaNota As String

    Public Property NomeCliente As String
    Public Property CodigoVenda As String
    Public Property NumeroDaPrestacao As Integer

    Public Property RodapeDespedida1 As String
    Public Property NarrativaDaNota1 As String

    Public Property TituloDoRelatorio As String
    Public Property CabecalhoDoRelatorio As String
    Public Property NomeDaEmpresa As String
    Public Property DataAssinatura As String
    Public Property NomeCompletoDoUsuario As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String

    Public Property TextoModeloDaNota As String
    ''' <summary>
    ''' BancosTodosApelidos, BancosIbans and BancosTodasContas are parallel newline-separated lists
    ''' built in one loop, so line N of each refers to the same bank.
    ''' </summary>
    Public Property BancosTodosApelidos As String
    Public Property BancosIbans As String
    Public Property BancosTodasContas As String
    Public Property InfBancariaDaEmpresa As String

    Public Property InfDoCliente As String
    Public Property InfSobreDivida As String
    Public Property InfDe2Via As String

    Public Property NifDaEmpresa As String
    Public Property EnderecoDaEmpresa As String
    ''' <summary>
    ''' Shared by two blocks: it first holds the client's phone while InfDoCliente is built, then is
    ''' overwritten with the company phone used in CabecalhoDoRelatorio.
    ''' </summary>
    Public Property DadoTelefonico As String
    Public Property EmailDaEmpresa As String
    Public Property LogoDaEmpresa As String
    Public Property FotoDoFundo As String
    Public Property ObservacaoDeImpostos01 As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property AuxNomeProdutoDetalhadoFP As String
    Public Property AuxCorDoModeloDaFactura As String
    Public Property LegendaModoDeUso As String
    Public Property InfoCertificadoAGT As String

    ''' <summary>
    ''' Returns one row per detail line of the note IdNotaCobranca50. Modelo_Recibo50 is shown only
    ''' in test mode, and Dias_para_pagar50 sets the payment deadline printed in the narrative.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_KILAPI_DADOS(ByVal IdNotaCobranca50 As String, ByVal Modelo_Recibo50 As String, ByVal Dias_para_pagar50 As Integer) As List(Of CobrancaRELATORIO)

        Dim Resultado As List(Of CobrancaRELATORIO)
        ' "0", an empty id or "VAZIO" in any letter case sends the call to the sample list. A
        ' Nothing id compares equal to "" under VB string rules, so it takes the sample branch as
        ' well.
        If IdNotaCobranca50 <> "0" And IdNotaCobranca50 <> "" And UCase(IdNotaCobranca50) <> "VAZIO" Then
            Dim AuxNotaCobranca As New NotaDeCobranca(dalbenia.String_de_Conexao)

            Dim NotaCobrancaMin As New NotaDeCobranca(dalbenia.String_de_Conexao)

            ' The header is fetched once, before the loop; its client and AGT code values are
            ' copied into every row.
            NotaCobrancaMin = AuxNotaCobranca.BUSCAR_UMA_NOTA(IdNotaCobranca50, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu)

            Dim cnn As New OleDb.OleDbConnection '//obj de acesso a base de dados
            Dim cmd As New OleDb.OleDbCommand '//permite executar scripts sql
            'permitir o acesso ao obj de acesso a base de dados
            cnn.ConnectionString = dalbenia.String_de_Conexao
            'abrir o access
            cnn.Open()
            ' The order of the column names in Colunas fixes the Reader(0)..Reader(8) indices used
            ' below. Reordering or inserting a column here shifts every index in the loop.
            Dim Colunas, CODIGO_BASE_PARA_CONSULTA01, CODIGO_BASE_PARA_CONSULTA02, CODIGO_BASE_PARA_CONSULTA03, SQL_STR, CriterioPesquisa As String
            Colunas = "CodigoNotaCobrancaDetalhe, CodigoNotaCobranca, CodigoCaeNata, IdDocumentoDeOrigem,"
            CODIGO_BASE_PARA_CONSULTA01 = "CodigoTipoDocumento, ValorDaDivida, DataRegistoDiario, CodigoDaVendaOuPS,"
            CODIGO_BASE_PARA_CONSULTA02 = "DescontoFinanceiro"
            ' The pieces are joined without separators, so the trailing comma at the end of each
            ' fragment is what keeps the column list valid.
            Colunas = Colunas & CODIGO_BASE_PARA_CONSULTA01 & CODIGO_BASE_PARA_CONSULTA02
            ' The ? is an OleDb positional placeholder, so only the order in which parameters are
            ' added matters, not the "@CodigoNotaCobranca" name.
            CriterioPesquisa = " WHERE CodigoNotaCobranca = ?"
            SQL_STR = ("SELECT " & Colunas & " FROM tb100NotasDeCobrancaDetalhes" & CriterioPesquisa & "")
            cmd.CommandText = SQL_STR
            cmd.CommandType = CommandType.Text
            cmd.Connection = cnn 'define a conexao
            cmd.Parameters.AddWithValue("@CodigoNotaCobranca", IdNotaCobranca50)
            Dim Reader As OleDb.OleDbDataReader 'permite ler cada linha do Retorno da Tablea na base de dados
            ' The Try covers only the read. The Finally closes the reader and connection even when
            ' a row conversion throws, and the exception still propagates to the caller.
            Try

            Reader = cmd.ExecuteReader

            Resultado = New List(Of CobrancaRELATORIO)
            Dim IndexGeral, IndexUnico As Integer
            IndexGeral = 0
            IndexUnico = 0
            ' If no detail rows match, the loop never runs and an empty list is returned, not the
            ' sample row.
            While Reader.Read = True

                IndexGeral = IndexGeral + 1

                Dim Cbc01 As New CobrancaRELATORIO
                Cbc01.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(IndexGeral, 2)
                ' Each selected column must be non-null: assigning DBNull to a String, Double or
                ' Date property raises a cast exception and aborts the whole list.
                Cbc01.CodigoDoItem = Reader(0)
                Cbc01.CodigoDaNota = Reader(1)
                Cbc01.CodigoCaeNata = Reader(2) 'CODIGO_AUXILIAR
                Cbc01.CodigoDocumentoAGT = Reader(3) 'CODIGO_AUXILIAR

                Cbc01.CodigoTipoDocumento = Reader(4)
                Cbc01.ValorDoDOcumento = Reader(5)

                ' Column 6 is read as a full date-time. It feeds both the printed registration
                ' date and the deadline calculation.
                Dim AuxDataHora As Date = Reader(6)
                Cbc01.CodigoVendaOuPS = Reader(7)
                Cbc01.DescontoDoDocumento = Reader(8)

                ' The date is converted to text using the current culture, and then the first 10
                ' characters are kept. For example, "15/03/2024 10:22:00" becomes "15/03/2024".
                Cbc01.DataRegistoDaNota = Microsoft.VisualBasic.Left(AuxDataHora, 10)
                ' Example: a value of 30000 with a discount of 5000 leaves 25000 to settle.
                Cbc01.ValorPorLiquidarDoc = Cbc01.ValorDoDOcumento - Cbc01.DescontoDoDocumento

                Dim DataLimiteDeLiquidacao As Date
                ' The deadline counts from the line's registration date, not from today. For
                ' example, 15/03/2024 plus 30 days gives 14/04/2024.
                DataLimiteDeLiquidacao = AuxDataHora.AddDays(Dias_para_pagar50)
                Dim DataLimiteStr As String
                DataLimiteStr = Microsoft.VisualBasic.Left(DataLimiteDeLiquidacao, 10)
                Dim AuxNumePorExtenso As New NumeroPorExtenso

                Dim Println1, Println2, Println3, Println4, Println5 As String

                Println1 = "Estimado cliente, viemos por este meio solicitar a liquidação "
                Println2 = " dos seguintes documento, avaliados em "
                Println3 = AuxNumePorExtenso.CONVERTER_PARA_EXTENSO_AOA(Cbc01.ValorDoDOcumento)
                Println4 = Converter.COLOCAR_NO_FORMATO_CLIENTE(Cbc01.ValorDoDOcumento, True, "AOA", 4)
                ' Produces the request sentence followed by the gross amount formatted in AOA,
                ' then the same amount in words inside parentheses, ending with ")."
                Println5 = Println1 & Println2 & Println4 & " (" & Println3 & ")."

                Dim ParaPrintPrazoLimite As String
                ParaPrintPrazoLimite = ""
                ' The deadline sentence is added only for 1 to 365 days. Zero, negative or larger
                ' values leave the narrative without a date.
                If Dias_para_pagar50 > 0 And Dias_para_pagar50 <= 365 Then
                    ParaPrintPrazoLimite = " Até ao dia " & DataLimiteStr & "."
                End If
                Dim NarrativaDaNota As String
                NarrativaDaNota = Println5 & ParaPrintPrazoLimite

                Cbc01.CodigoDaNotaAGT = NotaCobrancaMin.CodigoNotaCobrancaAGT

                Cbc01.NarrativaDaNota1 = NarrativaDaNota
                Cbc01.NomeCliente = NotaCobrancaMin.NomeDoDoCliente
                ' The client's phone is stored here so TelefoneParaImprimir below can read it. It
                ' is overwritten by the company phone further down.
                Cbc01.DadoTelefonico = NotaCobrancaMin.TelefoneDoCliente

                Dim NomeParaImprimir, NifParaImprimir, TelefoneParaImprimir, cabecalho01 As String
                cabecalho01 = "Exmo (s). Senhores (as)" & vbNewLine
                NomeParaImprimir = "" & Cbc01.NomeCliente & vbNewLine
                NifParaImprimir = "NIF: " & NotaCobrancaMin.NifDoCliente & vbNewLine
                TelefoneParaImprimir = "TEL: " & Cbc01.DadoTelefonico & vbNewLine
                ' Stacks the greeting, client name, NIF and phone on separate lines, each ending
                ' with a line break.
                Cbc01.InfDoCliente = cabecalho01 & NomeParaImprimir & NifParaImprimir & TelefoneParaImprimir

                Dim AuxNumero As New Torvalor.NumeroPorExtenso

                Dim NIF_DA_EMPRESA, EndereçoDaempresa, EmailDaEmpresa, TelefoneDaEmpresa, minhaempresaimp, LogoDaEmpresaIMP, FotoDeFundoDaempresaIMP, DadosDosBancos, ModoDeUSO As String

                NIF_DA_EMPRESA = ""
                EndereçoDaempresa = ""
                EmailDaEmpresa = ""
                TelefoneDaEmpresa = ""
                minhaempresaimp = ""
                LogoDaEmpresaIMP = ""
                FotoDeFundoDaempresaIMP = ""
                DadosDosBancos = ""
                ModoDeUSO = ""

                Dim FacturacaoEmpresaMin As ContaBancariaINF

                ModoDeUSO = ""

                ' Company identity is read from NAVEGANDO.NÓS_SOMOS on every pass, so every row
                ' gets identical values.
                NIF_DA_EMPRESA = NAVEGANDO.NÓS_SOMOS.Contribuinte
                EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
                TelefoneDaEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
                EndereçoDaempresa = NAVEGANDO.NÓS_SOMOS.Sede
                minhaempresaimp = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)

                ' The logo and background images are expected as Logo.png and Fundo.png inside the
                ' company photo folder.
                LogoDaEmpresaIMP = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                FotoDeFundoDaempresaIMP = dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"

                Dim AuxFacturacaoEmpresa As New ContaBancariaINF(dalbenia.String_de_Conexao)
                FacturacaoEmpresaMin = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
                ' DadosDasContas gives the combined bank text for InfBancariaDaEmpresa. The
                ' per-bank columns come separately from LISTA_DE_BANCOS below.
                DadosDosBancos = FacturacaoEmpresaMin.DadosDasContas

                Cbc01.LegendaModoDeUso = ModoDeUSO
                Cbc01.NifDaEmpresa = NIF_DA_EMPRESA
                Cbc01.EmailDaEmpresa = EmailDaEmpresa
                ' Replaces the client phone set earlier. This is safe only because InfDoCliente
                ' has already been built from it.
                Cbc01.DadoTelefonico = TelefoneDaEmpresa
                Cbc01.EnderecoDaEmpresa = EndereçoDaempresa
                Cbc01.NomeDaEmpresa = minhaempresaimp

                Cbc01.LogoDaEmpresa = LogoDaEmpresaIMP
                Cbc01.FotoDoFundo = FotoDeFundoDaempresaIMP

                Dim ParaNIF, ParaEndereco, ParaEmail, ParaTelefone, cabecalho As String
                ParaNIF = "NIF: " & Cbc01.NifDaEmpresa & vbNewLine
                ParaEndereco = "ENDEREÇO: " & Cbc01.EnderecoDaEmpresa & vbNewLine
                ParaEmail = "EMAIL: " & Cbc01.EmailDaEmpresa & vbNewLine
                ParaTelefone = "TELEFONE: " & Cbc01.DadoTelefonico
                ' The whole company header is upper-cased, labels and values alike. The phone is
                ' the last line, so it gets no trailing line break.
                Cbc01.CabecalhoDoRelatorio = UCase(ParaNIF & ParaEndereco & ParaEmail & ParaTelefone)

                Cbc01.InfBancariaDaEmpresa = DadosDosBancos


                Dim TODOS_OS_BANCOS, TODASAS_CONTAS, TODOSOS_IBANS As String
                TODOS_OS_BANCOS = ""
                TODASAS_CONTAS = ""
                TODOSOS_IBANS = ""
                Dim LinhaDeBaixo As String
                Dim Iuf As Integer = 0
                ' A line break is placed only before the second and later banks. For example,
                ' banks A and B give "A" & vbNewLine & "B", with no leading or trailing break.
                For Each cb In NAVEGANDO.NÓS_GOSTAMOS.LISTA_DE_BANCOS
                    Iuf = Iuf + 1
                    LinhaDeBaixo = vbNewLine
                    If Iuf = 1 Then
                        LinhaDeBaixo = ""
                    End If
                    TODOS_OS_BANCOS = TODOS_OS_BANCOS & LinhaDeBaixo & cb.Apelido_do_Banco01
                    TODASAS_CONTAS = TODASAS_CONTAS & LinhaDeBaixo & cb.Numero_de_Conta01
                    TODOSOS_IBANS = TODOSOS_IBANS & LinhaDeBaixo & cb.IBAN01
                Next

                Cbc01.BancosTodosApelidos = TODOS_OS_BANCOS
                Cbc01.BancosTodasContas = TODASAS_CONTAS
                Cbc01.BancosIbans = TODOSOS_IBANS

                'Se for a versão de Demostração
                If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                    Cbc01.TextoModeloDaNota = "MODELO: " & Modelo_Recibo50
                Else

                    Cbc01.TextoModeloDaNota = ""
                End If

                Dim DiaAtua As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
                Dim MesAtua As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)


                ' Example shape: "<CITY>, AOS 05 DE <month text> DE 2024". Now is read separately
                ' for the day, the month and the year.
                Cbc01.DataAssinatura = Microsoft.VisualBasic.UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & DiaAtua & " DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year

                Cbc01.RodapeDespedida1 = "Obrigado pela vossa Prferência." & vbNewLine & "Volte sempre"
                Dim RodaPe01 As String
                RodaPe01 = ""

                Dim ObservacaoDeImpostos01 As String
                ObservacaoDeImpostos01 = ""

                ' Both footers come from the programador helpers and are identical on every row.
                Cbc01.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
                Cbc01.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")
                Cbc01.AuxCorDoModeloDaFactura = "Red"
                ' Rows are added in reader order, which is the same order that numbered
                ' NumeroOrdem.
                Resultado.Add(Cbc01)

            End While

            Finally
                ' If ExecuteReader itself threw, Reader was never assigned, hence the Nothing
                ' check.
                If Reader IsNot Nothing Then Reader.Close()
                cnn.Close()
            End Try

        Else
            Resultado = New List(Of CobrancaRELATORIO)
            ' The empty list created on the line above is discarded; the sample list replaces it.
            Resultado = LISTAR_DE_TESTE(Modelo_Recibo50, Dias_para_pagar50)

        End If



        Return Resultado
    End Function


    ''' <summary>
    ''' Builds a single fixed sample row, so the report layout can be previewed without a stored
    ''' note. Dates come from today.
    ''' </summary>
    Public Shared Function LISTAR_DE_TESTE(ByVal Modelo_Recibo50 As String, ByVal Dias_para_pagar50 As Integer) As List(Of CobrancaRELATORIO)

        Dim NotaCobranca01 As String

        ' Fixed sample values: a gross amount of 30000 with a discount of 0, giving 30000 to
        ' settle.
        NotaCobranca01 = "FT 2020/008"
        Dim NomeClienteMin, UtilizadorMIN As String
        Dim ModoDeUSO, NumeroDeIdentificacaoFiscal As String
        Dim AuxiliarAGT, CaeNATA01 As String
        Dim PrecoFOR As Double

        PrecoFOR = 30000

        Dim AuxDate = Now.Date

        NomeClienteMin = "Maria Exemplo"
        UtilizadorMIN = "demo"
        NumeroDeIdentificacaoFiscal = "000000000LA000"

        AuxiliarAGT = "AC"
        CaeNATA01 = "AC 2020/001"

        Dim PrintRubrica As String

        Dim PrecoNovo As Double = 30000
        Dim Desconto As Double = 0

        ' Criação do Objecto de Reporte
        Dim Relato As CobrancaRELATORIO
        Dim IndexGeral, IndexUnico As Integer

        Dim DescricaoGeral As String

        DescricaoGeral = "Descrição 1"
        'criando e enchendo a lista
        Dim Resultado As New List(Of CobrancaRELATORIO)

        IndexGeral = 0
        IndexUnico = 0
        IndexGeral = IndexGeral + 1 '//reconhecensia com numero e ordem

        Relato = New CobrancaRELATORIO

        Relato.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(IndexGeral, 2)
        Relato.CodigoDoItem = "It01"
        Relato.CodigoDaNota = "Nt01"
        Relato.CodigoCaeNata = CaeNATA01
        ' This value is later overwritten by AuxiliarAGT, so the sample row ends with
        ' CodigoDaNotaAGT = "AC".
        Relato.CodigoDaNotaAGT = CaeNATA01
        Relato.CodigoDocumentoAGT = NotaCobranca01
        Relato.CodigoTipoDocumento = AuxiliarAGT

        Relato.ValorDoDOcumento = PrecoFOR
        Dim AuxDataHora As Date = AuxDate
        Relato.CodigoVendaOuPS = NotaCobranca01
        Relato.DescontoDoDocumento = Desconto

        Relato.DataRegistoDaNota = Microsoft.VisualBasic.Left(AuxDataHora, 10)
        Relato.ValorPorLiquidarDoc = Relato.ValorDoDOcumento - Relato.DescontoDoDocumento

        Dim DataLimiteStr As String
        ' The sample deadline is today's date truncated to 10 characters, with no days added.
        DataLimiteStr = Microsoft.VisualBasic.Left(AuxDate, 10)
        Dim Println1 As String = "Estimado cliente, viemos por este meio solicitar a liquidação "
        Dim Println2 As String = "das contas dos seguintes documentos."

        Dim NARRATIVA As String
        NARRATIVA = Println1 & Println2 & ""
        ' The deadline sentence is always included here. Unlike the real path, the narrative
        ' contains no amount.
        Dim ParaPrintPrazoLimite As String = " Agradecemos que tal seja feito até ao dia " & DataLimiteStr & ")."
        Dim NarrativaDaNota As String
        NarrativaDaNota = NARRATIVA & ParaPrintPrazoLimite
        Relato.CodigoDaNotaAGT = AuxiliarAGT
        Relato.NarrativaDaNota1 = NarrativaDaNota
        Relato.NomeCliente = NomeClienteMin
        ' Sample client phone. It is used for InfDoCliente before the company phone replaces it.
        Relato.DadoTelefonico = "900000000"

        Dim cabecalho01, NomeParaImprimir, NifParaImprimir, TelefoneParaImprimir As String
        cabecalho01 = "DADOS DO CLIENTE: " & vbNewLine
        NomeParaImprimir = "NOME: " & Relato.NomeCliente & vbNewLine
        NifParaImprimir = "NIF: " & NumeroDeIdentificacaoFiscal & vbNewLine
        TelefoneParaImprimir = "TEL: " & Relato.DadoTelefonico & vbNewLine
        Relato.InfDoCliente = cabecalho01 & NomeParaImprimir & NifParaImprimir & TelefoneParaImprimir

        Dim AuxNumero As New Torvalor.NumeroPorExtenso

        Dim NIF_DA_EMPRESA01, EndereçoDaempresa01, EmailDaEmpresa01, TelefoneDaEmpresa01, minhaempresaimp01 As String

        Dim LogoDaEmpresaIMP01, FotoDeFundoDaempresaIMP01, DadosDosBancos01 As String

        NIF_DA_EMPRESA01 = ""
        EndereçoDaempresa01 = ""
        EmailDaEmpresa01 = ""
        TelefoneDaEmpresa01 = ""
        ModoDeUSO = ""
        minhaempresaimp01 = ""
        LogoDaEmpresaIMP01 = ""
        FotoDeFundoDaempresaIMP01 = ""
        DadosDosBancos01 = ""

        Dim AuxFacturacaoEmpresa01 As ContaBancariaINF

        ' In "FORMAÇÃO" mode, compared in any letter case, the developer's identity, the
        ' usage-mode legend and Logonata.png from the startup folder replace the company data.
        If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then

            ModoDeUSO = AGORAMEMOLocal.Mensagem_de_Modo_de_uso
            NIF_DA_EMPRESA01 = programador.NIF_Desenvolvedor
            EmailDaEmpresa01 = programador.Correio_Electronico
            TelefoneDaEmpresa01 = programador.Cont_Telefonicos
            EndereçoDaempresa01 = programador.Endereco
            minhaempresaimp01 = UCase(programador.Nome_da_empresa_produtora)
            LogoDaEmpresaIMP01 = Application.StartupPath & "/Logonata.png"
            FotoDeFundoDaempresaIMP01 = Application.StartupPath & "/Logonata.png"
            DadosDosBancos01 = programador.Informacao_bancaria

        Else

            ModoDeUSO = ""
            NIF_DA_EMPRESA01 = NAVEGANDO.NÓS_SOMOS.Contribuinte
            EmailDaEmpresa01 = NAVEGANDO.NÓS_SOMOS.Email
            TelefoneDaEmpresa01 = NAVEGANDO.NÓS_SOMOS.Telefones
            EndereçoDaempresa01 = NAVEGANDO.NÓS_SOMOS.Sede
            minhaempresaimp01 = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)

            LogoDaEmpresaIMP01 = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            FotoDeFundoDaempresaIMP01 = dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"

            Dim AuxFacturacaoEmpresa As New ContaBancariaINF(dalbenia.String_de_Conexao)
            AuxFacturacaoEmpresa01 = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
            DadosDosBancos01 = AuxFacturacaoEmpresa01.DadosDasContas

        End If

        Relato.LegendaModoDeUso = ModoDeUSO
        Relato.NifDaEmpresa = NIF_DA_EMPRESA01
        Relato.EmailDaEmpresa = EmailDaEmpresa01
        ' Overwrites the sample client phone with the company phone, after InfDoCliente has
        ' already been built.
        Relato.DadoTelefonico = TelefoneDaEmpresa01
        Relato.EnderecoDaEmpresa = EndereçoDaempresa01
        Relato.NomeDaEmpresa = minhaempresaimp01

        Relato.LogoDaEmpresa = LogoDaEmpresaIMP01

        Relato.FotoDoFundo = FotoDeFundoDaempresaIMP01

        Dim ParaNIF, ParaEndereco, ParaEmail, ParaTelefone, cabecalho As String
        ParaNIF = "NIF: " & Relato.NifDaEmpresa & vbNewLine
        ParaEndereco = "ENDEREÇO: " & Relato.EnderecoDaEmpresa & vbNewLine
        ParaEmail = "EMAIL: " & Relato.EmailDaEmpresa & vbNewLine
        ParaTelefone = "TELEFONE: " & Relato.DadoTelefonico
        Relato.CabecalhoDoRelatorio = UCase(ParaNIF & ParaEndereco & ParaEmail & ParaTelefone)

        Relato.InfBancariaDaEmpresa = DadosDosBancos01

        If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
            Relato.TextoModeloDaNota = "MODELO: " & Modelo_Recibo50
        Else
            Relato.TextoModeloDaNota = ""
        End If

        Dim DiaAtuaaa As String
        Dim MesAtua As String


        DiaAtuaaa = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
        MesAtua = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)


        ' Same signature format as the real path, built from the current date at the time of the
        ' call.
        Relato.DataAssinatura = Microsoft.VisualBasic.UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & DiaAtuaaa & " DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year

        Relato.RodapeDespedida1 = "Obrigado pela vossa Prferência." & vbNewLine & "Volte sempre"


        PrintRubrica = ""

        Dim ObservacaoDeImpostos01 As String
        ObservacaoDeImpostos01 = ""


        Relato.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
        Relato.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")
        Relato.AuxCorDoModeloDaFactura = "Red"
        ' The list always holds exactly this one row.
        Resultado.Add(Relato)

        Return Resultado
    End Function


End Class
