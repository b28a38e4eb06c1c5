''' <summary>
''' Builds print-ready rows for a report of asset exits: LISTAR_PRODUTOS queries the exit-detail and
''' exit tables and turns each result row into a new instance of this same class. Each instance
''' holds a few columns from its row plus report-wide data repeated on every row: company identity
''' from NAVEGANDO.NÓS_SOMOS, user names from EU2, the title, a signature date, the footer and a
''' logo path. The instance the method runs on keeps the running row count in its own NumeroOrdem.
''' </summary>
Public Class ImprimirBemSAIDAS


    Public Property NumeroOrdem As String
    Public Property CodigoImobilizado As String
    Public Property CodigoImobilizadoManual As String
    Public Property NomeImobilizado As String
    Public Property MundoEhColorido As Boolean
    Public Property CorDoRegisto As String
    Public Property EstadoImobobilizado As String
    Public Property DataRegisto As Date
    Public Property DataRegistoTexto As String
    Public Property EstoqueActual As Integer
    Public Property EstoqueActualTexto As String
    Public Property NifdaEmpresa As String
    Public Property EnderecoEmpresa As String
    Public Property TelefoneEmpresa As String
    Public Property EmailEmpresa As String
    Public Property CabecalhoDoRelatorio As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    Public Property NomeEmpresa As String
    Public Property NomeDoUtilizador As String
    Public Property TituloDoRelatorio As String
    Public Property AssinaturaDoResponsavel As String
    Public Property DataAssinatura As String
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property CodigoCategoriaImobilizado As String
    Public Property CodigoTipoImobilizado As String





    Function LISTAR_PRODUTOS(Ordenar_por50 As String, Ordem50 As String, Modelo_para_o_pogramador50 As String, OMundoEhColorido50 As Boolean, SoQueroExcluidosPT50 As String) As List(Of ImprimirBemSAIDAS)
        Dim ApelidoDaMoeda As String = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda
        Dim Ordenar_por As String = "S.Numeracao"
        Dim Ordem As String = ""


        Dim Filtrar_por As String = " WHERE S.Excluido = False" 'Excluído (Só Eliminado). Apagado (Eliminado Definitivamente)

        Dim TextoDoCabecalhoDoRelatorio As String = "LISTAGEM DE PRODUTOS"

        ' The comparison ignores case through UCase, so "sim" or "Sim" switch to rows flagged
        ' deleted and the inactive title; any other value keeps active rows only.
        If UCase(SoQueroExcluidosPT50) = "SIM" Then
            Filtrar_por = " WHERE S.Excluido = True"
            TextoDoCabecalhoDoRelatorio = "LISTAGEM DE PRODUTOS (INACTIVOS)"
        End If


        ' With the fixed column and the empty direction this yields " ORDER BY S.Numeracao ", so
        ' rows come back in ascending order of that column.
        Dim ordenacao = " ORDER BY " & Ordenar_por & " " & Ordem
        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        con.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' The connection is opened before Try, so a failed Open propagates without reaching
        ' Finally; once open, Finally closes it on return or on any exception while reading.
        con.Open()
        Try

        Dim reader As OleDb.OleDbDataReader
        Dim selecao0 = "S.CodigoSaidaImobilizadoNasSaidas, S.CodigoDepartamentoNasSaidas, S.UsernameEntrega,"
        Dim selecao1 = "S.CodigoSaidaImobilizadoDetalhe, S.Quantidade,"
        Dim selecao2 = "I.CodigoSaidaImobilizado, I.DataSaidaImobilizado, I.DataHoraSaidaImobilizado, I.EstadoDaSaida"
        Dim selecao3 = ""
        Dim selecao = selecao0 & selecao1 & selecao2 & selecao3
        Dim selecao_e_condicao_e_ordenacao As String
        ' Both tables are listed side by side in FROM, so this equality in WHERE is what pairs
        ' each detail row with its exit header; the deleted filter comes first and the ordering
        ' last.
        selecao_e_condicao_e_ordenacao = Filtrar_por & " AND S.CodigoSaidaImobilizadoNasSaidas = I.CodigoSaidaImobilizado" & ordenacao

        ' The assembled text reads "SELECT <columns> FROM tb06ImobilizadoSaidaDetalhes as S,
        ' tb06ImobilizadoSaida as I WHERE S.Excluido = False AND S.CodigoSaidaImobilizadoNasSaidas
        ' = I.CodigoSaidaImobilizado ORDER BY S.Numeracao ".
        Dim SQL_para_DadosDaTabela As String = _
            "SELECT " & selecao & " FROM " & _
            "tb06ImobilizadoSaidaDetalhes as S, " & _
            "tb06ImobilizadoSaida as I" & _
            selecao_e_condicao_e_ordenacao & ""


        cmd.CommandText = SQL_para_DadosDaTabela
        cmd.CommandType = CommandType.Text
        cmd.Connection = con

        reader = cmd.ExecuteReader()
        Dim ContadorDosProdutosEncontrados As Double = 0
        Dim LISTA_DE_PRODUTOS As New List(Of ImprimirBemSAIDAS)
        Dim loopCounter50 As Integer = 0
        ' Restarted on every call, so a second listing on the same instance numbers from one again.
        NumeroOrdem = 0
        While reader.Read()
            'O "NumeroOrdem" deve ser incrementado aqui
            NumeroOrdem = NumeroOrdem + 1

            Dim objImobilizado As New ImprimirBemSAIDAS

            ' The running count goes to the formatting helper with a length of 3, so each row
            ' keeps its own position text apart from the shared counter.
            objImobilizado.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroOrdem, 3)
            ' Columns are read by position in the SELECT list: 0 is the exit code, 1 the
            ' department code, 2 the delivering username and 3 the detail code, stored into these
            ' properties as they stand. A DBNull in any of them cannot be converted to String and
            ' raises an exception.
            objImobilizado.CodigoTipoImobilizado = reader(0)
            objImobilizado.CodigoCategoriaImobilizado = reader(1)
            objImobilizado.CodigoImobilizado = reader(2)
            objImobilizado.NomeImobilizado = reader(3)


            objImobilizado.MundoEhColorido = OMundoEhColorido50
            'Define os dados da empresa
            objImobilizado.NifdaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            objImobilizado.EmailEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            objImobilizado.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            objImobilizado.EnderecoEmpresa = NAVEGANDO.NÓS_SOMOS.Sede

            'Define o cabeçalho do relatório
            Dim Linha1 As String = "NIF: " & objImobilizado.NifdaEmpresa & vbNewLine
            Dim Linha2 As String = "ENDEREÇO: " & objImobilizado.EnderecoEmpresa & vbNewLine
            Dim Linha3 As String = "EMAIL: " & objImobilizado.EmailEmpresa & vbNewLine
            Dim Linha4 As String = "TELEFONE: " & objImobilizado.TelefoneEmpresa

            ' Four lines, NIF, address, email and phone, joined by vbNewLine, with no break after
            ' the phone.
            objImobilizado.CabecalhoDoRelatorio = Linha1 & Linha2 & Linha3 & Linha4

            'Define a relação Nome VS UserNameDoUtilizador:
            objImobilizado.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            objImobilizado.NomeDeUsuario = EU2.USER_NAME

            'Define Assinatura do responsável
            objImobilizado.AssinaturaDoResponsavel = "---"
            ' Both the signature and NomeDoUtilizador get the "---" text, not the logged-in name
            ' set just above.
            objImobilizado.NomeDoUtilizador = objImobilizado.AssinaturaDoResponsavel

            'Define Dados da empresa
            objImobilizado.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)

            'Define o titulo do Relatório
            objImobilizado.TituloDoRelatorio = TextoDoCabecalhoDoRelatorio

            'Define a Data de Assinatura
            Dim Dia As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim Mes As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' Built from the clock on each row: province upper-cased, day from the helper with
            ' length 2, month name looked up from its number, then the year, as "<PROVINCIA>, AOS
            ' <dia> DE <mês> DE <ano>".
            objImobilizado.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & Dia & " DE " & Mes & " DE " & Now.Year

            'Define o Rodapé do Relatório
            objImobilizado.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            'Define o logótipo da empresa
            objImobilizado.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ' One object per joined detail row; with no matching rows the list comes back empty.
            LISTA_DE_PRODUTOS.Add(objImobilizado)

        End While

        ' Returning inside Try still runs Finally, so the connection is closed after the list is
        ' handed back.
        Return LISTA_DE_PRODUTOS
        Finally
            con.Close()
        End Try
    End Function

End Class
