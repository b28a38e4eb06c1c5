' Builds the rows of a report that lists the recorded payments of one debt, one row per payment
' record. The shared function opens an OleDb connection, reads the payment rows that match the
' given debt code, and fetches the debt's summary once before the loop. Each row then combines its
' own payment fields with the debt totals, the client's details, the receptor's full name and the
' company header and signature text. Rows are added in the order the reader returns them and are
' numbered by a running counter. The connection is closed only after the reader loop ends.
Imports System.Data.OleDb
Imports Lanrobex

''' <summary>
''' One report row: a few fields differ per payment, while the debt totals, client data, company
''' header, title and signature are copied identically into every row.
''' </summary>
Public Class KilapiDadoDetalheRELATORIO01

    Public Property Numero As String
    Public Property CodigoDoCliente As String
    Public Property NomeDoCliente As String

    Public Property CodigoDoKilapi As String
    Public Property ValorDaPrestacao As Double
    Public Property EstadoDaPrestacao As String
    Public Property EstadoDoKilapi As String
    Public Property ValorDoKilapi As Double
    Public Property TotalJaPago As Double
    Public Property ValorResidual As Double
    Public Property TaxaDeJuros As Double

    Public Property FotoDados As String


    Public Property DataComeco As String
    Public Property DataTermino As String
    Public Property DataPagamento As String

    ''' <summary>
    ''' Set to "Red" when the payment record is cancelled and to "Black" otherwise.
    ''' </summary>
    Public Property CorDoRegisto As String
    Public Property FoiAnulado As Boolean

    Public Property UsernameReceptor As String
    Public Property NomeDoReceptor As String

    Public Property NomeDaEmpresa As String
    Public Property NomeDoUsuario As String
    Public Property DataAssinatura As String
    Public Property TituloDoRelatorio As String

    Public Property UsernameDoSistema As String

    Public Property MoradaDoCliente As String
    Public Property TelefoneDoCliente As String
    Public Property BilheteDoCliente As String

    ''' <summary>
    ''' Filled from SIGE_InfoRodapeSIGE, which the loop assigns twice with the same value.
    ''' </summary>
    Public Property RodapePublicidadeJALNEVAN As String
    ''' <summary>
    ''' Holds the labelled NIF, ENDERECO, EMAIL and TELEFONE lines, joined with vbNewLine, for the
    ''' report header.
    ''' </summary>
    Public Property DadosDaEmpresaParaCabecalho As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    Public Property PeriodoDoRelatorio As String

    Public Property TelefoneDoCliente1 As String
    Public Property TelefoneDoCliente2 As String


    Public Property NIF As String
    Public Property ENDERECO As String
    Public Property TELEFONE As String
    Public Property EMAIL As String


    ''' <summary>
    ''' A Nothing code is sent to the query as an empty string. If no payment row matches, the debt
    ''' lookup still runs and an empty list is returned. A DBNull in any of the seven read columns
    ''' makes its CStr, CDbl, CDate, CInt or CBool conversion throw.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_KILAPI_DADOS(ByVal Codigo_do_Kilapi50 As String) As List(Of KilapiDadoDetalheRELATORIO01)
        Dim CONNECTION99 As New OleDbConnection
        Dim COMMAND99 As New OleDbCommand
        Dim SELECT_DATA99 As String
        Dim DATAREADER99 As OleDbDataReader

        CONNECTION99.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CONNECTION99.Open()

        ' The loop reads these columns by position, 0 to 6, so their order here must match the
        ' indexes used below.
        SELECT_DATA99 = "CodigoKilapiDadoPgmto, ValorDaPrestacao, DescontoDaPrestacao, DataRegistoDiario, UsernameRecebe, NumeroDaPrestacao, RegistoAnulado"

        ' OleDb binds ? placeholders by position, not by name, so this single parameter fills the
        ' only placeholder.
        COMMAND99.CommandText = "SELECT " + SELECT_DATA99 + " FROM tb08KilapiDadoPgmto" + " where CodigoKilapiDado = ?"
        COMMAND99.Parameters.AddWithValue("?", If(Codigo_do_Kilapi50, ""))
        COMMAND99.CommandType = CommandType.Text
        COMMAND99.Connection = CONNECTION99
        DATAREADER99 = COMMAND99.ExecuteReader

        Dim BuscadorDeKilapi As New KIlapiDadoTodosDetalhesKKKKKK(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim DadosDoKilapi As New KIlapiDadoTodosDetalhesKKKKKK(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The debt summary is fetched once for all rows. Its client id, interest rate, totals and
        ' state are copied into every row.
        DadosDoKilapi = BuscadorDeKilapi.BUSCAR_ESTADO_DE_UM_KILAPI(Codigo_do_Kilapi50)

        Dim ListaDeKilapiDadoDetalheRELATORIO01 As New List(Of KilapiDadoDetalheRELATORIO01)()

        Dim ContadorDeLinhas As Integer = 0
        Dim CodigoKilapiDadoPgmto As String
        Dim ValorDaPrestacao As Double
        Dim DescontoDaPrestacao As Double
        Dim DataRegistoDiario As Date

        Dim NumeroDaPrestacao As Integer
        Dim RegistoAnulado As Boolean
        Dim Estado_alteracao As String
        Dim BuscarCliente As Cliente
        Dim Cliennt As Cliente

        While DATAREADER99.Read
            ' The counter is incremented before use, so the first row gets 1 and the third row
            ' gets 3, each converted with a length of 2.
            ContadorDeLinhas = ContadorDeLinhas + 1
            CodigoKilapiDadoPgmto = CStr(DATAREADER99(0))
            ValorDaPrestacao = CDbl(DATAREADER99(1))
            DescontoDaPrestacao = CDbl(DATAREADER99(2))
            ' The date is later stored with CStr, so DataPagamento follows the current culture's
            ' date format.
            DataRegistoDiario = CDate(DATAREADER99(3))
            NumeroDaPrestacao = CInt(DATAREADER99(5))
            RegistoAnulado = CBool(DATAREADER99(6))

            Dim KilapiDadoDetalheRELATORIO01 As New KilapiDadoDetalheRELATORIO01()
            KilapiDadoDetalheRELATORIO01.UsernameReceptor = CStr(DATAREADER99(4))
            KilapiDadoDetalheRELATORIO01.FoiAnulado = RegistoAnulado
            If RegistoAnulado = True Then
                KilapiDadoDetalheRELATORIO01.CorDoRegisto = "Red"
            Else
                KilapiDadoDetalheRELATORIO01.CorDoRegisto = "Black"
            End If
            'INTEIRO EM STRING COM COMPRIMENTO  
            KilapiDadoDetalheRELATORIO01.Numero = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ContadorDeLinhas, 2)
            KilapiDadoDetalheRELATORIO01.CodigoDoCliente = DadosDoKilapi.Id_Cli

            BuscarCliente = New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
            Cliennt = New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
            ' The client is fetched again on every row. All rows get the same client because
            ' Id_Cli comes from the single debt lookup.
            Cliennt = BuscarCliente.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", DadosDoKilapi.Id_Cli)
            KilapiDadoDetalheRELATORIO01.NomeDoCliente = Cliennt.Nome_Cliente

            KilapiDadoDetalheRELATORIO01.MoradaDoCliente = Cliennt.Endereco
            KilapiDadoDetalheRELATORIO01.BilheteDoCliente = Cliennt.Contribuinte
            ' The two phones are joined with a slash even when one is empty, e.g. Telefone1 "222"
            ' with an empty Telefone2 gives "222/".
            KilapiDadoDetalheRELATORIO01.TelefoneDoCliente = Cliennt.Telefone1 + "/" + Cliennt.Telefone2
            KilapiDadoDetalheRELATORIO01.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            KilapiDadoDetalheRELATORIO01.TaxaDeJuros = DadosDoKilapi.Taxa_do_Juros
            KilapiDadoDetalheRELATORIO01.ValorDoKilapi = DadosDoKilapi.Valor_Total
            KilapiDadoDetalheRELATORIO01.TotalJaPago = DadosDoKilapi.Valor_ja_Pago
            KilapiDadoDetalheRELATORIO01.ValorResidual = DadosDoKilapi.Valor_Faltante
            KilapiDadoDetalheRELATORIO01.EstadoDoKilapi = DadosDoKilapi.Estado
            Estado_alteracao = "---"
            ' Every row is marked "Pago", cancelled ones included. A cancellation shows only
            ' through FoiAnulado and the red colour.
            KilapiDadoDetalheRELATORIO01.EstadoDaPrestacao = "Pago"
            KilapiDadoDetalheRELATORIO01.DataPagamento = CStr(DataRegistoDiario)

            ' The receptor's full name is looked up on each row from the username read at column
            ' 4.
            KilapiDadoDetalheRELATORIO01.NomeDoReceptor = Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, KilapiDadoDetalheRELATORIO01.UsernameReceptor)
            KilapiDadoDetalheRELATORIO01.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            KilapiDadoDetalheRELATORIO01.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            KilapiDadoDetalheRELATORIO01.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            KilapiDadoDetalheRELATORIO01.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede

            Dim NIFSTRING As String = "NIF: " + KilapiDadoDetalheRELATORIO01.NIF + vbNewLine
            Dim ENDERECO_STRING As String = "ENDEREÇO: " + KilapiDadoDetalheRELATORIO01.ENDERECO + vbNewLine
            Dim EMAIL_STRING As String = "EMAIL: " + KilapiDadoDetalheRELATORIO01.EMAIL + vbNewLine
            Dim TELEFONE_STRING As String = "TELEFONE: " + KilapiDadoDetalheRELATORIO01.TELEFONE

            KilapiDadoDetalheRELATORIO01.DadosDaEmpresaParaCabecalho = NIFSTRING + ENDERECO_STRING + EMAIL_STRING + TELEFONE_STRING
            KilapiDadoDetalheRELATORIO01.ValorDaPrestacao = ValorDaPrestacao
            KilapiDadoDetalheRELATORIO01.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            ' The signature date uses Now when each row is built, so the day, month name and year
            ' come from the current clock, not from the payment date.
            Dim DIAA_STR As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MES_str As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            KilapiDadoDetalheRELATORIO01.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            ' The current user's full name and username come from EU2, the same for every row.
            KilapiDadoDetalheRELATORIO01.NomeDoUsuario = EU2.NOME_COMPLETO
            KilapiDadoDetalheRELATORIO01.UsernameDoSistema = EU2.USER_NAME
            KilapiDadoDetalheRELATORIO01.TituloDoRelatorio = "DETALHES DE LIQUIDAÇÃO DE UMA DÍVIDA"
            ' The result is an uppercased string in the form "<city>, AOS <day> DE <month> DE
            ' <year>".
            KilapiDadoDetalheRELATORIO01.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City & ", AOS " & DIAA_STR & " DE " & MES_str & " DE " & CStr(Now.Year))

            ' The logo path is the company photo folder with "/Logo.png" appended.
            KilapiDadoDetalheRELATORIO01.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"


            ListaDeKilapiDadoDetalheRELATORIO01.Add(KilapiDadoDetalheRELATORIO01)
        End While
            ' The connection is closed only after the reader loop finishes, because the reader
            ' needs the open connection while rows are being read.
            CONNECTION99.Close()
            Return ListaDeKilapiDadoDetalheRELATORIO01
    End Function
End Class
