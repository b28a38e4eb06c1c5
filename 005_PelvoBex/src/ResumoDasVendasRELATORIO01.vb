' Builds the rows of a periodic sales report, one row per distinct user who has sales in
' tb03VendasMercadoria within a date range, or only for one named user. The constructor stores the
' connection string, and the listing method reads it, so an instance must be built first. The
' method queries the distinct users, then asks Lanrobex.VendasOuPsDoUsuario for each user's
' totals. It copies the company header, logo, period, title and signature text from the shared
' NAVEGANDO.NÓS_SOMOS, dalbenia and programador objects into every row. The reader and connection
' are closed in Finally whether the loop finishes or throws.
Imports Lanrobex
Imports VARIAVEIS_DE_CONEXAO
Imports Torvalor

''' <summary>
''' One instance is one report row, carrying a distinct user plus the company, period, title and
''' signature data that every row repeats.
''' </summary>
Public Class ResumoDasVendasRELATORIO01

    ''' <summary>
    ''' Set from the loop counter through ConversaoPARAELIMINAR with a length of 2, so numbering
    ''' follows the order the reader returns users in, and the query has no ORDER BY.
    ''' </summary>
    Public Property NumeroOrdem As String
    ''' <summary>
    ''' The listing method fills this and the cash, bank, client and sale totals per user from the
    ''' matching VendasOuPsDoUsuario totals.
    ''' </summary>
    Public Property ValorAdiantado As Double
    Public Property ValorDaVendaComIC As Double
    Public Property ValorDaVendaLiquido As Double
    Public Property ValorCaixa As Double
    Public Property ValorBanco As Double
    Public Property ValorCliente As Double
    Public Property ImpostoDeConsumo As Double
    Public Property ImpostoDeSelo As Double
    Public Property DescontoDaVenda As Double
    ''' <summary>
    ''' Holds the start date alone when start equals end, otherwise "start - end", with each date
    ''' turned to text by VB string concatenation.
    ''' </summary>
    Public Property PeriodoDoRelatorio As String
    ''' <summary>
    ''' The distinct user value read from the query, also passed on to fetch that user's totals.
    ''' </summary>
    Public Property NomeDeUsuario As String
    Public Property NomeEmpresa As String
    Public Property NomeDoUsuario As String
    Public Property TituloDoRelatorio As String
    Public Property NomeDoResponsavel As String
    Public Property DataAssinatura As String
    Public Property CaminhoLogo1 As String
    Public Property FotoDados As String
    Public Property InfoCertificadoAGT As String
    Public Property LegendaModoDeUso As String
    ''' <summary>
    ''' Four labelled company lines, assembled and uppercased inside the listing method.
    ''' </summary>
    Public Property CabecalhoDoRelatorio As String
    Public Property AnoFiscal As Int32
    Public Property NIFDaEmpresa As String
    Public Property EnderecoDaEmpresa As String
    Public Property DadoTelefonico As String
    Public Property EmailDaEmpresa As String
    Public Property TaxaDoIC As Double
    Public Property TaxaImpostoDeSelo As Double
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property ApelidoDoIC As String

    ''Variaveis de acesso ao Controler
    Private Property String_de_conexao_local80 As String
#Region "FUNÇÕES"
    ''' <summary>
    ''' Every row built in the listing method is constructed through here with the same string, so
    ''' rows can run further queries of their own.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub


    ''' <summary>
    ''' Returns an empty list, not Nothing, when no user has sales in the range. The range is
    ''' inclusive because BETWEEN is used on CDATE of the stored column. Errors from the query or
    ''' the per-user lookup propagate after Finally has closed the reader and connection.
    ''' </summary>
    Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Username50 As String) As List(Of ResumoDasVendasRELATORIO01)
        Dim ihmEmpresa10 As New Lanrobex.VendasOuPsDoUsuario(Me.String_de_conexao_local80)
        Dim IHM_conexao10 As New OleDb.OleDbConnection
        Dim IHM_comando10 As New OleDb.OleDbCommand
        '
        'Tabela local, aplicada
        IHM_conexao10.ConnectionString = Me.String_de_conexao_local80
        IHM_conexao10.Open()
        '
        ''Carregar a dataset do resumo das vendas 
        Dim Condicao10 As String
        Dim Cmd_SQL10 As String = ""
        Dim myReader10 As OleDb.OleDbDataReader
        '
        Dim ListaDeResumo10 As List(Of ResumoDasVendasRELATORIO01)
        '
        Dim contador1 As Int32
        Dim ValorADEP42 As Double
        Dim ValorASerPago42 As Double ''ESTE VALOR EM PARTICULAR JÁ TEM DEDUÇÕES DOS ADIANTAMENTOS
        Dim Valor As Double
        Try

        If UCase(Username50) = "TODOS" Then
            '
            Condicao10 = "CDATE(DataRegistoDiario) BETWEEN ? AND ?"
            '
        Else
            '
            Condicao10 = "CDATE(DataRegistoDiario) BETWEEN ? AND ?" & _
                         " and UsuarioMesmo = ?"
            '
        End If

        Dim Campos_onde_buscar10 As String = "UsuarioMesmo"
        '
        Cmd_SQL10 = "SELECT distinct " & Campos_onde_buscar10 & " FROM tb03VendasMercadoria WHERE " & Condicao10 & ""
        IHM_comando10.CommandText = Cmd_SQL10
        IHM_comando10.CommandType = CommandType.Text
        IHM_comando10.Connection = IHM_conexao10
        ' OleDb binds the ? placeholders by position, not by name, so these must be added in the
        ' order start date, end date, then user.
        IHM_comando10.Parameters.Add("@DataInicio", OleDb.OleDbType.Date).Value = Data_Inicio50
        IHM_comando10.Parameters.Add("@DataFim", OleDb.OleDbType.Date).Value = Data_Fim50
        If UCase(Username50) <> "TODOS" Then
            ' A null user name is sent as an empty string so the parameter always carries a value.
            IHM_comando10.Parameters.AddWithValue("@UsuarioMesmo", If(Username50, ""))
        End If
        ' If this throws, myReader10 stays Nothing, which is why Finally tests it before closing.
        myReader10 = IHM_comando10.ExecuteReader()
        ValorADEP42 = 0
        ValorASerPago42 = 0
        Valor = 0
        ListaDeResumo10 = New List(Of ResumoDasVendasRELATORIO01)
        contador1 = 0
        '
        While (myReader10.Read())
            ' A fresh object per user, so no values carry over from the previous row.
            Dim ResumoUmDia As New ResumoDasVendasRELATORIO01(Me.String_de_conexao_local80)
            contador1 += 1
            '
            ''Inicio
            ResumoUmDia.NumeroOrdem = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador1, 2)
            ' This is the only column selected. GetString fails if the stored user is null.
            ResumoUmDia.NomeDeUsuario = myReader10.GetString(0)
            '
            Dim ihmEmpresa40 As New Lanrobex.VendasOuPsDoUsuario(dalbenia.String_de_Conexao)
            Dim TipodeVendaPs As String = "Venda"
            ' One extra lookup per user, restricted to records of type "Venda" and the same start
            ' and end dates as the outer query.
            Dim VendasDoUsuario As Lanrobex.VendasOuPsDoUsuario = ihmEmpresa40.BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO(TipodeVendaPs, Data_Inicio50, Data_Fim50, ResumoUmDia.NomeDeUsuario)
            ResumoUmDia.ValorDaVendaLiquido = VendasDoUsuario.TOTAL_VENDA_LIQUIDO
            ResumoUmDia.ValorDaVendaComIC = VendasDoUsuario.TOTAL_VENDA_COM_IVA
            ResumoUmDia.ValorAdiantado = VendasDoUsuario.VALOR_ADIANTADO
            ResumoUmDia.ValorCaixa = VendasDoUsuario.TOTAL_CAIXA
            ResumoUmDia.ValorBanco = VendasDoUsuario.TOTAL_BANCO
            ResumoUmDia.ValorCliente = VendasDoUsuario.TOTAL_CLIENTE
            ' These company and footer values are the same for every row, so each row repeats the
            ' report-wide data.
            ResumoUmDia.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN("0")
            ResumoUmDia.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")
            ResumoUmDia.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            ResumoUmDia.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo
            ResumoUmDia.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"
            ''
            If Data_Inicio50 = Data_Fim50 Then
                ResumoUmDia.PeriodoDoRelatorio = Data_Inicio50
            Else
                ResumoUmDia.PeriodoDoRelatorio = Data_Inicio50 & " - " & Data_Fim50
            End If

            ''CABECALHO =================================================================================================================================
            ''
            ResumoUmDia.NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            ResumoUmDia.EnderecoDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede
            ResumoUmDia.EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            ResumoUmDia.DadoTelefonico = NAVEGANDO.NÓS_SOMOS.Telefones
            Dim NIF As String = "NIF: " & ResumoUmDia.NIFDaEmpresa & vbNewLine
            Dim Endereco As String = "ENDEREÇO: " & ResumoUmDia.EnderecoDaEmpresa & vbNewLine
            Dim Email As String = "EMAIL: " & ResumoUmDia.EmailDaEmpresa & vbNewLine
            Dim Telefone As String = "TELEFONE: " & ResumoUmDia.DadoTelefonico
            ' Four labelled lines, with the telephone last and no trailing line break, all
            ' uppercased together.
            ResumoUmDia.CabecalhoDoRelatorio = UCase(NIF & Endereco & Email & Telefone)
            ''FIM CABECALHO ==========================================================================================================
            ''TITULO DO RELATORIO
            ResumoUmDia.TituloDoRelatorio = "RELATÓRIO PERIÓDICO DE VENDAS"
            ''''''''''''''''''''''''''''''''''''''''
            ''PERIODO DE EXECUCAO DO RELATORIO     .|
            ''''''''''''''''''''''''''''''''''''''''
            If Data_Inicio50 = Data_Fim50 Then
                ' The same rule as above, so the value stays unchanged.
                ResumoUmDia.PeriodoDoRelatorio = Data_Inicio50
            Else
                ResumoUmDia.PeriodoDoRelatorio = Data_Inicio50 & " - " & Data_Fim50
            End If
            ' The signature date comes from the machine clock at run time, not from the report
            ' period.
            Dim DiaAssinatura As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            ' The month number is turned into a name by Soldevan, while the day is padded to two
            ' digits like NumeroOrdem.
            Dim MesAssinatura As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' Produces text of the form "PROVINCE, AOS dd DE month DE yyyy" from today's clock
            ' values, uppercasing only the province.
            ResumoUmDia.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & _
                DiaAssinatura & " DE " & MesAssinatura & " DE " & Now.Year
            ''''''''''''''''
            ''FIM
            '
            '
            ListaDeResumo10.Add(ResumoUmDia)
        End While
        ' Return sits inside Try, so Finally still closes the reader and connection before the
        ' caller receives the list.
        Return ListaDeResumo10
        Finally
            ' Closing the reader first releases it before the connection it reads from is closed.
            If myReader10 IsNot Nothing Then myReader10.Close()
            IHM_conexao10.Close()
        End Try

    End Function


#End Region

End Class
