' Builds the rows of a cash-and-bank movement report, one object of this same class for each cash
' register record whose registration date falls in a given range. The constructor only keeps the
' connection string, and the listing method reuses it for its own query and for every row object
' it creates. For each register it reads the opening and day balances and asks
' GastosTotalizadorezes for that register's entry and exit totals. It then picks cash-only or
' cash-plus-bank figures, derives the closing balance and formats every amount as text. Company,
' user and signature data come from shared objects and are copied onto every row, so the report
' can read them from any item.
Imports System.Data
Imports System.Data.Oledb
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Globalization.CultureInfo
Imports Lanrobex.ConversaoPARAELIMINAR
Imports PelvoBex.GestaoDeTesouraria
Imports PelvoBex.GestaoLogicaDeVendasRectas
Imports Lanrobex
Imports PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia
Imports System.Net.Mail
Imports PelvoBex.DEFINICOES_DAS_TRANSAFRENCIAS
Imports Torvalor


''' <summary>
''' Serves both as the record bound by the report and as the loader that returns a list of such
''' records.
''' </summary>
Public Class GastosDeTesourariaRELATORIO01

    ''' <summary>
    ''' Row number in reader order, built from a counter that starts at 1.
    ''' </summary>
    Public Property Numeracao As String
    Public Property CodigoCaixa As String
    ''' <summary>
    ''' Tells the reader whether the headline totals include the bank account, set by the bank flag
    ''' of the listing method.
    ''' </summary>
    Public Property MensagemSeGerimoBanco As String
    ''' <summary>
    ''' Declared as text but filled from a DateTime, so the implicit conversion formats it with the
    ''' current culture.
    ''' </summary>
    Public Property DataRegisto As String
    Public Property DataFecho As String
    Public Property Periodo As String
    Public Property Username As String
    Public Property NomeFuncionarioAtendente As String
    Public Property NomeDoResponsavel As String
    Public Property TituloDoRelatorio As String
    Public Property CabecalhoDoRelatorio As String
    Public Property DadosDoCabecalho As String
    Public Property DataAssinatura As String
    Public Property NomeDaEmpresa As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property CaminhoLogo1 As String
    Public Property Foto As String
    Public Property ActividadeDaEmpresa As String
    Public Property NIFDaEmpresa As String
    Public Property TelefoneEmpresa As String
    Public Property ENDERECO As String
    Public Property EMAIL As String
    Public Property RodapePublicidadeJALNEVAN As String

    ''' <summary>
    ''' Headline entry value: the total of cash and bank, or cash only, depending on the bank flag.
    ''' </summary>
    Public Property ValorEntrada As Double
    Public Property ValorEntradaTexto As String

    Public Property ValorEntradaCaixaDoDia As Double
    Public Property ValorEntradaCaixaDoDiaTexto As String
    Public Property ValorEntradaBancoDoDia As Double
    Public Property ValorEntradaBancoDoDiaTexto As String


    Public Property ValorSaida As Double
    Public Property ValorSaidaTexto As String


    Public Property ValorSaidaCaixaDoDia As Double
    Public Property ValorSaidaCaixaDoDiatexto As String
    Public Property ValorSaidaBancoDoDia As Double
    Public Property ValorSaidaBancoDoDiaTexto As String

    Public Property SaldoDoDia As Double
    Public Property SaldoDoDiaTexto As String

    ''' <summary>
    ''' The Copia values always hold the per-account figures, whatever the bank flag says.
    ''' </summary>
    Public Property SaldoDoDiaCaixaCopia As Double
    Public Property SaldoDoDiaCaixaCopiaTexto As String
    Public Property SaldoDoDiaBancoCopia As Double
    Public Property SaldoDoDiaBancoCopiaTexto As String


    Public Property SaldoAnterior As Double
    Public Property SaldoAnteriorTexto As String

    Public Property SaldoAnteriorCaixaCopia As Double
    Public Property SaldoAnteriorCaixaCopiaTexto As String
    Public Property SaldoAnteriorBancoCopia As Double
    Public Property SaldoAnteriorBancoCopiaTexto As String

    ''' <summary>
    ''' Always SaldoAnterior plus SaldoDoDia, so it follows the same bank choice as those two.
    ''' </summary>
    Public Property SaldoPosterior As Double
    Public Property SaldoPosteriorTexto As String

    Public Property SaldoPosteriorCaixaCopia As Double
    Public Property SaldoPosteriorCaixaCopiaTexto As String
    Public Property SaldoPosteriorBancoCopia As Double
    Public Property SaldoPosteriorBancoCopiaTexto As String


    ''' <summary>
    ''' Connection string given to the constructor and passed on to each row object the listing
    ''' method creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns one formatted report row per register in the range, in the order the reader yields
    ''' them; an empty range gives an empty list.
    ''' </summary>
    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(Data_Inicio50 As Date, Data_Fim50 As Date,
                                                                  Mostrar_Banco50 As Boolean, MostrarMoeda50 As Boolean) As List(Of GastosDeTesourariaRELATORIO01)


        Dim Conector_Local50 As New OleDbConnection
        Dim comando_local50 As New OleDbCommand

        Conector_Local50.ConnectionString = String_de_conexao_local80
        ' Open is outside the Try, so a failed open throws before the Finally exists and there is
        ' nothing to close.
        Conector_Local50.Open()
        Try


        Dim CLAUSULA_WHERE As String
        ' BETWEEN is inclusive at both ends, and CDATE makes the comparison use date values.
        CLAUSULA_WHERE = "CDATE(DataRegistoDiario) BETWEEN ? AND ?"

        Dim WHERE_PARTE_1 As String
        Dim WHERE_PARTE_2 As String
        Dim WHERE_PARTE_3 As String
        Dim WHERE_PARTE_4 As String

        WHERE_PARTE_1 = "CodigoCaixa, DataRegistoDiario, Username, Turno,"
        WHERE_PARTE_2 = " cdate(DataFechamento), HoraAbertura, Horafechamento, SaldoInicialNaCaixa, SaldoInicialNoBanco,"
        WHERE_PARTE_3 = "EstaAberto, UsuarioFechamentoMesmo,"
        WHERE_PARTE_4 = " SaldoDoDiaNaCaixa, SaldoDoDiaNoBanco, EhCaxaCentral"

        Dim Parte_do_WHERE As String
        ' This select-list order fixes the column ordinals read in the loop, so adding or moving a
        ' column means renumbering every Get call.
        Parte_do_WHERE = WHERE_PARTE_1 & WHERE_PARTE_2 & WHERE_PARTE_3 & WHERE_PARTE_4

        Dim Sql As String
        Sql = "SELECT " & Parte_do_WHERE & " FROM tb05Caixas WHERE " & CLAUSULA_WHERE & ""

        comando_local50.CommandText = Sql
        comando_local50.CommandType = CommandType.Text
        comando_local50.Connection = Conector_Local50
        ' OleDb binds the ? markers by position and ignores these names, so the start date must be
        ' added before the end date.
        comando_local50.Parameters.Add("@DataInicio", OleDbType.Date).Value = Data_Inicio50
        comando_local50.Parameters.Add("@DataFim", OleDbType.Date).Value = Data_Fim50

        Dim MeuLEitorDeRegistos As OleDbDataReader
        MeuLEitorDeRegistos = comando_local50.ExecuteReader
        Dim OsItensDestaVenda_local10 As New List(Of GastosDeTesourariaRELATORIO01)
        Dim I As Integer = 0


        Dim SOMA_ENTRADAS As Double = 0
        Dim SOMA_SAIDAS As Double = 0
        Dim SOMA_TOTAL As Double = 0

        Dim CodigoCaixa As String
        Dim Username As String
        Dim Turno As String
        Dim HoraAbertura As String
        Dim HoraFechamento As String
        Dim SaldoInicialNaCaixa As Double
        Dim SaldoInicialNoBanco As Double
        Dim EstaAberto As Boolean
        Dim UsernameFechamento As String
        Dim SaldoDoDiaNaCaixa As Double
        Dim SaldoDoDiaNoBanco As Double
        Dim EhCaxaCentral As Boolean

        While (MeuLEitorDeRegistos.Read)
            I = I + 1
            Dim EU201 As New GastosDeTesourariaRELATORIO01(String_de_conexao_local80)

            EU201.Numeracao = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(I, 3)
            ' Each column except the closing ones is read with a typed getter, so a NULL in any of
            ' them throws and stops the whole report.
            CodigoCaixa = MeuLEitorDeRegistos.GetString(0)
            EU201.DataRegisto = MeuLEitorDeRegistos.GetDateTime(1)
            Username = MeuLEitorDeRegistos.GetString(2)
            Turno = MeuLEitorDeRegistos.GetString(3)
            ' Closing date, closing time and closing user may be NULL while a register is still
            ' open, and then become empty text.
            EU201.DataFecho = If(MeuLEitorDeRegistos.IsDBNull(4), "", CStr(MeuLEitorDeRegistos.GetDateTime(4)))
            HoraAbertura = MeuLEitorDeRegistos.GetString(5)
            HoraFechamento = If(MeuLEitorDeRegistos.IsDBNull(6), "", MeuLEitorDeRegistos.GetString(6))
            SaldoInicialNaCaixa = MeuLEitorDeRegistos.GetDouble(7)
            SaldoInicialNoBanco = MeuLEitorDeRegistos.GetDouble(8)
            EstaAberto = MeuLEitorDeRegistos.GetBoolean(9)
            UsernameFechamento = If(MeuLEitorDeRegistos.IsDBNull(10), "", MeuLEitorDeRegistos.GetString(10))
            SaldoDoDiaNaCaixa = MeuLEitorDeRegistos.GetDouble(11)
            SaldoDoDiaNoBanco = MeuLEitorDeRegistos.GetDouble(12)
            EhCaxaCentral = MeuLEitorDeRegistos.GetBoolean(13)



            '###################################################################
            '###################################################################
            '---------------TRANSFERINDO OS VALORES DA CLASSE
            '###################################################################
            '###################################################################

            EU201.SaldoAnteriorCaixaCopia = SaldoInicialNaCaixa
            ' Kept separately so the report can show cash and bank columns even when the headline
            ' figures merge them.
            EU201.SaldoAnteriorBancoCopia = SaldoInicialNoBanco

            EU201.SaldoDoDiaCaixaCopia = SaldoDoDiaNaCaixa
            EU201.SaldoDoDiaBancoCopia = SaldoDoDiaNoBanco


            Dim BrutoDaCaixa As GastosTotalizadorezes = New GastosTotalizadorezes()
            ' The instance created on the line above is replaced by the one the shared call
            ' returns. Only the register code is passed, so the method's date range does not reach
            ' these totals.
            BrutoDaCaixa = GastosTotalizadorezes.TOTALIZAR_GASTOS_POR_CAIXA(CodigoCaixa)

            EU201.ValorEntradaCaixaDoDia = BrutoDaCaixa.Valor_Entrada_Caixa
            EU201.ValorEntradaBancoDoDia = BrutoDaCaixa.Valor_Entrada_Banco


            EU201.ValorSaidaCaixaDoDia = BrutoDaCaixa.Valor_Saida_Caixa
            EU201.ValorSaidaBancoDoDia = BrutoDaCaixa.Valor_Saida_Banco


            ' Example: opening cash 1000, opening bank 500, day cash 200, day bank 300. With the
            ' bank flag this gives SaldoAnterior 1500 and SaldoDoDia 500; without it, 1000 and
            ' 200.
            If Mostrar_Banco50 = True Then
                '###################################################################
                '###################################################################
                '---------------ESTE CASO USA OS MOValorES SOMANDO CAIXA COM BANCO
                '###################################################################
                '###################################################################

                'QUANTO FICOU NO FECHAMENTO DA SUA CAIXA
                EU201.SaldoAnterior = SaldoInicialNaCaixa + SaldoInicialNoBanco
                EU201.SaldoDoDia = SaldoDoDiaNaCaixa + SaldoDoDiaNoBanco

                EU201.MensagemSeGerimoBanco = "Obs: Os valores aqui apresentados incluem as contas Caixa (45) e Banco (43)."

                EU201.ValorEntrada = BrutoDaCaixa.Valor_Entrada_Total
                EU201.ValorSaida = BrutoDaCaixa.Valor_Saida_total


            ElseIf Mostrar_Banco50 = False Then
                '###################################################################
                '###################################################################
                '---------------ESTE CASO USA OS MOValorES SOMANDO CAIXA MAS SEM O BANCO
                '###################################################################
                '###################################################################

                EU201.SaldoAnterior = SaldoInicialNaCaixa
                EU201.SaldoDoDia = SaldoDoDiaNaCaixa

                EU201.MensagemSeGerimoBanco = "Obs: Os valores aqui apresentados referem somente à conta Caixa (45)."


                EU201.ValorEntrada = BrutoDaCaixa.Valor_Entrada_Caixa
                EU201.ValorSaida = BrutoDaCaixa.Valor_Saida_Caixa

            End If

            ' Continuing the example: 1500 + 500 = 2000 with the bank, or 1000 + 200 = 1200
            ' without it.
            EU201.SaldoPosterior = EU201.SaldoAnterior + EU201.SaldoDoDia

            ' Cash 1000 + 200 = 1200 and bank 500 + 300 = 800 in the example, whatever the bank
            ' flag.
            EU201.SaldoPosteriorCaixaCopia = EU201.SaldoAnteriorCaixaCopia + EU201.SaldoDoDiaCaixaCopia
            EU201.SaldoPosteriorBancoCopia = EU201.SaldoAnteriorBancoCopia + EU201.SaldoDoDiaBancoCopia

            '###################################################################
            '###################################################################
            '---------------FIM DE TRANSFERINDO AS VARIAVEIS DA CLASSE
            '###################################################################
            '###################################################################


            Dim moeda5 As String
            ' The currency code is read again for each row from the shared currency object.
            moeda5 = NÓS_MOEDAS.CodigoMoeda
            ' Every amount goes through the same formatter with the same currency flag, code and
            ' the argument 4, so all the text columns share one style.
            EU201.ValorEntradaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(EU201.ValorEntrada, MostrarMoeda50, moeda5, 4)


            EU201.ValorEntradaCaixaDoDiaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(EU201.ValorEntradaCaixaDoDia, MostrarMoeda50, moeda5, 4)
            EU201.ValorEntradaBancoDoDiaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(EU201.ValorEntradaBancoDoDia, MostrarMoeda50, moeda5, 4)


            EU201.ValorSaidaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(EU201.ValorSaida, MostrarMoeda50, moeda5, 4)

            EU201.ValorSaidaCaixaDoDiatexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(EU201.ValorSaidaCaixaDoDia, MostrarMoeda50, moeda5, 4)
            EU201.ValorSaidaBancoDoDiaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(EU201.ValorSaidaBancoDoDia, MostrarMoeda50, moeda5, 4)

            EU201.SaldoDoDiaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(EU201.SaldoDoDia, MostrarMoeda50, moeda5, 4)
            EU201.SaldoDoDiaCaixaCopiaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(EU201.SaldoDoDiaCaixaCopia, MostrarMoeda50, moeda5, 4)

            EU201.SaldoDoDiaBancoCopiaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(EU201.SaldoDoDiaBancoCopia, MostrarMoeda50, moeda5, 4)

            EU201.SaldoAnteriorTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(EU201.SaldoAnterior, MostrarMoeda50, moeda5, 4)
            EU201.SaldoAnteriorCaixaCopiaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(EU201.SaldoAnteriorCaixaCopia, MostrarMoeda50, moeda5, 4)

            EU201.SaldoAnteriorBancoCopiaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(EU201.SaldoAnteriorBancoCopia, MostrarMoeda50, moeda5, 4)

            EU201.SaldoPosteriorTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(EU201.SaldoPosterior, MostrarMoeda50, moeda5, 4)
            EU201.SaldoPosteriorCaixaCopiaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(EU201.SaldoPosteriorCaixaCopia, MostrarMoeda50, moeda5, 4)

            EU201.SaldoPosteriorBancoCopiaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(EU201.SaldoPosteriorBancoCopia, MostrarMoeda50, moeda5, 4)

            ' The logo path and the photo folder path are copied unchanged onto each row.
            EU201.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo
            EU201.Foto = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ' Each Date is implicitly converted to text here, so the period is shown in the
            ' current culture's date format.
            EU201.Periodo = Data_Inicio50 & " - " & Data_Fim50
            EU201.NIFDaEmpresa = NÓS_SOMOS.Contribuinte
            EU201.EMAIL = NÓS_SOMOS.Email
            EU201.TelefoneEmpresa = NÓS_SOMOS.Telefones
            EU201.ENDERECO = NÓS_SOMOS.Sede
            ' Name and username come from the shared EU2 object, not from the register's own
            ' Username column.
            EU201.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO

            EU201.Username = EU2.USER_NAME
            ' Four header lines joined with line breaks; the last has no trailing break.
            Dim DadosDoCabecalho1, DadosDoCabecalho2, DadosDoCabecalho3, DadosDoCabecalho4 As String

            DadosDoCabecalho1 = "NIF: " & EU201.NIFDaEmpresa & vbNewLine
            DadosDoCabecalho2 = "ENDEREÇO: " & EU201.ENDERECO & vbNewLine
            DadosDoCabecalho3 = "EMAIL: " & EU201.EMAIL & vbNewLine
            DadosDoCabecalho4 = "TELEFONE: " & EU201.TelefoneEmpresa
            EU201.DadosDoCabecalho = DadosDoCabecalho1 & DadosDoCabecalho2 & DadosDoCabecalho3 & DadosDoCabecalho4
            EU201.NomeDaEmpresa = NÓS_SOMOS.Designacao


            ' The footer text is copied unchanged from the shared object.
            EU201.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            Dim TituloDoCabecalho1 As String
            Dim TituloDoCabecalho2 As String
            Dim TituloDoCabecalho3 As String

            TituloDoCabecalho1 = NÓS_SOMOS.Designacao() & vbCrLf & NÓS_SOMOS.ActividadeDaEmpresa & vbCrLf
            TituloDoCabecalho2 = NÓS_SOMOS.Endereco & vbCrLf & "NIF: " & NÓS_SOMOS.Contribuinte & vbCrLf
            TituloDoCabecalho3 = "Tel: " & NÓS_SOMOS.Telefones & vbCrLf & NÓS_SOMOS.Provincia & "-Angola"

            ' The whole block is uppercased, including the province with the "-Angola" suffix.
            EU201.CabecalhoDoRelatorio = UCase(TituloDoCabecalho1 & TituloDoCabecalho2 & TituloDoCabecalho3)
            ' A fixed placeholder text; no attendant name is looked up.
            EU201.NomeFuncionarioAtendente = "Indefinido na classe"
            EU201.NomeDoResponsavel = UCase(NÓS_SOMOS.Gerente)
            EU201.NIFDaEmpresa = NÓS_SOMOS.Contribuinte
            EU201.TelefoneEmpresa = NÓS_SOMOS.Telefones

            EU201.TituloDoRelatorio = "HISTÓRICO DE ENTRADA/SAÍDA DE VALORES"
            EU201.ActividadeDaEmpresa = NÓS_SOMOS.ActividadeDaEmpresa


            Dim DiA_SOMOS As String
            Dim MESAOS As String
            ' Today's day number, with a requested width of 2.
            DiA_SOMOS = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)


            ' The month name is looked up from its number.
            MESAOS = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' Uses the current clock, so the signature date is the day the report is generated,
            ' not a date from the period.
            EU201.DataAssinatura = UCase(NÓS_SOMOS.City) & ", AOS " & DiA_SOMOS & " DE " & MESAOS & " DE " & Now.Year


            ' Each row carries its own copy of the header, footer and signature values.
            OsItensDestaVenda_local10.Add(EU201)

        End While

            ' The Finally closes the connection only after the whole list has been built, so a
            ' failed column read also closes it.
            Return OsItensDestaVenda_local10
        Finally
            Conector_Local50.Close()
        End Try


    End Function


End Class
