' Builds the rows of a report of pro-forma sales between two dates, for one user or for all of
' them. The constructor only keeps a connection string. The list function uses that string to run
' one parameterized OLE DB query and turns each result row into a new instance of the same class.
' Each row also gets the same company header, period text and signature line. The connection is
' closed in a Finally block whether the read succeeds or throws.
Imports System.Data.OleDb
Imports Torvalor

''' <summary>
''' One class serves as both the query object and the report row type, so every row carries the
''' caller's connection string as well as its data.
''' </summary>
Public Class RelatorioVendaProfRELATORIO
    Public Property Numero As String
    Public Property Codigo_Venda As String
    Public Property NomeEmpresa As String
    Public Property Codigo_Cliente As String
    Public Property NomeCliente As String
    Public Property ValorDaVenda As Double
    Public Property ValorDesconto As Double
    Public Property ImpostoDeConsumo As Double
    Public Property DataVenda As String
    Public Property Periodo As String
    Public Property Username As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property TITULO_DO_RELATORIO As String
    Public Property DataAssinatura As String
    Public Property TotalGeral As Double
    Public Property CaminhoLogo1 As String
    Public Property FotoDados As String
    Public Property ActividadeDaEmpresa As String
    Public Property NIFDaEmpresa As String
    Public Property DadosDaEpParaCabecalho As String
    Public Property TelefoneEmpresa As String
    Public Property RodapePublicidadeJALNEVAN As String

    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(ByVal Data_Inicio50 As Date,
                                                                   ByVal Data_Fim50 As Date,
                                                                   ByVal Username50 As String) As List(Of RelatorioVendaProfRELATORIO)

        Dim cn50 As New OleDbConnection
        Dim cmm50 As New OleDbCommand

        cn50.ConnectionString = String_de_conexao_local80

        ' The connection is opened before the Try, so the Finally block only covers what follows a
        ' successful Open.
        cn50.Open()
        Try

        Dim STRCondicao50 As String
        ' OLE DB parameters bind by position, so this test and the one below must agree: the third
        ' placeholder exists only when one user is filtered.
        If Username50 = "Todos" Then
            ' CDATE makes the comparison work on dates rather than on the stored column's raw
            ' form.
            STRCondicao50 = "CDATE(DataRegistoDiario) BETWEEN ? AND ?"

        Else
            STRCondicao50 = "CDATE(DataRegistoDiario) BETWEEN ? AND ? AND Username = ?"

        End If


        ' This column order fixes the ordinal reads in the loop (0 to 7); reordering here means
        ' renumbering them.
        Dim STRINGCAMPOS57 As String = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, Desconto, cdate(DataRegistoDiario),"

        ' The trailing comma in STRINGCAMPOS57 is what separates its last column from Username.
        Dim strCampos50 As String = STRINGCAMPOS57 & "Username, ImpostoDeConsumo"

        ' Only the fixed filter text is joined into the SQL, and the dates and user name go in as
        ' parameters.
        Dim StrQuery50 As String = "SELECT " & strCampos50 & " FROM tb03VendasMercadoriaProForma WHERE " & STRCondicao50 & ""


        cmm50.CommandText = StrQuery50
        cmm50.CommandType = CommandType.Text
        cmm50.Connection = cn50

        ' The "?" names are ignored, so these must be added in the order start date, end date,
        ' user.
        cmm50.Parameters.Add("?", OleDbType.Date).Value = Data_Inicio50
        cmm50.Parameters.Add("?", OleDbType.Date).Value = Data_Fim50
        If Username50 <> "Todos" Then
            cmm50.Parameters.Add("?", OleDbType.VarWChar).Value = If(Username50, "")
        End If

        Dim DR50 As OleDbDataReader
        DR50 = cmm50.ExecuteReader

        Dim LISTAR50 As New List(Of RelatorioVendaProfRELATORIO)

        Dim Cont50 As Integer = 0
        Do While DR50.Read

            Cont50 = Cont50 + 1
            Dim x50 As New RelatorioVendaProfRELATORIO(String_de_conexao_local80)

            ' Cont50 is the row's 1-based position in reading order.
            x50.Numero = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Cont50, 3)

            ' GetString, GetDouble and GetDateTime throw on DBNull or a different column type, so
            ' one such row stops the whole report.
            x50.Codigo_Venda = DR50.GetString(0)

            x50.Codigo_Cliente = DR50.GetString(1)
            x50.NomeCliente = DR50.GetString(2)
            x50.ValorDaVenda = DR50.GetDouble(3)
            x50.ValorDesconto = DR50.GetDouble(4)

            ' CStr formats the date with the current culture's settings.
            x50.DataVenda = CStr(DR50.GetDateTime(5))
            x50.Username = DR50.GetString(6)
            x50.ImpostoDeConsumo = DR50.GetDouble(7)
            ' The company and header fields below are the same in every row.
            x50.NomeEmpresa = UCase(NÓS_SOMOS.Designacao)
            x50.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo
            x50.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"


            'Aqui pegamos o Período
            If Data_Inicio50 = Data_Fim50 Then
                x50.Periodo = CStr(Data_Inicio50)

            Else
                x50.Periodo = Data_Inicio50 & " - " & Data_Fim50
            End If
            x50.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            x50.NomeDoSenhorUtilizador = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
            x50.NIFDaEmpresa = NÓS_SOMOS.Contribuinte

            x50.TelefoneEmpresa = NÓS_SOMOS.Telefones
            Dim NIF = "NIF: " & x50.NIFDaEmpresa & vbCrLf
            Dim Endereco = "ENDEREÇO: " & NÓS_SOMOS.Endereco & vbCrLf
            Dim EMAIL = "EMAIL: " & NÓS_SOMOS.Email & vbCrLf
            Dim Telefone = "TELEFONE: " & x50.TelefoneEmpresa

            ' vbCrLf puts NIF, address and email on their own lines, with telephone last and no
            ' break after it.
            x50.DadosDaEpParaCabecalho = NIF & Endereco & EMAIL & Telefone

            x50.TITULO_DO_RELATORIO = "HISTÓRICO DE FACTURAS (PRÓ-FORMA)"
            x50.ActividadeDaEmpresa = NÓS_SOMOS.ActividadeDaEmpresa

            'Recolha da data
            Dim Dia = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            ' The signature date comes from the clock when each row is built, not from the sale
            ' dates, and uses the day at length 2 and the month name.
            Dim Mes = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            x50.DataAssinatura = UCase(NÓS_SOMOS.Provincia) & ", AOS " & Dia & " DE " & Mes & " DE " & Now.Year

            LISTAR50.Add(x50)

        Loop


        ' The Finally block still runs after this Return, so the connection is closed on success
        ' too.
        Return LISTAR50
        Finally
            cn50.Close()
        End Try


    End Function
End Class
