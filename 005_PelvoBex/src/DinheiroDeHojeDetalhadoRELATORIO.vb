' Builds the rows of a per-user daily cash summary report from an OLE DB database. The class is
' both the row type and the loader. An instance created with a connection string runs
' LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1, which reads each record in tb05CaixasIndividual for
' one date and turns it into a new instance of the same class. For each record it calls
' BUSCAR_DINHEIRO_RECEBIDO_HOJE to total that user's ValorCaixa in tb08Gastos for the same date,
' derives the final balance from it, and copies company and signature data onto the row. The
' connection string given to the constructor is passed to every row and used by both queries.
Imports Torvalor.Disco
Imports Torvalor.Converter
Imports Torvalor.Alerta
Imports Torvalor.UniversalForms
Imports System
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Torvalor.Soldevan
Imports Lanrobex.programador
Public Class DinheiroDeHojeDetalhadoRELATORIO
    ''' <summary>
    ''' NumeroOrdem holds the row's position in the listing, counted from 1 in the order the reader
    ''' returns records.
    ''' </summary>
    Property NumeroOrdem As String
    Property CodigoCaixa As String
    Property CodigoCaixaIndividual As String
    Property NomeDoFuncionario As String
    Property NomeDoTurno As String

    Property ValorCaixa As Double
    Property ValorBanco As Double
    Property ValorCliente As Double

    ''' <summary>
    ''' The listing fills these three values. The first is ValorInicial, the second is ValorInicial
    ''' plus the money received that day, and the third is the money received alone, each rounded to
    ''' 2 decimals.
    ''' </summary>
    Property SaldoInicialCaixa As Double
    Property SaldoFinalCaixa As Double
    Property SaldoDoDiaCaixa As Double


    ''' <summary>
    ''' Text forms of the three cash figures above, produced by COLOCAR_NO_FORMATO_CLIENTE with the
    ''' "AOA" code.
    ''' </summary>
    Property SaldoInicialCaixaTexto As String
    Property SaldoFinalCaixaTexto As String
    Property SaldoDoDiaCaixaTexto As String

    Property SaldoInicialBanco As Double
    Property SaldoFinalBanco As Double
    Property SaldoDoDiaBanco As Double


    Property SaldoInicialBancoTexto As String
    Property SaldoFinalBancoTexto As String
    Property SaldoDoDiaBancoTexto As String

    Property SaldoInicialTotal As Double
    Property SaldoFinalTotal As Double
    Property SaldoDoDiaTotal As Double


    Property SaldoInicialTotalTexto As String
    Property SaldoFinalTotalTexto As String
    Property SaldoDoDiaTotalTexto As String

    Property DataRegistoDiarioTexto As String
    Property NomeDeUsuario As String

    ''' <summary>
    ''' Report header, footer and signature fields. The listing copies the same company data onto
    ''' every row, so each row carries its own copy.
    ''' </summary>
    Property NomeEmpresa As String
    Property NomeDoUsuario As String
    Property TituloDoRelatorio As String
    Property NomeDoResponsavel As String
    Property DataAssinatura As String
    Property CaminhoLogo1 As String
    Property FotoDados As String
    Property InfoCertificadoAGT As String
    Property LegendaModoDeUso As String
    Property CabecalhoDoRelatorio As String
    Property AnoFiscal As Integer
    Property NIFDaEmpresa As String
    Property EnderecoDaEmpresa As String
    Property DadoTelefonico As String
    Property EmailDaEmpresa As String
    Property RodapePublicidadeJALNEVAN As String
    Property ApelidoDoIC As String




    ''' <summary>
    ''' Set only by the constructor and read by both query methods to open their connections.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Returns one row per tb05CaixasIndividual record dated Data_Inicio50. If the query returns no
    ''' records, the result is an empty list rather than Nothing.
    ''' </summary>
    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1(ByVal Data_Inicio50 As Date, ByVal Username50 As String) As List(Of DinheiroDeHojeDetalhadoRELATORIO)
        Dim condicao_usuario As String = ""

        If UCase(Username50) <> "TODOS" Then
            condicao_usuario = " AND UsuarioMesmo = ?"
        End If


        Dim GV As Lanrobex.VendasOuPsDoUsuario = New Lanrobex.VendasOuPsDoUsuario(String_de_conexao_local80)
        Dim cn As OleDbConnection
        Dim cm As OleDbCommand

        Dim sql_customers As String

        cn = New OleDbConnection
        cm = New OleDbCommand

        cn.ConnectionString = String_de_conexao_local80
        ' The connection is opened before the Try, so a failure to open is thrown without reaching
        ' the Finally.
        cn.Open()
        Try

        Dim row_to_fetch As String

        ' The date is written into the SQL as text and both sides go through CDATE. The match
        ' therefore relies on CDATE reading the text produced by the date's string conversion.
        Dim condicao_abertura_fecho = "CDATE(DataRegistoDiario) = CDATE('" & Data_Inicio50 & "')" & condicao_usuario


        row_to_fetch = "CodigoCaixa, CodigoCaixaIndividual, DataRegistoDiario, Username, ValorInicial, ValorFinal"



        sql_customers = "SELECT " & row_to_fetch & " FROM tb05CaixasIndividual WHERE " & condicao_abertura_fecho & ""


        cm.CommandText = sql_customers
        cm.CommandType = CommandType.Text
        cm.Connection = cn

        If condicao_usuario <> "" Then
            ' OLE DB binds "?" placeholders by position, so the name given here is not matched.
            ' This value fills the single "?" from condicao_usuario, and a Nothing name is sent as
            ' an empty string.
            cm.Parameters.AddWithValue("@UsuarioMesmo", If(Username50, ""))
        End If

        Dim dr As OleDbDataReader = cm.ExecuteReader

        Dim LDC As List(Of DinheiroDeHojeDetalhadoRELATORIO) = New List(Of DinheiroDeHojeDetalhadoRELATORIO)

        Dim contador = 0
        Dim dinheiro_recebido_hoje As Double
        Dim ValorInicial As Double
        Dim ValorFinal As Double
        Dim saldo_final_depois_da_venda_hoje As Double

        Dim CabecalhoDoRelatorio As String
        Dim NIF_DA_EMPRESA As String
        Dim ENDERECO_DA_EMPRESA As String
        Dim EMAIL_DA_EMPRESA As String
        Dim TELEFONE_DA_EMPRESA As String
        Dim NOME_EMPRESA As String
        Dim DATA_DA_ASSINATURA_DIA As String
        Dim DATA_DA_ASSINATURA_MÊS As String
        Dim DinheiroDeHojeDetalhadoRELATORIO1 As DinheiroDeHojeDetalhadoRELATORIO

        Dim LegendaModoDeUso As String
        Dim CAMINHO_COMPLETO_FILE_LOGO_NO_SERVIDOR As String
        Dim CAMINHO_COMPLETO_FILE_FUNDO_NO_SERVIDOR As String

        Do While dr.Read

            DinheiroDeHojeDetalhadoRELATORIO1 = New DinheiroDeHojeDetalhadoRELATORIO(String_de_conexao_local80)

            contador = contador + 1
            ' The counter starts at 1 for the first record read and is passed with a length of 2.
            DinheiroDeHojeDetalhadoRELATORIO1.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)
            DinheiroDeHojeDetalhadoRELATORIO1.CodigoCaixa = dr.Item(0)
            DinheiroDeHojeDetalhadoRELATORIO1.CodigoCaixaIndividual = dr.Item(1)

            DinheiroDeHojeDetalhadoRELATORIO1.DataRegistoDiarioTexto = dr.Item(2)
            DinheiroDeHojeDetalhadoRELATORIO1.NomeDeUsuario = dr.Item(3)

            ' A null ValorInicial fails the implicit conversion to Double and aborts the whole
            ' listing. A null ValorFinal reads as 0.
            ValorInicial = dr.Item(4) : ValorFinal = If(IsDBNull(dr.Item(5)), 0, dr.Item(5))
            dinheiro_recebido_hoje = BUSCAR_DINHEIRO_RECEBIDO_HOJE(Data_Inicio50, DinheiroDeHojeDetalhadoRELATORIO1.NomeDeUsuario)

            ' Example: a ValorInicial of 1000 plus 250.5 received gives a SaldoFinalCaixa of
            ' 1250.5 and a SaldoDoDiaCaixa of 250.5.
            saldo_final_depois_da_venda_hoje = dinheiro_recebido_hoje + ValorInicial

            DinheiroDeHojeDetalhadoRELATORIO1.SaldoInicialCaixa = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(ValorInicial, 2)
            DinheiroDeHojeDetalhadoRELATORIO1.SaldoFinalCaixa = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(saldo_final_depois_da_venda_hoje, 2)
            DinheiroDeHojeDetalhadoRELATORIO1.SaldoDoDiaCaixa = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(dinheiro_recebido_hoje, 2)

            DinheiroDeHojeDetalhadoRELATORIO1.SaldoInicialCaixaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(DinheiroDeHojeDetalhadoRELATORIO1.SaldoInicialCaixa, False, "AOA", 4)
            DinheiroDeHojeDetalhadoRELATORIO1.SaldoFinalCaixaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(DinheiroDeHojeDetalhadoRELATORIO1.SaldoFinalCaixa, False, "AOA", 4)
            DinheiroDeHojeDetalhadoRELATORIO1.SaldoDoDiaCaixaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(DinheiroDeHojeDetalhadoRELATORIO1.SaldoDoDiaCaixa, False, "AOA", 4)


            '*****************************************************************************************INFO_JALNEVAN***********************************************************
            DinheiroDeHojeDetalhadoRELATORIO1.RodapePublicidadeJALNEVAN = Lanrobex.programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN

            DinheiroDeHojeDetalhadoRELATORIO1.NomeDoResponsavel = NOME_COMPLETO


            '*****************************************************************************************INFO_JALNEVAN***********************************************************

            NIF_DA_EMPRESA = ""
            ENDERECO_DA_EMPRESA = ""
            NOME_EMPRESA = ""
            CAMINHO_COMPLETO_FILE_LOGO_NO_SERVIDOR = ""
            CAMINHO_COMPLETO_FILE_FUNDO_NO_SERVIDOR = ""

            TELEFONE_DA_EMPRESA = ""
            EMAIL_DA_EMPRESA = ""

            LegendaModoDeUso = ""
            LegendaModoDeUso = ""

            NIF_DA_EMPRESA = NÓS_SOMOS.Contribuinte
            EMAIL_DA_EMPRESA = NÓS_SOMOS.Email
            TELEFONE_DA_EMPRESA = NÓS_SOMOS.Telefones
            ENDERECO_DA_EMPRESA = NÓS_SOMOS.Sede
            NOME_EMPRESA = UCase(NÓS_SOMOS.Designacao)

            CAMINHO_COMPLETO_FILE_LOGO_NO_SERVIDOR = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            CAMINHO_COMPLETO_FILE_FUNDO_NO_SERVIDOR = dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"

            DinheiroDeHojeDetalhadoRELATORIO1.LegendaModoDeUso = LegendaModoDeUso

            DinheiroDeHojeDetalhadoRELATORIO1.NIFDaEmpresa = NIF_DA_EMPRESA
            DinheiroDeHojeDetalhadoRELATORIO1.EmailDaEmpresa = EMAIL_DA_EMPRESA
            DinheiroDeHojeDetalhadoRELATORIO1.DadoTelefonico = TELEFONE_DA_EMPRESA
            DinheiroDeHojeDetalhadoRELATORIO1.EnderecoDaEmpresa = ENDERECO_DA_EMPRESA


            DinheiroDeHojeDetalhadoRELATORIO1.RodapePublicidadeJALNEVAN = DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            ' InfoCertificadoAGT receives the same footer text as RodapePublicidadeJALNEVAN.
            DinheiroDeHojeDetalhadoRELATORIO1.InfoCertificadoAGT = DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()

            DinheiroDeHojeDetalhadoRELATORIO1.NomeEmpresa = UCase(NÓS_SOMOS.Designacao)


            DinheiroDeHojeDetalhadoRELATORIO1.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo
            DinheiroDeHojeDetalhadoRELATORIO1.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            ' This runs one lookup per row and uses dalbenia.String_de_Conexao, not the connection
            ' string passed to this class.
            DinheiroDeHojeDetalhadoRELATORIO1.NomeDoFuncionario = UCase(Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(dalbenia.String_de_Conexao, DinheiroDeHojeDetalhadoRELATORIO1.NomeDeUsuario))

            ' The header joins the four company fields with line breaks and is then upper-cased as
            ' a whole, values included.
            CabecalhoDoRelatorio = "NIF: " & DinheiroDeHojeDetalhadoRELATORIO1.NIFDaEmpresa & vbNewLine & "ENDEREÇO: " & DinheiroDeHojeDetalhadoRELATORIO1.EnderecoDaEmpresa & vbNewLine & "EMAIL: " & DinheiroDeHojeDetalhadoRELATORIO1.EmailDaEmpresa & vbNewLine & "TELEFONE: " & DinheiroDeHojeDetalhadoRELATORIO1.DadoTelefonico
            DinheiroDeHojeDetalhadoRELATORIO1.CabecalhoDoRelatorio = UCase(CabecalhoDoRelatorio)
            ' The title uses the record's own date text as read from DataRegistoDiario, not
            ' Data_Inicio50.
            DinheiroDeHojeDetalhadoRELATORIO1.TituloDoRelatorio = "RESUMO DE CAIXA DE " & DinheiroDeHojeDetalhadoRELATORIO1.DataRegistoDiarioTexto

            '!PREPARANDO PARA ASSINATURA:
            DATA_DA_ASSINATURA_DIA = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            DATA_DA_ASSINATURA_MÊS = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            ' The result has the form "CITY, AOS dd DE month DE year", with the city upper-cased.
            DinheiroDeHojeDetalhadoRELATORIO1.DataAssinatura = UCase(NÓS_SOMOS.City) & ", AOS " & DATA_DA_ASSINATURA_DIA & " DE " & DATA_DA_ASSINATURA_MÊS & " DE " & Now.Year


            LDC.Add(DinheiroDeHojeDetalhadoRELATORIO1)

        Loop
        ' The list is returned from inside the Try, and the Finally still closes the connection
        ' before the caller receives it.
        Return LDC
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Sums ValorCaixa from tb08Gastos for one user on one date. No matching rows gives 0. A
    ''' null ValorCaixa counts as 0, and any exception is passed on to the caller.
    ''' </summary>
    Public Function BUSCAR_DINHEIRO_RECEBIDO_HOJE(ByVal Data_Inicio50 As Date, ByVal UsuarioMesmo50 As String) As Double

        Try


            Dim GV As Lanrobex.VendasOuPsDoUsuario = New Lanrobex.VendasOuPsDoUsuario(String_de_conexao_local80)
            Dim cn As OleDbConnection
            Dim cm As OleDbCommand

            Dim sql_customers As String

            cn = New OleDbConnection
            cm = New OleDbCommand

            cn.ConnectionString = String_de_conexao_local80
            ' The connection opens before the inner Try, so a failure to open skips that Finally
            ' and reaches the outer Catch.
            cn.Open()
            Try

            Dim row_to_fetch As String

            Dim condicao_abertura_fecho = "CDATE(DataRegistoDiario) = CDATE('" & Data_Inicio50 & "')" & " AND UsuarioMesmo = ?"


            row_to_fetch = "ValorCaixa"

            sql_customers = "SELECT " & row_to_fetch & " FROM tb08Gastos WHERE " & condicao_abertura_fecho & ""


            cm.CommandText = sql_customers
            cm.CommandType = CommandType.Text
            cm.Connection = cn
            ' This value fills the one positional "?", so the parameter name plays no part, and a
            ' Nothing user is sent as an empty string.
            cm.Parameters.AddWithValue("@UsuarioMesmo", If(UsuarioMesmo50, ""))

            Dim dr As OleDbDataReader = cm.ExecuteReader
            Dim Soma As Double = 0
            Dim dado As Double
            Do While dr.Read

                dado = If(IsDBNull(dr.Item(0)), 0, dr.Item(0))

                ' Example: ValorCaixa values of 100, null and 50.25 add up to 150.25.
                Soma = Soma + dado
            Loop

            Return Soma
            Finally
                ' This runs on a normal return as well as on a query or read error, so the
                ' connection is closed before the outer Catch rethrows.
                cn.Close()
            End Try
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
