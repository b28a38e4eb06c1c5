' Builds the rows for a customer account-history report from one customer's movements in
' tb01MovimentosDoCliente. LISTAR_PRODUTOS opens an OleDb connection, runs a single parameterised
' SELECT, and maps each row to a ClienteMovimentoRELATORIO. Each row object also gets the company
' header, user names, title, signing line and logo path copied onto it. The result is a flat list
' in which every record carries both the movement data and the report's page-level text.
Imports System.Data.OleDb
''' <summary>
''' Every property is String, so numeric and date columns are held as text converted when read.
''' </summary>
Public Class ClienteMovimentoRELATORIO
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
    ''' Entidade50 only affects the report title and the Lanrobex.Cliente construction.
    ''' CodigoCliente50 filters the movements, and a Nothing value is sent as an empty string.
    ''' </summary>
    Public Shared Function LISTAR_PRODUTOS(Entidade50 As String, CodigoCliente50 As String) As List(Of ClienteMovimentoRELATORIO)

        Dim ClienteOBJ As New Lanrobex.Cliente(PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Entidade50)



        Dim Conn As New OleDbConnection
        Dim CMD As New OleDbCommand
        With Conn
            .ConnectionString = dalbenia.String_de_Conexao
            .Open()
        End With
        Dim CamposTb01 As String
        Dim CamposTb02 As String

        Dim TabelasComplexa As String
        CamposTb01 = "M.CodigoMovimento, M.CodigoCliente, M.TipoEntidade, M.TipoMovimento, M.CodigoTipoDocumento, M.ValorMovimento,"
        ' CamposTb01 ends with a comma so that simple concatenation with CamposTb02 yields one
        ' valid column list of twelve fields, indexes 0 to 11.
        CamposTb02 = "M.DataRegistoDiario, M.DataHoraRegisto, M.NomeDeUsuario, M.SaldoInicial, M.SaldoFinal, CodigoDoDocumento"
        '-------UNINDO AS TABELAS ----------------------------------------------------------------------
        Dim OrderBy As String

        TabelasComplexa = "tb01MovimentosDoCliente as M"

        ' Despite the variable name, this is the WHERE filter; OleDb binds "?" markers by
        ' position, not by name.
        OrderBy = " WHERE M.CodigoCliente = ?"
        '-----COLOCANDO TODOS OS CAMPOS NA MESMA STRING-------
        Dim CamposParaMostrarNaConsulta As String = CamposTb01 + CamposTb02
        Dim SqlMontada As String = "SELECT " + CamposParaMostrarNaConsulta _
            + " FROM " + TabelasComplexa + "" + OrderBy + ""


        CMD.CommandText = SqlMontada
        CMD.CommandType = CommandType.Text
        CMD.Connection = Conn
        ' The parameter name is ignored by OleDb; only its position matters, matching the single
        ' "?" in the WHERE clause.
        CMD.Parameters.AddWithValue("@CodigoCliente", If(CodigoCliente50, ""))
        Dim Reader As OleDbDataReader = CMD.ExecuteReader
        Dim total As Double = 0
        Dim List As New List(Of ClienteMovimentoRELATORIO)
        Dim Numero As Integer = 0
        Try





        ' Rows come back in whatever order the database returns them, since the query has no ORDER
        ' BY.
        While Reader.Read


            Dim Produtos As New ClienteMovimentoRELATORIO
            With Produtos


                ' Numero starts at 0 and is incremented after each row, so the first record gets
                ' the helper's length-3 text for 0.
                .NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero, 3)






                ' The Reader indexes follow the SELECT order: 2 is TipoEntidade stored as
                ' CodigoEntidade, and 4 is CodigoTipoDocumento stored as TipoDocumento.
                .CodigoMovimento = Reader(0)
                .CodigoCliente = Reader(1)
                .CodigoEntidade = Reader(2)

                .TipoMovimento = Reader(3)
                .TipoDocumento = Reader(4)

                .ValorDoMovimento = Reader(5)
                .DataMovimento = Reader(6)
                .DataHoraMovimento = Reader(7)
                .NomeDeUsuarioRegistador = Reader(8)

                .SaldoInicial = Reader(9)
                .SaldoFinal = Reader(10)

                .CodigoDocumento = Reader(11)
                ' The AGT document code is simply a copy of the stored document code.
                .CodigoDocumentoAGT = .CodigoDocumento
                .PeriodoDoRelatorio = "Todo tempo"


                .NifDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
                .EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
                .TelefoeneDaEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones

                .EnderecoMoradaDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede

                ' The four header lines are joined with newlines, and the last line has no
                ' trailing newline.
                Dim NIf As String = "NIF: " + .NifDaEmpresa + ControlChars.NewLine
                Dim Endreço As String = "ENDEREÇO: " + .EnderecoMoradaDaEmpresa + ControlChars.NewLine
                Dim Email As String = "EMAIL: " + .EmailDaEmpresa + ControlChars.NewLine
                Dim Telefone As String = "TELEFONE: " + .TelefoeneDaEmpresa


                ' The header is rebuilt identically for every row, so the report can read it from
                ' any record.
                .CabecalhoDoRelatorio = NIf + Endreço + Email + Telefone
                .RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
                .NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
                .NomeDeUsuarioActual = EU2.USER_NAME

                .NomeDoResponsavel = EU2.NOME_COMPLETO

                .NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                ' The title uses the entity text in upper case, for example "HISTÓRICO DA CONTA
                ' CORRENTE DO " plus UCase(Entidade50).
                .TituloDoRelatorio = "HISTÓRICO DA CONTA CORRENTE DO " + UCase(Entidade50)
                Dim Dia As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
                Dim Mês As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

                ' The signing line is based on the clock at the time each row is read: province,
                ' day, month name from the helper, and year.
                .DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) + ", AOS " + Dia + " DE " + Mês + " DE " + CStr(Now.Year)

                .RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
                ' The logo path is the company photo folder plus "/Logo.png".
                .FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"

            End With
            List.Add(Produtos)
            Numero = Numero + 1
        End While
        Finally
            ' The reader is closed before its connection, including when mapping a row throws; in
            ' that case the exception propagates and no list is returned.
            Reader.Close()
            Conn.Close()
        End Try
        Return List
    End Function

End Class
