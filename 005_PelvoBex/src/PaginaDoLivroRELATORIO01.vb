' Builds the rows of a monthly attendance report for one employee. It reads that employee's
' signature records for one month and year through OLE DB, joined to the employee table and sorted
' by DataRegisto. Each record becomes one PaginaDoLivroRELATORIO01 holding the day's values
' (status, times, justification, colours) and also the report-wide values (header, title, logo
' path, place-and-date line, footer), which are copied onto every row. CRIAR opens the connection,
' command and reader itself and releases them in its Finally block, whether reading finishes or
' throws.
Imports Lanrobex
Imports Torvalor

''' <summary>
''' Every property is a display string. The colour properties hold colour names such as "Green",
''' "Red" or "Black".
''' </summary>
Public Class PaginaDoLivroRELATORIO01
    Public Property NomeDoFuncionario As String
    Public Property FuncaoDoFuncionario As String
    Public Property CodigoFuncionario As String
    Public Property DataPagina As String
    Public Property SituacaoAssinatura As String
    Public Property Justificada As String
    Public Property Comentario As String
    Public Property DescricaoDaFalta As String
    Public Property NumeracaoRegisto As String
    Public Property CorDaAssinatura As String
    Public Property CorDaJustificacao As String
    Public Property HoraDeEntrada As String
    Public Property HoraDeSaida As String
    Public Property CabecalhoDoRelatorio As String
    Public Property TituloDoRelatorio As String
    Public Property DataAssinatura As String
    Public Property NomeResponsavel As String
    Public Property NomeDoUsuario As String
    Public Property DesignacaoDaEmpresa As String
    Public Property NomeDoGerente As String
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String
   

    ''' <summary>
    ''' Returns an empty list when no records match. Id_Func50 is bound as a parameter, and Nothing
    ''' becomes an empty string. Mes50 and Ano50 are written into the SQL text as numbers.
    ''' </summary>
    Public Overloads Shared Function CRIAR(ByVal Id_Func50 As String, ByVal Mes50 As Integer, ByVal Ano50 As Integer) As List(Of PaginaDoLivroRELATORIO01)
        Dim Conect001 As New OleDb.OleDbConnection
        Dim Cmd001 As New OleDb.OleDbCommand
        Conect001.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim dataread001 As OleDb.OleDbDataReader = Nothing
        Try
        Conect001.Open()
        ' Rows are read by position below, so the order of these three fragments sets the
        ' ordinals, e.g. F.Nome is ordinal 12. The first two fragments end in a comma so that
        ' plain concatenation gives a valid column list.
        Dim CodigoPagina09 As String = "A.CodigoPaginaLivro, A.CodigoFuncionario, A.Assinatura, A.DataRegisto, A.Username, A.FaltaJustificada,"
        Dim FuncaoAssinatura09 As String = "A.ComentarioJustificacao, A.HoraEntrada, A.MinutoEntrada, A.HoraSaida,"
        Dim CodigoFuncionario09 As String = "A.MinutoSaida, A.DescricaoDaFalta, F.Nome"
        Dim Campos09 As String = CodigoPagina09 & FuncaoAssinatura09 & CodigoFuncionario09

        ' The join is written as a WHERE condition over the comma-listed tables. The single ? is
        ' filled by position from the one parameter added below. OLE DB ignores the
        ' "@CodigoFuncionario" name.
        Dim Condicao09 As String = " WHERE A.CodigoFuncionario = F.CodigoFuncionario and A.CodigoFuncionario = ?"
        ' With Mes50 = 3 this gives " and MONTH(DataRegisto) = 3 and YEAR(DataRegisto) = "
        ' followed by the year.
        Dim Condicao10 As String = " and MONTH(DataRegisto) = " & Mes50 & " and YEAR(DataRegisto) = " & Ano50 & ""
        Dim Condicoes09 As String = Condicao09 & Condicao10
        Dim Ordenar09 As String = " ORDER BY DataRegisto  ASC"

        Dim Tabela09 As String = "tb02AssinaturaFuncionarios as A, tb02Funcionarios as F"
        Dim InstrucaoSQL09 As String = "SELECT " & Campos09 & " FROM " & Tabela09 & "" & Condicoes09 & "" & Ordenar09 & ""

        Cmd001.CommandText = InstrucaoSQL09
        Cmd001.CommandType = CommandType.Text
        Cmd001.Connection = Conect001
        Cmd001.Parameters.AddWithValue("@CodigoFuncionario", If(Id_Func50, ""))
        'Executar comando SQL
        dataread001 = Cmd001.ExecuteReader
        Dim MinhaLista001 As New List(Of PaginaDoLivroRELATORIO01)
        Dim i As Integer = 0

        ' i counts rows from 1 in date order and is formatted to length 2 for NumeracaoRegisto.
        While dataread001.Read = True
            i += 1
            Dim minhaColuna As New PaginaDoLivroRELATORIO01
            minhaColuna.NumeracaoRegisto = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 2)
            ' CStr, CBool and CInt throw on a DBNull column, so a null in any of these fields ends
            ' the call with an exception after the Finally cleanup.
            minhaColuna.CodigoFuncionario = CStr(dataread001(1))
            minhaColuna.SituacaoAssinatura = CStr(dataread001(2))
            minhaColuna.DataPagina = CStr(dataread001(3))
            Dim falta As Boolean = CBool(dataread001(5))
            Dim ComentarioJustificacao As String = CStr(dataread001(6))
            Dim HoraEntrada As Integer = CInt(dataread001(7))
            Dim MinutoEntrada As Integer = CInt(dataread001(8))
            Dim HoraSaida As Integer = CInt(dataread001(9))
            Dim MinutoSaida As Integer = CInt(dataread001(10))
            Dim DescricaoDaFalta As String = CStr(dataread001(11))
            Dim NomeDoFuncionario As String = CStr(dataread001(12))
            Dim HoraEntradaMinuto As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(HoraEntrada, 2)
            Dim HoraSaidaMinuto As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(HoraSaida, 2)
            Dim MinutoEntradaMinuto As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(MinutoEntrada, 2)
            Dim MinutoSaidaMinuto As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(MinutoSaida, 2)

            ' Green is the default. A status equal to "FALTOSO", in any letter case, is shown
            ' Black with the justification text when justified, or Red with the absence
            ' description when not. Its times are shown as "--: --".
            minhaColuna.CorDaAssinatura = "Green"
            minhaColuna.CorDaJustificacao = "Green"
            If UCase(minhaColuna.SituacaoAssinatura) = "FALTOSO" Then
                If falta = True Then
                    minhaColuna.Justificada = "Sim"
                    minhaColuna.Comentario = ComentarioJustificacao
                    minhaColuna.CorDaAssinatura = "Black"
                    minhaColuna.CorDaJustificacao = "Black"
                Else
                    minhaColuna.Justificada = "Não"
                    minhaColuna.Comentario = DescricaoDaFalta
                    minhaColuna.CorDaAssinatura = "Red"
                    minhaColuna.CorDaJustificacao = "Red"
                End If
                minhaColuna.HoraDeEntrada = "--: --"
                minhaColuna.HoraDeSaida = "--: --"
            Else
                minhaColuna.Justificada = ""
                minhaColuna.Comentario = ""
                ' Each part is formatted to length 2 and joined with "H", e.g. hour 8 and minute 5
                ' become those two padded parts around "H".
                minhaColuna.HoraDeEntrada = HoraEntradaMinuto & "H" & MinutoEntradaMinuto
                minhaColuna.HoraDeSaida = HoraSaidaMinuto & "H" & MinutoSaidaMinuto

            End If
            minhaColuna.NomeDoFuncionario = NomeDoFuncionario
            ' The header comes from NAVEGANDO.NÓS_SOMOS, is upper-cased, and is rebuilt with the
            ' same content for every row.
            Dim CABECALHO_RELATORIO01 As String = NAVEGANDO.NÓS_SOMOS.Endereco & vbCrLf & "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & vbCrLf
            Dim CABECALHO_RELATORIO02 As String = "Tel: " & NAVEGANDO.NÓS_SOMOS.Telefones & vbCrLf & NAVEGANDO.NÓS_SOMOS.Provincia & "-Angola"
            minhaColuna.CabecalhoDoRelatorio = UCase(CABECALHO_RELATORIO01 & CABECALHO_RELATORIO02)
            minhaColuna.TituloDoRelatorio = UCase("RESUMO DE CONTROLO DE PRESENÇAS - " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Mes50) & " DE " & Ano50)

            minhaColuna.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            minhaColuna.NomeResponsavel = "----------------------"
            minhaColuna.DesignacaoDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            ' Uses the current clock at build time, not the record's DataRegisto. The month is
            ' turned into a name by the same lookup as the title.
            minhaColuna.DataAssinatura = "Uíge, aos " & Now.Day & " de " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " de " & Now.Year
            minhaColuna.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            MinhaLista001.Add(minhaColuna)
        End While
        ' Closing here is repeated by Dispose in Finally, which also covers the path where an
        ' exception is thrown.
        Conect001.Close()
        Return MinhaLista001
        Finally
            ' The reader is Nothing if Open or ExecuteReader failed. It is closed before the
            ' command and connection are disposed.
            If dataread001 IsNot Nothing Then dataread001.Close()
            Cmd001.Dispose()
            Conect001.Dispose()
        End Try

    End Function
End Class
