''' <summary>
''' Builds the data for a price-table report of services. Its one shared method reads the services
''' not marked as excluded from tb011Servicos, sorted by name, and turns each row into one object of
''' this class. For each row it works out the tax and the price with tax. It also copies the same
''' company header, operator, date, signature, footer and logo path into every object, so a report
''' bound to the flat list finds all of its fields on each row. The connection is opened and closed
''' inside that one call.
''' </summary>
Public Class ServicosInventarioRELATORIO1
    ''' <summary>
    ''' Running row number as text, filled from a counter that starts at 1 for each call.
    ''' </summary>
    Public Property [Numeracao] As String

    Public Property [CodigoServico] As String
    Public Property [NomeDoServico] As String

    Public Property [EstoqueExistente] As Integer
    Public Property [PrecoSemImposto] As Double
    Public Property [ImpostoDeConsumo] As Double
    Public Property [PrecoComImposto] As Double
    Public Property [ValeIVA] As Boolean
    Public Property [ValePrecoFixo] As Boolean

    Public Property [NIF] As String
    Public Property [ENDERECO] As String
    Public Property [TELEFONE] As String
    Public Property [EnderecoDeEmail] As String

    ''' <summary>
    ''' NIF, address, email and telephone joined into one block, one item per line, for the report
    ''' header.
    ''' </summary>
    Public Property [DadosDaEmpresaParaCabecalho] As String
    Public Property [NomeDoGerente] As String
    Public Property [NomeDeUsuario] As String

    Public Property [NomeEmpresa] As String
    Public Property [NomeDoOperador] As String

    Public Property [TituloDoRelatorio] As String

    Public Property [DataAssinatura] As String

    Public Property [FotoDados] As String

    Public Property [RodapePublicidadeJALNEVAN] As String
    Public Property [NomeDoAssinante] As String
    Public Shared Function LISTAR_PRODUTOS() As List(Of ServicosInventarioRELATORIO1)
        Dim _SqlCommandText As String
        Dim _Comando As New OleDb.OleDbCommand
        Dim _Conn_ As New OleDb.OleDbConnection

        ' Open is called before the Try, so if opening fails the Finally that closes the
        ' connection is never reached.
        _Conn_.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        _Conn_.Open()
        Try

        ' The reader below reads these columns by position, so indexes 0 to 5 follow this order
        ' and must change with it.
        Dim _Campos As String = "CodigoServico, Designacao, PrecoDeVenda, ValeIva, ValePrecoFixo, TaxaDoImposto"
        Dim _Condicao As String = " where Excluido = False"

        _SqlCommandText = "SELECT " & _Campos & " FROM tb011Servicos" & _Condicao & " ORDER BY Designacao"
        _Comando.CommandText = _SqlCommandText
        _Comando.CommandType = CommandType.Text
        _Comando.Connection = _Conn_
        Dim _Registo As OleDb.OleDbDataReader = _Comando.ExecuteReader
        Dim _TotalStock As Double = 0
        Dim _G As List(Of ServicosInventarioRELATORIO1) = New List(Of ServicosInventarioRELATORIO1)

        Dim _Numeracao As Integer = 0

        While _Registo.Read

            _Numeracao += 1

            Dim _NumContadorDoContador = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(_Numeracao, 3)

            Dim _Produto As New ServicosInventarioRELATORIO1

            _Produto.Numeracao = _NumContadorDoContador
            _Produto.CodigoServico = CStr(_Registo(0))
            _Produto.NomeDoServico = CStr(_Registo(1))
            ' CStr, CDbl and CBool throw when a column holds DBNull, which ends the whole listing.
            _Produto.PrecoSemImposto = CDbl(_Registo(2))
            _Produto.ValeIVA = CBool(_Registo(3))
            _Produto.ValePrecoFixo = CBool(_Registo(4))

            ' The rate is stored as a percentage and is divided by 100 below.
            Dim _ValorDaTaxDeImposto As Double = CDbl(_Registo(5))

            ' Services without ValeIva carry no tax. For example, a price of 1000 at a rate of 14
            ' gives a tax of 140 and a price with tax of 1140, while the same service without
            ' ValeIva stays at 1000.
            If _Produto.ValeIVA = True Then
                _Produto.ImpostoDeConsumo = _Produto.PrecoSemImposto * (_ValorDaTaxDeImposto / 100)
            Else
                _Produto.ImpostoDeConsumo = 0
            End If


            _Produto.PrecoComImposto = _Produto.PrecoSemImposto + _Produto.ImpostoDeConsumo

            'COMPONDO O CABECALHOOO
            _Produto.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            _Produto.EnderecoDeEmail = NAVEGANDO.NÓS_SOMOS.Email
            _Produto.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            _Produto.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede

            Dim _NIF, _ENDERECO, _TELEFONE, _EMAIL As String

            ' Every line but the telephone ends in vbNewLine, so the block has no trailing break.
            _NIF = "NIF: " + _Produto.NIF + vbNewLine
            _ENDERECO = "ENDEREÇO: " + _Produto.ENDERECO + vbNewLine
            _EMAIL = "EMAIL: " + _Produto.EnderecoDeEmail + vbNewLine

            _TELEFONE = "TELEFONE: " + _Produto.TELEFONE

            _Produto.DadosDaEmpresaParaCabecalho = _NIF + _ENDERECO + _EMAIL + _TELEFONE


            'OPERADOR*******
            _Produto.NomeDoOperador = EU2.NOME_COMPLETO
            _Produto.NomeDeUsuario = EU2.USER_NAME

            ' NOME EMPRESA
            _Produto.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)

            ' Titulo do relatorio**********
            _Produto.TituloDoRelatorio = "TABELA DE PREÇOS DOS SERVÍÇOS"

            Dim _DiaDe2Casas As String
            Dim _MesPorExtensoComPrimeiraLetraMaiuscula As String

            ' The current date is read again for each row. It produces text such as "LUANDA, AOS
            ' 05 DE ..." with the city in upper case and the day at two digits.
            _DiaDe2Casas = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            _MesPorExtensoComPrimeiraLetraMaiuscula = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            _Produto.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & _DiaDe2Casas & " DE " & _MesPorExtensoComPrimeiraLetraMaiuscula & " DE " & Now.Year

            ' The signature is fetched with the "DCO" argument on every pass of the loop, each
            ' time using the same connection string.
            _Produto.NomeDoAssinante = Torvalor.UniversalForms.ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DCO")

            ' RODAPE:::::
            _Produto.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            _Produto.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"

            _G.Add(_Produto)

        End While

        ' With no matching rows, an empty list is returned.
        Return _G
        Finally
        ' Closes the connection whether the loop ends normally or throws.
        _Conn_.Close()
        End Try
    End Function
End Class
