' Builds the rows of a deposit-slip report from the client movements whose code matches the given
' movement code. One query on tb01MovimentosDoCliente is read row by row. Each row becomes an
' instance of the class that joins the movement columns with the client name from Cliente, the
' company details from NAVEGANDO.NÓS_SOMOS, the current user from EU2 and a signature line dated
' from the clock. The connection and reader are opened inside the function and closed in its
' Finally block.
Imports System.Data
Imports System.Data.OleDb
Imports PelvoBex.VARIAVEIS_DE_CONEXAO
Imports Torvalor.Soldevan
Imports Lanrobex
''' <summary>
''' Each instance is one report row, and every property is a String, so the numeric and date columns
''' are stored as text.
''' </summary>
Public Class ClienteTalaoDepositoRELAT01

    Public Property NumeroOrdem As String
    Public Property CodigoEntidade As String
    Public Property CodigoMovimento As String
    Public Property CodigoCliente As String
    Public Property NomeCliente As String
    Public Property ValorDoMovimento As String
    Public Property SaldoInicial As String
    Public Property SaldoFinal As String
    Public Property EstadoDoMovimento As String
    Public Property DataMovimento As String
    Public Property DataHoraMovimento As String
    Public Property NomeDeUsuarioRegistador As String
    Public Property TipoDocumento As String
    Public Property CodigoTipoDocumento As String
    Public Property TipoMovimento As String
    Public Property CodigoDocumento As String
    Public Property CodigoDocumentoAGT As String
    Public Property NomeDaEntidade As String
    Public Property NomeDaCategoria As String
    Public Property PeriodoDoRelatorio As String

    Public Property NifDoCliente As String
    Public Property TelefoeneDoCliente As String
    Public Property EmailDoCliente As String
    Public Property DataCadastroCliente As String
    Public Property NifDaEmpresa As String
    Public Property EnderecoMoradaDaEmpresa As String
    Public Property TelefoeneDaEmpresa As String
    Public Property EmailDaEmpresa As String
    Public Property CabecalhoDoRelatorio As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuarioActual As String

    Public Property TelefonesDoCliente As String
    Public Property NomeEmpresa As String
    Public Property TituloDoRelatorio As String
    Public Property NomeDoResponsavel As String

    Public Property DataAssinatura As String
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String

    ''' <summary>
    ''' Returns the rows in reader order, or an empty list when no movement matches. Entidade50 is
    ''' used only to build the Cliente helper. A Nothing movement code is sent as an empty string.
    ''' </summary>
    Public Shared Function LISTAR_PRODUTOS(ByVal Entidade50 As String, ByVal CodigoMovimento50 As String) As List(Of ClienteTalaoDepositoRELAT01)
        Dim sqlstring As String
        Dim SQLSTRING22 As String
        Dim RoOrigen27B1 As String
        Dim RoOrigen27B2 As String
        Dim Cliente As New Cliente(dalbenia.String_de_Conexao, Entidade50)
        'Now a reader is created
        Dim drMovimento As OleDb.OleDbDataReader = Nothing
        ' Command is created
        Dim cmdMovimento As New OleDb.OleDbCommand
        Dim Conn As New OleDb.OleDbConnection

        Conn.ConnectionString = dalbenia.String_de_Conexao

        Conn.Open()
        Try

        ' The select list fixes the ordinals read below, from 0 for CodigoMovimento to 11 for
        ' CodigoDoDocumento. The first part ends with a comma, so the two parts join without a
        ' separator.
        RoOrigen27B1 = "M.CodigoMovimento, M.CodigoCliente, M.TipoEntidade, M.TipoMovimento, M.CodigoTipoDocumento, M.ValorMovimento,"
        RoOrigen27B2 = "M.DataRegistoDiario, M.DataHoraRegisto, M.NomeDeUsuario, M.SaldoInicial, M.SaldoFinal, CodigoDoDocumento"

        SQLSTRING22 = RoOrigen27B1 + RoOrigen27B2
        Dim ROOrigen27 = "tb01MovimentosDoCliente as M"
        Dim ROOrigen28 As String
        ROOrigen28 = " WHERE M.CodigoMovimento = ?"

        ' The result is "SELECT M.CodigoMovimento, … CodigoDoDocumento FROM
        ' tb01MovimentosDoCliente as M WHERE M.CodigoMovimento = ?".
        sqlstring = "SELECT " & SQLSTRING22 & " FROM " & ROOrigen27 & "" & ROOrigen28 & ""
        cmdMovimento.CommandText = sqlstring
        ' OleDb binds ? placeholders by position, not by the parameter name, so this single
        ' parameter fills the single ?.
        cmdMovimento.Parameters.AddWithValue("@CodigoMovimento", If(CodigoMovimento50, String.Empty))

        cmdMovimento.CommandType = CommandType.Text
        cmdMovimento.Connection = Conn
        drMovimento = cmdMovimento.ExecuteReader

        Dim Somirda As Double = 0.0
        Dim ListaRa As New List(Of ClienteTalaoDepositoRELAT01)
        Dim Contador As Int32 = 0
        While drMovimento.Read
            Contador = Contador + 1
            Dim Boom As New ClienteTalaoDepositoRELAT01
            ' Contador counts rows 1, 2, 3… in read order and is formatted to a length of 3. It
            ' also appears in the report title.
            Boom.NumeroOrdem = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 3)
            ' Reader values are converted implicitly to String, so a DBNull in any read column
            ' raises an InvalidCastException.
            Boom.CodigoMovimento = drMovimento(0)
            Boom.CodigoCliente = drMovimento(1)
            ' Makes one extra client lookup for each row read.
            Boom.NomeCliente = Cliente.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(Boom.CodigoCliente)
            Boom.CodigoEntidade = drMovimento(2)

            Boom.TipoMovimento = drMovimento(3)

            ' Column 4 is M.CodigoTipoDocumento, and it is stored in TipoDocumento.
            Boom.TipoDocumento = drMovimento(4)


            Boom.ValorDoMovimento = drMovimento(5)

            Boom.DataMovimento = drMovimento(6)


            Boom.DataHoraMovimento = drMovimento(7)
            Boom.NomeDeUsuarioRegistador = drMovimento(8)

            Boom.SaldoInicial = drMovimento(9)
            Boom.SaldoFinal = drMovimento(10)


            Boom.CodigoDocumento = drMovimento(11)
            Boom.CodigoDocumentoAGT = Boom.CodigoDocumento

            Boom.PeriodoDoRelatorio = "Todo tempo"


            ' The company data is the same for every row and is copied into each one, so each row
            ' carries the whole header.
            Boom.NifDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            Boom.EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            Boom.TelefoeneDaEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            Boom.EnderecoMoradaDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede

            Dim Linha_Nif As String = "NIF: " & Boom.NifDaEmpresa & vbCrLf
            Dim Linha_Endereco As String = "ENDEREÇO: " & Boom.EnderecoMoradaDaEmpresa & vbCrLf
            Dim Linha_Email As String = "EMAIL: " & Boom.EmailDaEmpresa & vbCrLf
            Dim Linha_Telefone As String = "TELEFONE: " & Boom.TelefoeneDaEmpresa

            ' Joins the four lines with CRLF after each line except the telephone line, which is
            ' last.
            Boom.CabecalhoDoRelatorio = Linha_Nif + Linha_Endereco + Linha_Email + Linha_Telefone
            Boom.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            Boom.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            Boom.NomeDeUsuarioActual = EU2.USER_NAME

            Boom.NomeDoResponsavel = EU2.NOME_COMPLETO

            Boom.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            Boom.TituloDoRelatorio = "TALÃO DE DEPÓSITO Nº " & Boom.NumeroOrdem

            ' The day is formatted to a length of 2 and the month name comes from its number. Both
            ' are taken from Now each time a row is built.
            Dim nome_do_dia_de_extenso As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MES_N As String = BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            Boom.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & nome_do_dia_de_extenso & " DE " & MES_N & " DE " & Now.Year
            Boom.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            ' The logo path is the company photo folder plus "/Logo.png".
            Boom.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ListaRa.Add(Boom)
        End While
        Return ListaRa
        Finally
            ' Runs on return or on an exception inside Try. It closes the reader before the
            ' connection.
            If drMovimento IsNot Nothing Then drMovimento.Close()
            Conn.Close()
        End Try
    End Function
End Class
