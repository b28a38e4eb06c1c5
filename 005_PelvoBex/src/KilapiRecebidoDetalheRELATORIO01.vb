' Builds the rows of a report on the payments recorded against one kilapi code. The shared
' function reads that code's payment records through OleDb and fetches the kilapi's totals and
' state once. For each payment record it creates one row that joins the payment's own value, date
' and user with kilapi-wide totals, supplier details and a signature line built from the current
' date. Per-kilapi values are therefore repeated unchanged on every row. The connection is opened
' before the Try and closed in Finally, so it is released whether the loop finishes or a
' conversion throws.
Imports Lanrobex

Public Class KilapiRecebidoDetalheRELATORIO01

    Public Property Numero As String
    Public Property CodigoDoFornecedor As String
    Public Property NomeDoFornecedor As String
    Public Property CodigoDoKilapi As String
    ''' <summary>
    ''' Filled from the fifth selected column (ValorDaPrestacao), through the local variable named
    ''' DescontoDaPrestacao.
    ''' </summary>
    Public Property ValorDaPrestacao As Double
    Public Property EstadoDaPrestacao As String
    Public Property EstadoDoKilapi As String
    Public Property ValorDoKilapi As Double


    '----TOTAIS------------------
    Public Property TotalJaPago As Double
    ''' <summary>
    ''' ValorResidual and the other totals come from the kilapi lookup, so they hold the same values
    ''' on every row of one report.
    ''' </summary>
    Public Property ValorResidual As Double
    Public Property TaxaDeJuros As Double

    '-----DATAS----------

    Public Property DataComeco As String
    ''' <summary>
    ''' DataComeco and DataTermino are both set to the row's payment date, which CStr formats with
    ''' the current culture.
    ''' </summary>
    Public Property DataTermino As String
    Public Property DataPagamento As String
    Public Property UsernameQuePagou As String
    Public Property NomeDaEmpresa As String
    Public Property NomeDoUsuario As String
    Public Property DataAssinatura As String
    Public Property TituloDoRelatorio As String
    Public Property UsernameDoSistema As String
    Public Property MoradaDoFornecedor As String
    Public Property TelefoneDoFornecedor As String
    Public Property BilheteDoFornecedor As String

    Public Property RodapePublicidadeJALNEVAN As String

#Region "LISTAR TODOS OS KILAPIS RECEBIDO"
    ''' <summary>
    ''' Returns one row per matching payment record, in reader order. When no record matches, the
    ''' list is empty, but the kilapi lookup still runs.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_KILAPI_DADOS(ByVal Codigo_do_Kilapi50 As String) As List(Of KilapiRecebidoDetalheRELATORIO01)
        Dim mkil As New Lanrobex.KIlapiRecebidoTodosDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conn.Open()
        Try
        '---------------------------------------
        Dim Campo1 As String = "CodigoKilapiRecebidoPgmto, CodigoKilapiRecebido, CodigoCaeNata,"
        Dim Campo2 As String = "CodigoFornecedor, ValorDaPrestacao, DescontoDaPrestacao,"
        Dim Campo4 As String = "DataRegistoDiario, CodigoVendaOuPS,"
        Dim Campo5 As String = "CodigoDocumentoAGT, NumeroDaPrestacao, RegistoAnulado, UsuarioMesmo"

        Dim somar_campos As String = Campo1 + Campo2 + Campo4 + Campo5
        Dim condicao As String = " where CodigoKilapiRecebido = ?"

        ' The Campo strings are joined with no separator, so each piece except the last must end
        ' with a comma. The column order here fixes the indexes read in the loop.
        cmd.CommandText = "SELECT " & somar_campos & " FROM tb08KilapiRecebidoPgmto" & condicao & ""
        cmd.CommandType = System.Data.CommandType.Text
        cmd.Connection = conn
        ' OleDb binds parameters by position, so the "?" name plays no part. A Nothing code is
        ' sent as an empty string.
        cmd.Parameters.AddWithValue("?", If(Codigo_do_Kilapi50, ""))
        Dim Valor_Recebido1 As String
        Dim Codigo_Kilapi_Recebido1 As String
        Dim Codigo_CaeNata As String
        Dim Usuario_Mesmo As String
        Dim Codigo_Fornecedor As String
        Dim Valor_da_Prestacao As Double
        Dim Data_de_Pagamento As Date
        Dim DescontoDaPrestacao As Double
        Dim CodigoDocumentoAGT As String
        Dim NumeroDaPrestacao As Integer
        Dim AnuladoORegistoDaPrestacao As String


        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader()

        '-----------BUSCAR TODOS OS DADOS DOS KILAPI ------------------
        Dim mil As New Lanrobex.KIlapiRecebidoTodosDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Fetched once before the loop. The supplier code, interest rate, totals and kilapi state
        ' on every row come from this object, not from the payment record.
        mil = mkil.BUSCAR_ESTADO_DE_UM_KILAPI(Codigo_do_Kilapi50)

        '----------------------------FIM BUSCAR KILAPI -------------------------------------------

        Dim valor_do_codigo As Integer
        Dim Lista_Clientes1 As New List(Of KilapiRecebidoDetalheRELATORIO01)
        valor_do_codigo = 0

        Dim Classe As KilapiRecebidoDetalheRELATORIO01
        While dr.Read = True

            valor_do_codigo = valor_do_codigo + 1

            ' Indexes follow the SELECT list: 4 is ValorDaPrestacao, 6 is DataRegistoDiario and 11
            ' is UsuarioMesmo. A DBNull in any read column makes its conversion throw and ends the
            ' function, but Finally still closes the connection.
            Codigo_Kilapi_Recebido1 = CStr(dr.Item(0))
            Codigo_CaeNata = CStr(dr.Item(1))
            Valor_Recebido1 = CStr(dr.Item(2))
            Codigo_Fornecedor = CStr(dr.Item(3))
            DescontoDaPrestacao = CDbl(dr.Item(4))
            Valor_da_Prestacao = CDbl(dr.Item(5))
            Data_de_Pagamento = CDate(dr.Item(6))
            Usuario_Mesmo = CStr(dr.Item(7))
            CodigoDocumentoAGT = CStr(dr.Item(8))
            NumeroDaPrestacao = CInt(dr.Item(9))
            AnuladoORegistoDaPrestacao = CStr(dr.Item(10))
            Dim Qemfez As String = CStr(dr.Item(11))

            '-----ATRIBUIR---------------------------------
            Classe = New KilapiRecebidoDetalheRELATORIO01

            ' The running counter (1 for the first record, 2 for the second) is passed together
            ' with a length of 2.
            Classe.Numero = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(valor_do_codigo, 2)
            Classe.CodigoDoFornecedor = mil.Id_Cli

            Dim mcliente As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Fornecedor")
            ' Looked up on every pass with the same Id_Cli, so name, address, tax number and
            ' phones are identical on every row.
            mcliente = mcliente.BUSCAR_UM_CLIENTE_POR_CODIGO("Fornecedor", mil.Id_Cli)
            Classe.NomeDoFornecedor = mcliente.Nome_Cliente
            Classe.MoradaDoFornecedor = mcliente.Endereco

            Classe.BilheteDoFornecedor = mcliente.Contribuinte
            ' Both phones are joined by a slash, so a blank second phone leaves the value ending
            ' in "/".
            Classe.TelefoneDoFornecedor = mcliente.Telefone1 & "/" & mcliente.Telefone2


            Classe.RodapePublicidadeJALNEVAN = "--------------"


            Classe.TaxaDeJuros = mil.Taxa_do_Juros
            Classe.ValorDoKilapi = mil.Valor_Total
            Classe.TotalJaPago = mil.Valor_ja_Pago
            Classe.ValorResidual = mil.Valor_Faltante
            Classe.EstadoDoKilapi = mil.Estado

            '----ESTADO DA PRESTACAO

            Dim valor_extenso_da_prestacao As String = "---"
            ' Every row is marked "Pago", whatever the record holds.
            Classe.EstadoDaPrestacao = "Pago"

            Classe.DataPagamento = CStr(Data_de_Pagamento)
            Classe.UsernameQuePagou = Qemfez
            Classe.ValorDaPrestacao = DescontoDaPrestacao


            Classe.DataComeco = CStr(Data_de_Pagamento)
            Classe.DataTermino = CStr(Data_de_Pagamento)

            ' Day and month are taken from Now when each row is built.
            Dim dia_d_assinatura As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim mes_DA_assinatura As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)


            Classe.NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            Classe.NomeDoUsuario = EU2.NOME_COMPLETO
            Classe.UsernameDoSistema = EU2.USER_NAME
            Classe.TituloDoRelatorio = "DESCRIÇÃO DA DÍVIDA"
            ' ZEL refers to the same object as Classe, so setting DataAssinatura through it fills
            ' the row added below. The result follows the pattern "<province>, AOS <day> DE <month
            ' name> DE <year>".
            Dim ZEL As KilapiRecebidoDetalheRELATORIO01 = Classe
            ZEL.DataAssinatura = NAVEGANDO.NÓS_SOMOS.Provincia & ", AOS " & dia_d_assinatura & " DE " & mes_DA_assinatura & " DE " & Now.Year

            Lista_Clientes1.Add(Classe)

        End While


        Return Lista_Clientes1
        Finally
            ' Runs after the Return value is set as well as on an exception, so the list is
            ' returned only after the connection has been closed.
            conn.Close()
        End Try
    End Function
#End Region

End Class
