' Loads a list of report rows for pro-forma sales, with this same class serving as both the loader
' and the row type. The constructor stores a connection string. The listing function uses it to
' read rows from tb03VendasMercadoriaProf for a date range, optionally limited to one user. For
' each row it derives totals, a status with a display colour, and a due date. It also fills the
' header, footer and signature fields that every row repeats, then returns the rows in reader
' order.
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports Torvalor
Imports Torvalor.UniversalForms
Imports Lanrobex
Public Class VendaProfRelatorioMODELO01

    Property NumeroOrdem As String
    Property CodigoVendaSige As String
    Property CodigoVendaAGT As String
    Property NomeDaEmpresa As String
    Property CodigoCliente As String
    Property NomeCliente As String
    ''' <summary>
    ''' Set by the loader as the net sale value times A1_Imposto_de_Selo divided by 100, so that
    ''' setting is read as a percentage.
    ''' </summary>
    Property ValorDoIC As Double
    Property ValorDaVendaSemIVA As Double
    Property ValorDoIVA As Double
    ''' <summary>
    ''' Derived as sale value minus commercial discount plus IVA; ValorDaVendaLiquido then subtracts
    ''' the financial discount.
    ''' </summary>
    Property ValorDaVendaComIVA As Double
    Property ValorDaVendaLiquido As Double
    Property ValorDaVendaLiquidoTexto As String
    Property ValorBanco As Double
    Property ValorCaixa As Double
    ''' <summary>
    ''' Sum of ValorCaixa and ValorBanco; ValorCliente is not included.
    ''' </summary>
    Property ValorEmDinheiro As Double
    Property ValorCliente As Double
    Property ValorDescontoCom As Double
    Property ValorDescontoFin As Double

    ''' <summary>
    ''' Holds the document state column; only the value "A" is treated as cancelled.
    ''' </summary>
    Property EstadoDeAnulado As String
    Property EstadoObservacao As String
    Property DataHoraVencimento As String
    ''' <summary>
    ''' Colour name chosen from the status, or "Black" when colour output is turned off.
    ''' </summary>
    Property CorDoEstado As String
    Property FoiEfectivado As Boolean


    Property DataDaVenda As Date
    Property DataHoraVenda As String
    Property PeriodoDoRelatorio As String
    Property NomeDoUsuarioAtendente As String
    Property NomeDeUsuario As String
    Property TituloDoRelatorio As String

    Property NomeDoResponsavel As String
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


    Property AnoFiscal As Integer

    ''' <summary>
    ''' Used to open the listing connection and to resolve full user names, and copied into every
    ''' row the loader creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(Data_Inicio50 As Date,
                                                                        Data_Fim50 As Date,
                                                                        Username50 As String,
                                                                        DiasParaVencer50 As Integer,
                                                                        OMundoEhColorido50 As Boolean) As List(Of VendaProfRelatorioMODELO01)


        Dim Connect As New OleDbConnection()
        Dim cmd As New OleDbCommand

        Connect.ConnectionString = String_de_conexao_local80
        Connect.Open()


        Dim sqlQuerry As String

        ' The dates are embedded as their default text form inside CDATE, and BETWEEN includes
        ' both ends; only the user filter uses a positional OleDb "?" parameter, and exactly one
        ' is added to match it.
        If Username50 = "Todos" Then
            sqlQuerry = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"
        Else
            sqlQuerry = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "') AND Username = ?"
            cmd.Parameters.AddWithValue("?", Username50)
        End If

        Dim querry1, querry2, querry As String

        ' The reader is read by position below, so this column order (indices 0 to 17) must match
        ' those reads; querry1 ends with a comma so the two halves join into one list.
        querry1 = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, cdate(DataRegistoDiario),"
        querry2 = "UsuarioMesmo, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo, " &
        "Hora, Minuto, EstadoDoDocumento, Segundo, CodigoDoDocumentoNoSaft, FoiEfectivada"

        querry = querry1 & querry2

        cmd.CommandText = "SELECT " & querry & " FROM tb03VendasMercadoriaProf WHERE " & sqlQuerry & ""
        cmd.CommandType = CommandType.Text
        cmd.Connection = Connect

        Dim reader As OleDbDataReader
        reader = cmd.ExecuteReader


        Dim NovoImposto, TotalDosImpostos, Desconto As Double
        Dim ValorLiquido As Double

        TotalDosImpostos = 0
        NovoImposto = 0
        ValorLiquido = 0

        Dim DataVencimento As Date

        Dim X1, X2, X3, X4 As String

        Dim Mytempnumberoflines As String
        Dim Myday, MyMonth, myyear As String


        Dim MeuLanrobex As Lanrobex.VendasDetalhesCalcula555

        Dim DataHoraVenda As String


        Dim mylist As New List(Of VendaProfRelatorioMODELO01)
        Dim contadortotal As Integer = 0

        Do While reader.Read

            ' Running counter gives each row its order number, formatted with a length argument of
            ' 3.
            contadortotal += 1
            Dim linha As New VendaProfRelatorioMODELO01(String_de_conexao_local80)

            linha.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contadortotal, 3)
            linha.CodigoVendaSige = reader(0)
            linha.CodigoCliente = reader(1)
            linha.NomeCliente = reader(2)
            linha.ValorDaVendaSemIVA = reader.GetDouble(3)
            linha.DataDaVenda = reader(4)
            linha.NomeDeUsuario = reader(5)
            linha.ValorCliente = reader.GetDouble(6)
            linha.ValorCaixa = reader.GetDouble(7)
            linha.ValorBanco = reader.GetDouble(8)
            linha.ValorDescontoCom = reader.GetDouble(9)
            linha.ValorDescontoFin = reader.GetDouble(10)
            linha.ValorDoIVA = reader(11)


            Dim ValorHORA As Integer = reader(12)
            Dim ValorMinuto As Integer = reader(13)

            linha.EstadoDeAnulado = reader(14)

            Dim Segundo As Integer = reader(15)
            linha.CodigoVendaAGT = reader(16)
            linha.FoiEfectivado = reader(17)

            linha.ValorEmDinheiro = linha.ValorCaixa + linha.ValorBanco

            ' Example: sale 1000, commercial discount 100, IVA 126 gives 1026 with IVA; a
            ' financial discount of 26 leaves a net 1000; at a rate of 1 the IC value is 10.
            Dim ValorSemDesconto As Double = linha.ValorDaVendaSemIVA - linha.ValorDescontoCom
            linha.ValorDaVendaComIVA = ValorSemDesconto + linha.ValorDoIVA
            linha.ValorDaVendaLiquido = linha.ValorDaVendaComIVA - linha.ValorDescontoFin
            linha.ValorDaVendaLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(linha.ValorDaVendaLiquido, False, "AOA", 4)

            linha.ValorDoIC = linha.ValorDaVendaLiquido * (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100)


            MeuLanrobex = New VendasDetalhesCalcula555(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, linha.CodigoVendaSige)

            Dim Total_de_IVA As Double = MeuLanrobex.Valor_Total_do_IVA


            Dim DataBase As Date = linha.DataDaVenda
            ' Example: a sale dated the 1st with 30 days falls due on the 31st.
            DataVencimento = DataBase.AddDays(DiasParaVencer50)

            ' The states are checked in order: cancelled wins over executed, and executed wins
            ' over overdue. A sale is "Vencida" only when its due date is strictly before today,
            ' so one due today is still "Em curso".
            If linha.EstadoDeAnulado <> "A" Then

                If linha.FoiEfectivado = True Then
                    linha.EstadoObservacao = "Efectivada"
                    linha.CorDoEstado = "Blue"
                Else
                    If DataVencimento < Now.Date Then
                        linha.EstadoObservacao = "Vencida"
                        linha.CorDoEstado = "Purple"
                    Else
                        linha.EstadoObservacao = "Em curso"
                        linha.CorDoEstado = "Black"
                    End If
                End If

            Else
                linha.EstadoObservacao = "Anulada"
                linha.CorDoEstado = "Red"
            End If

            ' Applied after the status branch, so the status text is kept and only the colour is
            ' overridden.
            If OMundoEhColorido50 = False Then linha.CorDoEstado = "Black"

            ' The due date is stored through the string property using its default text
            ' conversion.
            linha.DataHoraVencimento = DataVencimento

            ' Builds the sale date-time text from the date plus the separate hour, minute and
            ' second columns.
            linha.DataHoraVenda = Tempo.Criar_data_Completa_Em_TEXTO(linha.DataDaVenda, ValorHORA, ValorMinuto, Segundo)


            Dim ActividadeDaEmpresa, ENDERECO, INFEMPRESA, EMAIL, TELEFONES, NOMEEMPRESA As String
            Dim CarminhoDoLogotipo As String = ""
            Dim CarminhoDeFundo As String = ""
            Dim LegendaDoModoDeUso As String = ""

            ' UCase makes the training-mode check case-insensitive; in that mode the contact
            ' fields come from programador instead of NAVEGANDO.NÓS_SOMOS.
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then

                LegendaDoModoDeUso = AGORAMEMOLocal.Mensagem_de_Modo_de_uso

                INFEMPRESA = programador.NIF_Desenvolvedor
                EMAIL = programador.Correio_Electronico
                TELEFONES = programador.Cont_Telefonicos
                ENDERECO = programador.Endereco
                NOMEEMPRESA = UCase(programador.Nome_da_empresa_produtora)
                CarminhoDoLogotipo = Application.StartupPath & "/Logonata.png"
                CarminhoDeFundo = Application.StartupPath & "/Logonata.png"
                X2 = programador.Informacao_bancaria
            Else
                LegendaDoModoDeUso = ""
                INFEMPRESA = NAVEGANDO.NÓS_SOMOS.Contribuinte
                EMAIL = NAVEGANDO.NÓS_SOMOS.Email
                TELEFONES = NAVEGANDO.NÓS_SOMOS.Telefones
                ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede
                NOMEEMPRESA = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)

                CarminhoDoLogotipo = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                CarminhoDeFundo = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"

                Dim ContaBancariaINF As New Lanrobex.ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                ContaBancariaINF = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
                X2 = ContaBancariaINF.DadosDasContas

            End If

            linha.LegendaModoDeUso = LegendaDoModoDeUso
            linha.NIFDaEmpresa = INFEMPRESA
            linha.EmailDaEmpresa = EMAIL
            linha.DadoTelefonico = TELEFONES
            linha.EnderecoDaEmpresa = ENDERECO


            ' The header lines are joined with CR LF, and the whole block is upper-cased together.
            X1 = "NIF: " & linha.NIFDaEmpresa & Chr(13) & Chr(10)
            X2 = "ENDEREÇO: " & linha.EnderecoDaEmpresa & Chr(13) & Chr(10)
            X3 = "EMAIL: " & linha.EmailDaEmpresa & Chr(13) & Chr(10)
            X4 = "TELEFONE: " & linha.DadoTelefonico

            linha.CabecalhoDoRelatorio = UCase(X1 & X2 & X3 & X4)

            linha.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            linha.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")


            ' Company name, logo path and photo come from NAVEGANDO.NÓS_SOMOS and dalbenia in both
            ' modes.
            linha.NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            linha.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
            linha.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"


            ' A single date is shown when both ends of the range are equal; otherwise "start -
            ' end".
            If Data_Inicio50 = Data_Fim50 Then linha.PeriodoDoRelatorio = Data_Inicio50 Else linha.PeriodoDoRelatorio = Data_Inicio50 & " - " & Data_Fim50

            ' Replaces the username read from column 5 with the full name, so the earlier
            ' assignment must stay before this call.
            linha.NomeDeUsuario = Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(String_de_conexao_local80, linha.NomeDeUsuario)
            linha.NomeDoUsuarioAtendente = EU2.NOME_COMPLETO


            linha.NomeDoResponsavel = linha.NomeDoUsuarioAtendente
            ' Overwrites the NIF set from the mode branch, so the header text may show a different
            ' NIF from this field in training mode.
            linha.NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            linha.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones

            linha.TituloDoRelatorio = "HISTÓRICO DE FACTURAS PRÓ-FORMA"
            linha.ActividadeDaEmpresa = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa

            ' The signature line uses today's day (length argument 2) and month name, not the sale
            ' date.
            Mytempnumberoflines = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            MyMonth = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            linha.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", " & "AOS " & Mytempnumberoflines & " DE " & MyMonth & " DE " & Now.Year

            mylist.Add(linha)

        Loop

        Connect.Close()

        ' An empty list is returned when no rows match.
        Return mylist

    End Function

End Class
