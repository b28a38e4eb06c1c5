' Builds a stock write-off history report by joining a history table to the products table and
' turning each matching row into one instance of this class. The constructor keeps a connection
' string. The single query method opens an OleDb connection and assembles the SQL from a date
' range, an optional write-off-only flag and an optional product code, then reads the rows in
' column order. Alongside its own row data, every instance receives report-wide values: header,
' footer, title, period, signer and signature line. These come from global company or developer
' settings, chosen by the usage mode.
Imports System.Data.OleDb
Imports Torvalor
Imports Torvalor.UniversalForms
Imports Lanrobex

''' <summary>
''' Each instance holds one history row plus header and footer values, which are recomputed for
''' every row from the same parameters and global settings.
''' </summary>
Public Class BaixaDeEstoqueSuperRELATORIO01

#Region "PROPRIEDADES"
    ''' <summary>
    ''' Filled from a running row counter that starts at 1 for the first row read.
    ''' </summary>
    Property NumeroOrdem As String
    Property CodigoHistorico As String

    Property NomeDaEmpresa As String
    Property HistoricoDaBaixa As String
    Property ObservacaoNarrativa As String
    Property TipoDeBaixa As String


    'Dados que serão considerados:
    Property QTD_Anterior As Integer
    ''' <summary>
    ''' Text forms of the integer quantities; QTD_DescontadaTexto also receives a "+" or "-" prefix
    ''' in the query method.
    ''' </summary>
    Property QTD_AnteriorTexto As String
    Property QTD_Descontada As Integer
    Property QTD_DescontadaTexto As String
    Property QTD_Actual As Integer
    Property QTD_ActualTexto As String


    Property NomeDoProduto As String

    Property DataDaVenda As String
    Property DataeHoraDaBaixa As String
    Property PeriodoDoRelatorio As String
    Property NomeDeUsuario As String
    Property NomeDoUsuario As String
    Property NomeDoGerente As String
    Property TituloDoRelatorio As String

    Property NomeDoBaixante As String
    Property DataAssinatura As String
    Property CaminhoLogo1 As String
    Property FotoDados As String
    Property ActividadeDaEmpresa As String
    Property NIFDaEmpresa As String
    Property TelefoneEmpresa As String
    Property RodapePublicidadeJALNEVAN As String

    Property EnderecoDaEmpresa As String
    Property DadoTelefonico As String
    Property EmailDaEmpresa As String
    Property InfoCertificadoAGT As String
    Property LegendaModoDeUso As String
    Property CabecalhoDoRelatorio As String

    'Dados do ano de exercicio
    Property AnoFiscal As Integer

#End Region
    'Conexão com a base de dados
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Every row object the query creates receives this same connection string.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    'Serve para listar todos produtos que satisfaçam ao critério introduzido.
    Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(CodigoProduto50 As String, Data_Inicio50 As Date, Data_Fim50 As Date, Mostrar_todo_tipo80 As Boolean) As List(Of BaixaDeEstoqueSuperRELATORIO01)
        Dim Consulta1 As OleDbConnection = New OleDbConnection
        Dim Comando1 As OleDbCommand = New OleDbCommand
        Consulta1.ConnectionString = Me.String_de_conexao_local80
        Consulta1.Open()
        Try

        'Banco de dados
        Dim CamposDaTabelaHistoricoQUEREMSERLISTADOS As String
        Dim CondicaoParaListarATabelaHistorico As String
        Dim CondicaoHistoricoBaixacompleta As String
        Dim CondicaoCodigoProduto As String

        Dim TabelasDaBaseDeDadosUsadasNesta_operacao As String
        Dim VariavelComComandoACompletar As String
        ' Both bounds are concatenated as text inside CDATE calls, so their form follows the
        ' current Date-to-String conversion; BETWEEN includes both ends.
        Dim SomenteBaixasREALIZADAS_ENTRE As String = " AND CDATE(H.DataDesconto) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"

        If Mostrar_todo_tipo80 = True Then
            CondicaoHistoricoBaixacompleta = ""
        Else
            ' Without this condition, automatic reductions recorded during sales are listed as
            ' well.
            CondicaoHistoricoBaixacompleta = " AND H.EhBaixa = True"
        End If

        If UCase(CodigoProduto50) = "TODOS" Then
            CondicaoCodigoProduto = ""
        Else
            ' OleDb binds parameters by position, so this single "?" takes the only parameter
            ' added. A Nothing code is sent as an empty string.
            CondicaoCodigoProduto = " AND P.CodigoProduto = ?"
            Comando1.Parameters.AddWithValue("@CodigoProduto", If(CodigoProduto50, ""))
        End If
        ' The order of these fields fixes the reader indices 0 to 10 used below. Adding or
        ' reordering fields means changing those Item reads too.
        CamposDaTabelaHistoricoQUEREMSERLISTADOS = "H.CodigoOperacao, H.ExistenciaAnterior, H.Descontado, H.ExistenciaActual, cdate(H.DataDesconto),"

        CamposDaTabelaHistoricoQUEREMSERLISTADOS = CamposDaTabelaHistoricoQUEREMSERLISTADOS & "H.Username, H.CodigoProduto, H.Historico, H.EhBaixa, H.DataeHora, P.Designacao"

        ' The join comes first, and each optional filter starts with " AND ". For example, all
        ' products with write-offs only yields the join, the BETWEEN clause, then " AND H.EhBaixa
        ' = True".
        CondicaoParaListarATabelaHistorico = "H.CodigoProduto = P.CodigoProduto" & SomenteBaixasREALIZADAS_ENTRE & CondicaoHistoricoBaixacompleta & CondicaoCodigoProduto
        TabelasDaBaseDeDadosUsadasNesta_operacao = "tb03LoteHistoricoSUPER as H, tb03Produtos as P"

        VariavelComComandoACompletar = "SELECT " & CamposDaTabelaHistoricoQUEREMSERLISTADOS & " FROM " & TabelasDaBaseDeDadosUsadasNesta_operacao & " WHERE " & CondicaoParaListarATabelaHistorico & ""

        Comando1.CommandText = VariavelComComandoACompletar
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Consulta1

        ' The reader is disposed when the list is returned or when an exception leaves the block.
        Using Leitor1 As OleDbDataReader = Comando1.ExecuteReader

        Dim BaixaTotalMensal As Double = 0
        Dim ValorTotalRecebido As Double = 0
        Dim PrejuizoTotalReclamado As Double = 0

        Dim ListaDeProdutosListados As New List(Of BaixaDeEstoqueSuperRELATORIO01)

        Dim Contador As Integer = 0

        Dim EsteCodigoHistorico As String
        Dim EsteNomeDeUsuario As String
        Dim EsteCodigoProduto As String
        Dim DescricaoDoProduto As String
        Dim EsteHistoricoDeOperacao As String
        Dim EstaOperacaoEUmaBaixa As Boolean

        While Leitor1.Read
            Contador = Contador + 1
            Dim ESTE_PRODUTO As New BaixaDeEstoqueSuperRELATORIO01(Me.String_de_conexao_local80)

            ' Contador is passed with length 3 to Converter, giving each row its order number.
            ESTE_PRODUTO.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 3)
            EsteCodigoHistorico = Leitor1.Item(0)

            ESTE_PRODUTO.QTD_Anterior = Leitor1.Item(1)
            ESTE_PRODUTO.QTD_Descontada = Leitor1.Item(2)

            ESTE_PRODUTO.QTD_Actual = Leitor1.Item(3)

            ' Column 4 is the CDATE of DataDesconto, turned into text by this assignment.
            ESTE_PRODUTO.DataDaVenda = Leitor1.Item(4)

            ESTE_PRODUTO.NomeDeUsuario = Leitor1.Item(5)
            EsteCodigoProduto = Leitor1.Item(6)

            ESTE_PRODUTO.HistoricoDaBaixa = Leitor1.Item(7)

            EstaOperacaoEUmaBaixa = Leitor1.Item(8)

            ESTE_PRODUTO.DataeHoraDaBaixa = Leitor1.Item(9)
            ESTE_PRODUTO.NomeDoProduto = Leitor1.Item(10)

            ESTE_PRODUTO.QTD_AnteriorTexto = ESTE_PRODUTO.QTD_Anterior
            ESTE_PRODUTO.QTD_DescontadaTexto = ESTE_PRODUTO.QTD_Descontada
            ESTE_PRODUTO.QTD_ActualTexto = ESTE_PRODUTO.QTD_Actual

            ' A zero or positive deduction is shown as a decrease, so 5 becomes "-5". A negative
            ' one is an increase: the text "-3" times -1 gives 3, shown as "+3".
            If ESTE_PRODUTO.QTD_Descontada >= 0 Then
                ESTE_PRODUTO.QTD_DescontadaTexto = "-" & ESTE_PRODUTO.QTD_DescontadaTexto
            Else
                ESTE_PRODUTO.QTD_DescontadaTexto = "+" & -1 * (ESTE_PRODUTO.QTD_DescontadaTexto)
            End If

            ' Rows with EhBaixa False exist only when Mostrar_todo_tipo80 is True, so "Auto"
            ' appears only in that case.
            If EstaOperacaoEUmaBaixa = True Then
                ESTE_PRODUTO.TipoDeBaixa = "Manual"
            Else
                ESTE_PRODUTO.TipoDeBaixa = "Auto"
            End If

            ' The default narrative is replaced when automatic reductions are included.
            ESTE_PRODUTO.ObservacaoNarrativa = "Foram listadas todas operações de baixa, realizadas no periodo seleccionado."
            If Mostrar_todo_tipo80 = True Then
                ESTE_PRODUTO.ObservacaoNarrativa = "No histórico, inclui reduções realizadas automáticamente durante as vendas."
            End If

            'RELATORIO

            Dim NIFDaEmpresa10 As String = ""
            Dim EnderecoDaEmpresa10 As String = ""
            Dim NomeDoBanco10 As String = ""
            Dim CaminhoLogo10 As String = ""
            Dim CaminodaFotoDados10 As String = ""
            Dim Cont_telefonico10 As String = ""
            Dim EmailDaEmpresa10 As String = ""
            Dim MODO_DE_USO_DO_JALNEVAN10 As String = ""
            Dim DadosDaConta10 As String = ""

            ' The uppercase comparison makes the training-mode test case-insensitive. That mode
            ' uses the developer's contact data and the logo in the startup folder.
            If UCase(NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                MODO_DE_USO_DO_JALNEVAN10 = AGORAMEMOLocal.Mensagem_de_Modo_de_uso
                NIFDaEmpresa10 = programador.NIF_Desenvolvedor
                EmailDaEmpresa10 = programador.Correio_Electronico
                Cont_telefonico10 = programador.Cont_Telefonicos
                EnderecoDaEmpresa10 = programador.Endereco
                NomeDoBanco10 = UCase(programador.Nome_da_empresa_produtora)
                CaminhoLogo10 = Application.StartupPath + "/Logonata.png"
                CaminodaFotoDados10 = Application.StartupPath + "/Logonata.png"
                DadosDaConta10 = programador.Informacao_bancaria
            Else
                ' Outside training mode, the company's own contact data, photo folder images and
                ' bank account details are used.
                MODO_DE_USO_DO_JALNEVAN10 = ""
                NIFDaEmpresa10 = NÓS_SOMOS.Contribuinte
                EmailDaEmpresa10 = NÓS_SOMOS.Email
                Cont_telefonico10 = NÓS_SOMOS.Telefones
                EnderecoDaEmpresa10 = NÓS_SOMOS.Sede
                NomeDoBanco10 = UCase(NÓS_SOMOS.Designacao)
                CaminhoLogo10 = dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"
                CaminodaFotoDados10 = dalbenia.Pasta_de_Fotos_da_Empresa + "/Fundo.png"
                Dim Meu_Banco1 As New ContaBancariaINF(dalbenia.String_de_Conexao)
                Meu_Banco1 = NÓS_GOSTAMOS.DE_BANCOS
                DadosDaConta10 = Meu_Banco1.DadosDasContas
            End If
            ESTE_PRODUTO.LegendaModoDeUso = MODO_DE_USO_DO_JALNEVAN10
            ESTE_PRODUTO.NIFDaEmpresa = NIFDaEmpresa10
            ESTE_PRODUTO.EmailDaEmpresa = EmailDaEmpresa10
            ESTE_PRODUTO.DadoTelefonico = Cont_telefonico10
            ESTE_PRODUTO.EnderecoDaEmpresa = EnderecoDaEmpresa10


            ' The four lines are joined with line breaks and uppercased into a single header
            ' block.
            Dim DADOS_DE_ENDERECO As String = "NIF: " + ESTE_PRODUTO.NIFDaEmpresa + vbNewLine
            Dim DADOS_DE_SEDE As String = "ENDEREÇO: " + ESTE_PRODUTO.EnderecoDaEmpresa + vbNewLine
            Dim DADOS_DE_EMAIL As String = "EMAIL: " + ESTE_PRODUTO.EmailDaEmpresa + vbNewLine
            Dim DADOS_DE_TELEFONE As String = "TELEFONE: " + ESTE_PRODUTO.DadoTelefonico
            ESTE_PRODUTO.CabecalhoDoRelatorio = UCase(DADOS_DE_ENDERECO + DADOS_DE_SEDE + DADOS_DE_EMAIL + DADOS_DE_TELEFONE)


            ' The footer and certificate text come from the programador helpers, whatever the
            ' mode.
            ESTE_PRODUTO.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()

            ESTE_PRODUTO.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")

            ESTE_PRODUTO.NomeDaEmpresa = UCase(NÓS_SOMOS.Designacao)
            ESTE_PRODUTO.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo
            ESTE_PRODUTO.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"

            ' Equal start and end dates print once. Otherwise the period reads as "start - end".
            If Data_Inicio50 = Data_Fim50 Then
                ESTE_PRODUTO.PeriodoDoRelatorio = Data_Inicio50
            Else
                ESTE_PRODUTO.PeriodoDoRelatorio = Data_Inicio50 & " - " & Data_Fim50
            End If

            If UCase(CodigoProduto50) = "TODOS" Then
                ESTE_PRODUTO.TituloDoRelatorio = "HISTÓRICO DE BAIXA DE STOCK (TODOS  PRODUTOS)"
            Else
                ESTE_PRODUTO.TituloDoRelatorio = "HISTÓRICO DE BAIXA DE STOCK DE UM PRODUTO"
            End If

            ' NomeDoUsuario takes the global NOME_COMPLETO, while NomeDeUsuario holds the username
            ' stored in the row.
            ESTE_PRODUTO.NomeDoUsuario = NOME_COMPLETO
            ' The row's username is resolved to a full name through a separate query, then passed
            ' to Textos.Abreviar with 24.
            Dim NomeDoBaixante As String = Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(dalbenia.String_de_Conexao, ESTE_PRODUTO.NomeDeUsuario)
            ESTE_PRODUTO.NomeDoBaixante = Textos.Abreviar(NomeDoBaixante, 24)
            ' This runs after the header text was built, so in training mode the header keeps the
            ' developer's NIF while this property ends with the company's.
            ESTE_PRODUTO.NIFDaEmpresa = NÓS_SOMOS.Contribuinte
            ESTE_PRODUTO.TelefoneEmpresa = NÓS_SOMOS.Telefones
            ESTE_PRODUTO.ActividadeDaEmpresa = NÓS_SOMOS.ActividadeDaEmpresa
            ' Day 7 is passed with length 2, and the month number is turned into a name. The line
            ' then reads province, "AOS", day, "DE", month, "DE" and year, all uppercase except
            ' the year.
            Dim DiaDeHoje As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MesDeImpressao As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ESTE_PRODUTO.DataAssinatura = UCase(NÓS_SOMOS.Provincia) + ", AOS " + DiaDeHoje + " DE " + MesDeImpressao + " DE " & Now.Year

            ListaDeProdutosListados.Add(ESTE_PRODUTO)

        End While

        ' Returning inside Using and Try disposes the reader first, then the Finally closes the
        ' connection.
        Return ListaDeProdutosListados
        End Using
        Finally
            ' Runs whether the reading loop finishes or throws.
            Consulta1.Close()
        End Try


    End Function

End Class
