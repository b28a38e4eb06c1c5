''' <summary>
''' Builds the rows of a daily attendance printout for one book page. The shared CRIAR method reads
''' each non-deleted signature on the given page, joined to its employee and sorted by employee
''' name, and turns each record into one instance whose properties are display-ready strings. Every
''' row also repeats the same header, title, logo path, company designation, place-and-date line and
''' footer, so any single row can supply the page-level fields. The connection is closed in the
''' Finally block whether reading succeeds or throws.
''' </summary>
Public Class PaginaDoLivroGeralR01
    Public Property NomeDoFuncionario As String
    Public Property FuncaoDoFuncionario As String
    Public Property CodigoFuncionario As String
    Public Property DataPagina As String
    Public Property CodigoDaPagina As String
    Public Property SituacaoAssinatura As String
    Public Property Justificada As String
    Public Property AssinaturaDoFunc As String
    Public Property NumeroDeOrdem As String
    Public Property ObservacaoDaRubrica As String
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
    ''' A Nothing page code is bound as an empty string. When no rows match, the result is an empty
    ''' list.
    ''' </summary>
    Public Shared Function CRIAR(ByVal Codigo_da_pagina50 As String) As List(Of PaginaDoLivroGeralR01)
        Dim Conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conn.Open()
        Try
        Dim cmp1 As String = "A.CodigoPaginaLivro, A.CodigoFuncionario, A.Assinatura, DataRegisto, A.Username, A.FaltaJustificada,"
        Dim cmp2 As String = "A.ComentarioJustificacao, A.HoraEntrada, A.MinutoEntrada, A.HoraSaida, A.MinutoSaida,"
        Dim cmp3 As String = "A.UsernameDoAssinante, F.Nome"
        ' The fragments are joined with no separator, so each one except the last must end with a
        ' comma.
        Dim Campos As String = cmp1 & cmp2 & cmp3
        ' Listing both tables with this equality acts as an inner join, so signatures with no
        ' matching employee are dropped.
        Dim cnd1 As String = " WHERE Excluido = False and A.CodigoFuncionario = F.CodigoFuncionario"
        Dim cnd2 As String = " and A.CodigoPaginaLivro = ?"
        Dim condicao As String = cnd1 & cnd2
        ' Despite its name, this holds the ORDER BY clause, which is appended after the WHERE
        ' conditions.
        Dim FROM_ As String = " ORDER BY F.Nome ASC"
        Dim Tabela As String = "tb02AssinaturaFuncionarios as A, tb02Funcionarios as F"
        cmd.CommandText = "SELECT " & Campos & " FROM " & Tabela & "" & condicao & "" & FROM_ & ""
        cmd.CommandType = CommandType.Text
        cmd.Connection = Conn
        ' OleDb binds parameters by position, not by name, so this value fills the single question
        ' mark in the WHERE clause.
        cmd.Parameters.AddWithValue("?", If(Codigo_da_pagina50, ""))
        Dim Dr As OleDb.OleDbDataReader = cmd.ExecuteReader
        Dim Registos As New List(Of PaginaDoLivroGeralR01)
        Dim Ordem As Integer = 0

        While Dr.Read
            ' Ordem starts at 1 and follows the name ordering, then is converted to a string of
            ' length 2.
            Ordem += 1
            Dim PagLivro As New PaginaDoLivroGeralR01
            PagLivro.NumeroDeOrdem = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Ordem, 2)
            ' Columns are read by ordinal in the exact order of Campos, so changing the field list
            ' means updating these indexes. A DBNull in any column fails the implicit conversion
            ' and throws.
            PagLivro.CodigoDaPagina = Dr(0)
            PagLivro.CodigoFuncionario = Dr(1)
            PagLivro.AssinaturaDoFunc = Dr(2)
            Dim DataDaAssinatura As Date = Dr(3)
            Dim Usuario As String = Dr(4)
            Dim FaltaJustifica As Boolean = Dr(5)
            Dim Justificacao As String = Dr(6)
            Dim HoraEnt As Integer = Dr(7)
            Dim MinEnt As Integer = Dr(8)
            Dim HoraS As Integer = Dr(9)
            Dim MinS As Integer = Dr(10)
            Dim UsernameAssinante As String = Dr(11)
            PagLivro.NomeDoFuncionario = Dr(12)
            ' This lookup runs once per row with the same page code, so every row gets the same
            ' observation.
            Dim lpApont As New Lanrobex.PaginaDoLivroDePontos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim comentariop As String = lpApont.BUSCAR_OBSERVACAO_DESTA_PAGINA(Codigo_da_pagina50)
            PagLivro.ObservacaoDaRubrica = ""
            ' Comparison is case-insensitive. Either placeholder text leaves the observation
            ' empty.
            If UCase(comentariop) <> "NENHUM COMENTÁRIO" And UCase(comentariop) <> "SEM COMENTÁRIO" Then
                PagLivro.ObservacaoDaRubrica = comentariop
            End If
            ' The Date is implicitly converted to text with its time part cleared.
            PagLivro.DataPagina = DataDaAssinatura.Date
            Dim Hini_String As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(HoraEnt, 2)
            Dim Hfin_String As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(HoraS, 2)
            Dim MIni_String As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(MinEnt, 2)
            Dim MFin_String As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(MinS, 2)
            ' Hour and minute are joined around an H, so an entry at 14 and 30 reads 14H30.
            PagLivro.HoraDeEntrada = Hini_String & "H" & MIni_String
            PagLivro.HoraDeSaida = Hfin_String & "H" & MFin_String
            ' Matching is exact and case-sensitive, so any other status, including a differently
            ' capitalised one, is shown in Black.
            If PagLivro.AssinaturaDoFunc = "Faltoso" Then
                PagLivro.CorDaAssinatura = "Red"
            ElseIf PagLivro.AssinaturaDoFunc = "Presente" Then
                PagLivro.CorDaAssinatura = "Green"
            ElseIf PagLivro.AssinaturaDoFunc = "De Férias" Then
                PagLivro.CorDaAssinatura = "Blue"
            Else
                PagLivro.CorDaAssinatura = "Black"
            End If
            ' The header is built from company data and uppercased as a whole.
            Dim end1 As String = NAVEGANDO.NÓS_SOMOS.Endereco & vbNewLine & "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & vbNewLine
            Dim end2 As String = "Tel: " & NAVEGANDO.NÓS_SOMOS.Telefones & vbNewLine & NAVEGANDO.NÓS_SOMOS.Provincia & "-Angola"
            PagLivro.CabecalhoDoRelatorio = UCase(end1 & end2)
            PagLivro.TituloDoRelatorio = UCase("REGISTO DIÁRIO DE PRESENÇAS")
            PagLivro.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            PagLivro.NomeResponsavel = "----------------------"
            PagLivro.DesignacaoDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            ' The place is fixed, and the date is the moment the rows are built, not the page
            ' date. The month name comes from a lookup by month number.
            PagLivro.DataAssinatura = "Uíge, aos " & Now.Day & " de " & Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " de " & Now.Year
            PagLivro.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            Registos.Add(PagLivro)
        End While
        ' Returning inside the Try still runs Finally, so the connection is closed before the
        ' caller receives the list.
        Return Registos
        Finally
            Conn.Close()
        End Try
    End Function
End Class
