''' <summary>
''' Holds one printable stock write-off (baixa) history row and also builds the list of those rows,
''' plus a count, from the OleDb database whose connection string is given to the constructor. The
''' listing function joins tb03LoteHistorico with tb03Produtos, filters by date range, write-off
''' kind and optionally one product, and turns each record into a new instance. Each row also gets
''' the same company branding, header text, title, period and signature line, so any single row can
''' feed the report header. The count function applies the same filters to tb03LoteHistorico alone
''' and returns the number of matching records.
''' </summary>
Public Class BaixaDeEstoqueRELATORIO01
    ''' <summary>
    ''' The stored connection string is used to open a connection in both query functions and is
    ''' handed on to every row object the listing creates.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Property NumeroOrdem As String
    Public Property CodigoHistorico As String
    Public Property NomeDaEmpresa As String
    Public Property HistoricoDaBaixa As String
    Public Property ObservacaoNarrativa As String
    Public Property TipoDeBaixa As String

    ''' <summary>
    ''' Each quantity has an Integer form, read from the database, and a Texto form holding its
    ''' printable version; only the deducted quantity's text gets a sign added.
    ''' </summary>
    Public Property QTD_Anterior As Integer
    Public Property QTD_AnteriorTexto As String
    Public Property QTD_Descontada As Integer
    Public Property QTD_DescontadaTexto As String
    Public Property QTD_Actual As Integer
    Public Property QTD_ActualTexto As String

    Public Property NomeDoProduto As String
    Public Property DataDaVenda As String
    Public Property DataeHoraDaBaixa As String

    Public Property PeriodoDoRelatorio As String
    Public Property NomeDeUsuario As String
    Public Property NomeDoUsuario As String
    Public Property NomeDoGerente As String
    Public Property TituloDoRelatorio As String

    Public Property NomeDoBaixante As String
    Public Property DataAssinatura As String
    Public Property CaminhoLogo1 As String
    Public Property FotoDados As String
    Public Property ActividadeDaEmpresa As String
    Public Property NIFDaEmpresa As String
    Public Property TelefoneEmpresa As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property EnderecoDaEmpresa As String
    Public Property DadoTelefonico As String
    Public Property EmailDaEmpresa As String
    Public Property InfoCertificadoAGT As String
    Public Property LegendaModoDeUso As String
    Public Property CabecalhoDoRelatorio As String

    Public Property AnoFiscal As Integer
    ''' <summary>
    ''' Private, so it is set only through the constructor.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Opens the connection, runs one SELECT and builds one object per record in date order; the
    ''' connection is closed in the Finally block even if reading fails. An empty list is returned
    ''' when nothing matches.
    ''' </summary>
    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(ByVal CodigoProduto50 As String, ByVal Data_Inicio50 As Date, Data_Fim50 As Date, ByVal Mostrar_todo_tipo80 As Boolean) As List(Of BaixaDeEstoqueRELATORIO01)

        Dim ComandoSQL_Leitor00 As String ' First step to generate
        Dim ComandoSQL_Leitor01 As String ' Second Step End Result
        Dim ComandosqlCampos As String
        Dim ComandosqlFONTES As String
        Dim ComandosqlCRITERIOS As String
        Dim ComandosqlCRITERIOStodos As String
        Dim ComandosqlORDEM As String

        Dim Auxliar_com_Strings02 As String

        Dim StringDeCriterios_Data As String
        Dim StringDeCriterios_todo_tipo As String

        Dim StringDeCriterios_Data02 As String

        Dim MeuLeitor As System.Data.SqlClient.SqlDataReader
        Dim MeuLeitor_Do_Ano_Inteiro As OleDb.OleDbDataReader
        Dim ConjuntoDeVendas As New List(Of BaixaDeEstoqueRELATORIO01)

        Dim aaaa As String
        Dim ano_str As String

        Dim QTD_Anterior22 As Double
        Dim QTD_Actual22 As Double
        Dim QTD_Descontada22 As Double

        Dim SequenciaX As Integer

        Dim ListaDeLoteHistorico As BaixaDeEstoqueRELATORIO01
        Dim TomarEmConta_manual_vs_auto As Boolean
        Dim Cont_Telefonicos As String
        Dim NIF_Desenvolvedor As String
        Dim Correio_Electronico As String
        Dim Endereco As String
        Dim Fundo As String
        Dim LogoEmpresa As String
        Dim Nome_da_empresa As String
        Dim Informacao_bancaria As String
        Dim SEL As String
        Dim Contas_BANCO As Lanrobex.ContaBancariaINF
        Dim MS As String
        Dim MensagemDeModoDeUso As String
        Dim MESNUM As String
        Dim MESESSTR As String
        Dim LinhaProvincia As String
        Dim LinhaNIF As String
        Dim LinhaMorada As String
        Dim LinhaEmail As String
        Dim LinhaTelefone As String

        Dim ANOSTR As Date
        Dim NOME_DO_GERENTE_APROVADOR84 As String

        Dim CabecalhoDoRelatorio_Endereco As String
        Dim CabecalhoDoRelatorio_NIF As String
        Dim CabecalhoDoRelatorio_Telefone As String
        Dim CabecalhoDoRelatorio_email As String
        Dim CabecalhoDoRelatorio_final As String

        '2) Configurações de conexão
        Dim CONEXAO_local03 As New System.Data.OleDb.OleDbConnection
        Dim COMANDO_local04 As New System.Data.OleDb.OleDbCommand
        '2a) Configurações de conexão - OLEDB
        CONEXAO_local03.ConnectionString = String_de_conexao_local80 ' Defini que tipo de conexão eu quero usar.
        CONEXAO_local03.Open() '2c) Abri a conexão 

        Try
        '3) Inicio a definição da minha SELECT

        Dim CodigoOperacao As String
        Dim ExistenciaAnterior As String
        Dim Descontado As String
        Dim ExistenciaActual As String
        Dim DataDesconto As String
        Dim Username As String
        Dim CodigoProduto As String
        Dim Historico As String
        Dim EhBaixa As Boolean
        Dim DataEhora As String
        Dim Designacao As String
        Dim TABELA As String
        Dim CRITERIO_PRIMARIO As String
        Dim CRITERIO_SECUNDÁRIO As String
        Dim Ordenado_Por As String

        ' True shows every history record; False keeps only records whose EhBaixa flag is True.
        If Mostrar_todo_tipo80 = True Then
            StringDeCriterios_todo_tipo = ""
        Else
            StringDeCriterios_todo_tipo = " AND H.EhBaixa = True"
        End If


        ' The dates are inserted as literal text from the Date's default string conversion and
        ' parsed again by CDATE, so both sides depend on the same date format; BETWEEN includes
        ' both ends, so equal start and end dates select that single day.
        Auxliar_com_Strings02 = " AND CDATE(H.DataDesconto) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"

        StringDeCriterios_Data = Auxliar_com_Strings02
        StringDeCriterios_Data02 = IIf(UCase(CodigoProduto50) = "TODOS", "", " AND P.CodigoProduto = ?")

        ' The trailing comma lets this text be joined straight to the next list, giving eleven
        ' columns whose order fixes the Item(0)…Item(10) indexes read in the loop.
        TABELA = "H.CodigoOperacao, H.ExistenciaAnterior, H.Descontado, H.ExistenciaActual, cdate(H.DataDesconto),"
        CRITERIO_SECUNDÁRIO = "H.Username, H.CodigoProduto, H.Historico, H.EhBaixa, H.DataeHora, P.Designacao"
        ' The products table is joined through this WHERE condition, so history records whose
        ' product code has no match in tb03Produtos are left out.
        CRITERIO_PRIMARIO = "H.CodigoProduto = P.CodigoProduto" & StringDeCriterios_Data & StringDeCriterios_todo_tipo & StringDeCriterios_Data02

        ComandosqlCampos = TABELA & CRITERIO_SECUNDÁRIO
        ComandosqlFONTES = "tb03LoteHistorico as H, tb03Produtos as P"
        Ordenado_Por = " ORDER BY CDATE(H.DataDesconto) ASC"

        ComandoSQL_Leitor01 = "SELECT " & ComandosqlCampos & " FROM " & ComandosqlFONTES & " WHERE " & CRITERIO_PRIMARIO & "" & Ordenado_Por & ""

        COMANDO_local04.CommandText = ComandoSQL_Leitor01  '2d)
        If UCase(CodigoProduto50) <> "TODOS" Then
            COMANDO_local04.Parameters.AddWithValue("@CodigoProduto", If(CodigoProduto50, ""))
        End If
        COMANDO_local04.CommandType = CommandType.Text '2d)  '2e) As vezes eu vou querer executar uma PROCEDIMENTO, Então aqui mudo o CommandType p/ StoredProcedure
        COMANDO_local04.Connection = CONEXAO_local03 '2e) Esttabelece uma Conexão
        MeuLeitor_Do_Ano_Inteiro = COMANDO_local04.ExecuteReader()

        ' Counts rows as they are read, giving each row its running order number.
        SequenciaX = 0


        While MeuLeitor_Do_Ano_Inteiro.Read

            SequenciaX = SequenciaX + 1

            ' Each row is a separate instance, so setting fields on it never affects the rows
            ' already added.
            ListaDeLoteHistorico = New BaixaDeEstoqueRELATORIO01(String_de_conexao_local80)

            ' The running count, e.g. 7, is passed with length 3 to the Torvalor helper to give
            ' the order-number text.
            ListaDeLoteHistorico.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(SequenciaX, 3)
            ' Values follow the SELECT column order; Item(4) is the CDATE of DataDesconto, stored
            ' as text in DataDaVenda.
            CodigoOperacao = MeuLeitor_Do_Ano_Inteiro.Item(0)
            ListaDeLoteHistorico.QTD_Anterior = MeuLeitor_Do_Ano_Inteiro.Item(1)
            ListaDeLoteHistorico.QTD_Descontada = MeuLeitor_Do_Ano_Inteiro.Item(2)
            ListaDeLoteHistorico.QTD_Actual = MeuLeitor_Do_Ano_Inteiro.Item(3)
            ListaDeLoteHistorico.DataDaVenda = MeuLeitor_Do_Ano_Inteiro.Item(4)
            ListaDeLoteHistorico.NomeDeUsuario = MeuLeitor_Do_Ano_Inteiro.Item(5)
            CodigoProduto = MeuLeitor_Do_Ano_Inteiro.Item(6)
            ListaDeLoteHistorico.HistoricoDaBaixa = MeuLeitor_Do_Ano_Inteiro.Item(7)
            EhBaixa = MeuLeitor_Do_Ano_Inteiro.Item(8)
            ListaDeLoteHistorico.DataeHoraDaBaixa = MeuLeitor_Do_Ano_Inteiro.Item(9)
            ListaDeLoteHistorico.NomeDoProduto = MeuLeitor_Do_Ano_Inteiro.Item(10)

            ' The integers are converted implicitly to their plain text form before any sign is
            ' added.
            ListaDeLoteHistorico.QTD_AnteriorTexto = ListaDeLoteHistorico.QTD_Anterior
            ListaDeLoteHistorico.QTD_DescontadaTexto = ListaDeLoteHistorico.QTD_Descontada
            ListaDeLoteHistorico.QTD_ActualTexto = ListaDeLoteHistorico.QTD_Actual

            ' A positive or zero deduction is shown with a minus: 5 becomes "-5". A negative one
            ' is negated and shown with a plus: -3 gives text "-3", times -1 is 3, giving "+3".
            If ListaDeLoteHistorico.QTD_Descontada >= 0 Then
                ListaDeLoteHistorico.QTD_DescontadaTexto = "-" & ListaDeLoteHistorico.QTD_DescontadaTexto
            Else ' Se o usuário pôr a quantidade negativa por engano.
                ListaDeLoteHistorico.QTD_DescontadaTexto = "+" & (-1 * ListaDeLoteHistorico.QTD_DescontadaTexto)
            End If

            ' EhBaixa True marks a manual write-off, which is also the only kind kept when
            ' Mostrar_todo_tipo80 is False.
            If EhBaixa = True Then
                ListaDeLoteHistorico.TipoDeBaixa = "Manual"
            Else
                ListaDeLoteHistorico.TipoDeBaixa = "Auto"
            End If


            ' The default text is replaced when all kinds are shown.
            ListaDeLoteHistorico.ObservacaoNarrativa = "Foram listadas todas operações de baixa, realizadas no periodo seleccionado."

            If Mostrar_todo_tipo80 = True Then
                ListaDeLoteHistorico.ObservacaoNarrativa = "No histórico, inclui reduções realizadas automáticamente durante as vendas."
            Else
                ' Nada
            End If

            ' The branding variables are reset on each pass, so one row's values never carry over
            ' into the next.
            SEL = ""

            Endereco = ""
            NIF_Desenvolvedor = ""
            Fundo = ""
            Cont_Telefonicos = ""
            Nome_da_empresa = ""
            Correio_Electronico = ""
            Informacao_bancaria = ""
            Contas_BANCO = Nothing
            MS = ""
            MensagemDeModoDeUso = ""
            LogoEmpresa = ""

            ' In "FORMAÇÃO" mode (any letter case) the developer's details and a logo beside the
            ' executable are used, together with a usage-mode message; otherwise the company's own
            ' details, photo folder and bank data are used.
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                MensagemDeModoDeUso = Lanrobex.programador.Mensagem_de_Modo_de_uso
                NIF_Desenvolvedor = Lanrobex.programador.NIF_Desenvolvedor
                Correio_Electronico = Lanrobex.programador.Correio_Electronico
                Cont_Telefonicos = Lanrobex.programador.Cont_Telefonicos
                Endereco = Lanrobex.programador.Endereco
                Nome_da_empresa = UCase(Lanrobex.programador.Nome_da_empresa_produtora)
                LogoEmpresa = System.Windows.Forms.Application.StartupPath & "/Logonata.png"
                Fundo = System.Windows.Forms.Application.StartupPath & "/Logonata.png"
                Informacao_bancaria = Lanrobex.programador.Informacao_bancaria
            Else
                MensagemDeModoDeUso = ""
                NIF_Desenvolvedor = NAVEGANDO.NÓS_SOMOS.Contribuinte
                Correio_Electronico = NAVEGANDO.NÓS_SOMOS.Email
                Cont_Telefonicos = NAVEGANDO.NÓS_SOMOS.Telefones
                Endereco = NAVEGANDO.NÓS_SOMOS.Sede
                Nome_da_empresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                LogoEmpresa = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"
                Fundo = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Fundo.png"
                Contas_BANCO = New Lanrobex.ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                Contas_BANCO = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
                Informacao_bancaria = Contas_BANCO.DadosDasContas
            End If


            ' Stays empty outside FORMAÇÃO mode.
            ListaDeLoteHistorico.LegendaModoDeUso = MensagemDeModoDeUso

            ListaDeLoteHistorico.NIFDaEmpresa = NIF_Desenvolvedor ' LinhaNIF
            ListaDeLoteHistorico.EmailDaEmpresa = Correio_Electronico ' LinhaEmail
            ListaDeLoteHistorico.DadoTelefonico = Cont_Telefonicos ' LinhaTelefone
            ListaDeLoteHistorico.EnderecoDaEmpresa = Endereco ' LinhaMorada


            Dim linha01 As String
            Dim linha02 As String
            Dim linha03 As String
            Dim linha04 As String


            ' Only the telephone line lacks a trailing newline, so the four lines join into a
            ' block with no blank line at the end.
            linha01 = "NIF: " & ListaDeLoteHistorico.NIFDaEmpresa & vbNewLine
            linha02 = "ENDEREÇO: " & ListaDeLoteHistorico.EnderecoDaEmpresa & vbNewLine
            linha03 = "EMAIL: " & ListaDeLoteHistorico.EmailDaEmpresa & vbNewLine
            linha04 = "TELEFONE: " & ListaDeLoteHistorico.DadoTelefonico

            ' The header is built from the mode-dependent NIF set above, before NIFDaEmpresa is
            ' overwritten further down, so the header keeps the earlier value.
            CabecalhoDoRelatorio_final = linha01 & linha02 & linha03 & linha04

            ' The whole header, labels and data, is upper-cased.
            ListaDeLoteHistorico.CabecalhoDoRelatorio = UCase(CabecalhoDoRelatorio_final)

            ListaDeLoteHistorico.RodapePublicidadeJALNEVAN = Lanrobex.programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            ListaDeLoteHistorico.InfoCertificadoAGT = Lanrobex.programador.DEFINIR_INFO_CERTIFICADO_AGT("")


            ' Comes from the company data whichever mode is active.
            ListaDeLoteHistorico.NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)

            ListaDeLoteHistorico.CaminhoLogo1 = (VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo)
            ListaDeLoteHistorico.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ' Equal dates print once; otherwise the period reads "start - end".
            If Data_Inicio50 = Data_Fim50 Then
                ListaDeLoteHistorico.PeriodoDoRelatorio = Data_Inicio50
            Else
                ListaDeLoteHistorico.PeriodoDoRelatorio = Data_Inicio50 & " - " & Data_Fim50
            End If

            If UCase(CodigoProduto50) = "TODOS" Then
                ListaDeLoteHistorico.TituloDoRelatorio = "HISTÓRICO DE BAIXA DE STOCK (TODOS  PRODUTOS)"
            Else
                ListaDeLoteHistorico.TituloDoRelatorio = "HISTÓRICO DE BAIXA DE STOCK DE UM PRODUTO"
            End If

            ' Taken from the logged-in user, not from the history record.
            ListaDeLoteHistorico.NomeDoUsuario = EU2.NOME_COMPLETO

            ' Looks up the full name of the user recorded on this history row, using the
            ' connection string from VARIAVEIS_DE_CONEXAO rather than this object's own.
            NOME_DO_GERENTE_APROVADOR84 = Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, ListaDeLoteHistorico.NomeDeUsuario)

            ' Shortened by the Torvalor helper to a maximum length of 24.
            ListaDeLoteHistorico.NomeDoBaixante = Torvalor.Textos.Abreviar(NOME_DO_GERENTE_APROVADOR84, 24)

            ' Replaces the NIF set earlier, with the company's own whatever the mode.
            ListaDeLoteHistorico.NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            ListaDeLoteHistorico.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            ListaDeLoteHistorico.ActividadeDaEmpresa = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa

            Dim DiaNum As String
            Dim MesNumStr As String

            ' The signature date is the current date, not the report period.
            ANOSTR = Now
            ' The day is passed with length 2 to the Torvalor helper; the month name comes from
            ' its month number.
            DiaNum = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ANOSTR.Day, 2)
            ANOSTR = Now
            MesNumStr = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(ANOSTR.Month)
            ' Produces a line like "<PROVINCE>, AOS <day> DE <month name> DE <year>", with the
            ' province upper-cased.
            ListaDeLoteHistorico.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & DiaNum & " DE " & MesNumStr & " DE " & Now.Year

            ConjuntoDeVendas.Add(ListaDeLoteHistorico)

        End While
        Finally
            ' Closing the connection also ends the open reader.
            CONEXAO_local03.Close()
        End Try

        ' Rows keep the ascending date order from ORDER BY, with NumeroOrdem following that order.
        Return ConjuntoDeVendas

    End Function


    ''' <summary>
    ''' Counts the history records in tb03LoteHistorico that match the date range, the write-off
    ''' kind and optionally one product code. It opens and closes its own connection.
    ''' </summary>
    Public Function QUANTAS_BAIXAS_EXISTEM(ByVal IdProd50 As String, ByVal Data_Inicio50 As Date, Data_Fim50 As Date, ByVal Mostrar_todo_tipo80 As Boolean) As Integer
        Dim ContadorDeLinhasNoPeriodo As Int32
        Dim CONSULTA00 As String
        Dim CONSULTA01 As String

        Dim CONEXAO As New System.Data.OleDb.OleDbConnection
        Dim COMANDO As New System.Data.OleDb.OleDbCommand
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()

        Dim FILTRO_001 As String
        Dim FILTRO_002 As String
        Dim STR03 As String

        Dim STR04 As String
        Dim TABELA_ As String

        Dim BuscadorDeLinhas As System.Data.OleDb.OleDbDataReader

        ' Same rule as the listing: False keeps only manual write-offs.
        If Mostrar_todo_tipo80 = True Then
            FILTRO_001 = ""
        Else
            FILTRO_001 = " AND EhBaixa = True"
        End If

        FILTRO_002 = IIf(UCase(IdProd50) = "TODOS", "", " AND CodigoProduto = ?")

        ' Dates are put in as text and parsed by CDATE, just as in the listing, with both ends
        ' included.
        STR03 = " CDATE(DataDesconto) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"

        STR04 = STR03 & FILTRO_001 & FILTRO_002

        TABELA_ = "tb03LoteHistorico"
        ' There is no join with tb03Produtos, so history records are counted even when their
        ' product code has no match in that table.
        CONSULTA00 = "SELECT COUNT(CodigoOperacao) FROM " & TABELA_ & " WHERE " & STR04 & ""


        COMANDO.CommandText = CONSULTA00
        If UCase(IdProd50) <> "TODOS" Then
            ' Added under the same test that placed the ? in the SQL, keeping the placeholder and
            ' the parameter in step.
            COMANDO.Parameters.AddWithValue("@CodigoProduto", If(IdProd50, ""))
        End If
        COMANDO.CommandType = CommandType.Text '2d) 
        COMANDO.Connection = CONEXAO '2e) Esttabelece uma Conexão
        ' COUNT always returns exactly one row, so a single Read reaches it; when nothing matches
        ' the value is 0.
        BuscadorDeLinhas = COMANDO.ExecuteReader()
        BuscadorDeLinhas.Read()
        ContadorDeLinhasNoPeriodo = BuscadorDeLinhas(0)
        CONEXAO.Close()
        ' The count is read through column index 0 and returned as an Int32.
        Return ContadorDeLinhasNoPeriodo
    End Function


End Class
