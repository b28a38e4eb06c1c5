' Builds the rows of a daily report that compares, for one employee and day, the minutes spent in
' each interval category with that category's minimum and maximum. CRIAR_LISTA first loads the
' employee's signature record for the ledger page. It then reads every category and asks the
' interval calculator for that category's total on the day, deriving excess, saved time, display
' texts and colours from it. The day totals from the signature record, the employee's name and
' category, and the company header and footer are copied onto every row, so a report can take them
' from any row.
Imports Lanrobex
Imports Torvalor

Public Class PaginaDoLivroDiaCategoRELAT01
    Public Property NomeDoFuncionario As String
    Public Property FuncaoDoFuncionario As String
    Public Property CodigoFuncionario As String
    Public Property DataPagina As String

    Public Property Comentario As String
    Public Property NumeroOrdem As String
    Public Property NomeCategoriaFuncionario As String
    Public Property CorDoTempoPoupado As String
    Public Property CorDoResultadoFinal As String


    Public Property DataHoraInicioDoIntervalo As String
    Public Property DataHoraFimDoIntervalo As String

    Public Property DuracaoMinima As Integer
    Public Property DuracaoMinimaTexto As String

    Public Property DuracaoFeita As Integer
    Public Property DuracaoFeitaTexto As String

    Public Property DuracaoMaxima As Integer
    Public Property DuracaoMaximaTexto As String

    Public Property TempoPoupado As Integer
    Public Property TempoPoupadoTexto As String

    Public Property DuracaoExcesso As Integer
    Public Property DuracaoExcessoTexto As String


    Public Property DescricaoInicial As String
    Public Property DescricaoFinal As String
    Public Property DescricaoGeral As String


    Public Property NomecategoriaIntervalo As String
    Public Property CabecalhoDoRelatorio As String
    Public Property TituloDoRelatorio As String
    Public Property DataAssinatura As String
    Public Property NomeResponsavel As String
    Public Property NomeDoUsuario As String
    Public Property DesignacaoDaEmpresa As String
    Public Property NomeDoGerente As String
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String

    Public Property GlobalTempoPadrao As String
    Public Property GlobalTrabalhado As String
    Public Property GlobaltempoExtra As String
    Public Property GlobalCorDoTempoPoupado As String
    ''' <summary>
    ''' Returns one row per category read, numbered from 1 in alphabetical order of designation;
    ''' with no categories the list comes back empty. Id_Funcionario50 and Data50 drive the
    ''' per-category totals, while PaginaLivro50 only selects the signature record.
    ''' </summary>
    Public Shared Function CRIAR_LISTA(Id_Funcionario50 As String, Data50 As Date, PaginaLivro50 As String) As List(Of PaginaDoLivroDiaCategoRELAT01)
        Dim Assinatura As New AssinaturaDoLivroDePontos(String_de_Conexao)
        Dim FuncionarioAssinanteController As New FuncionarioAssinante(String_de_Conexao)
        ' The signature record supplies the page date and the day's standard, worked and wasted
        ' minutes used for the global fields further down.
        FuncionarioAssinanteController = Assinatura.BUSCAR_ASSINATURA_DE_UM_FUNCIONARIO(PaginaLivro50, Id_Funcionario50)
        Dim Connection As New Data.OleDb.OleDbConnection
        Dim Command As New Data.OleDb.OleDbCommand
        Dim Reader As Data.OleDb.OleDbDataReader
        Connection.ConnectionString = String_de_Conexao : Connection.Open()

        Dim camposf As String
        Dim camposfc As String
        Dim camposcomp As String
        Dim camposTodos As String

        ' camposf ends with a comma and camposfc does not start with one, so the pieces join into
        ' a valid column list; anything put in camposcomp needs its own leading comma.
        camposf = "C.CodigoCategoriaIntervalo, C.Designacao, C.TempoMinimo, C.TempoMaximo,"
        camposfc = "C.EhDescontavel, C.Excluido, C.EhPadrao"
        camposcomp = ""
        camposTodos = camposf & camposfc & camposcomp

        Dim whereF, whereFI, whereFL As String
        whereFI = " WHERE I.CodigoFuncionario = '" & Id_Funcionario50 & "'"
        whereFL = " and CDATE(I.DataRegisto) = '" & Data50 & "'"
        whereF = ""
        Dim orden As String = " ORDER BY C.Designacao  ASC"
        Dim table As String = "tb02CategoriasDeIntervalo as C"
        ' whereF is empty, so the query returns every category row; narrowing to the employee and
        ' the day happens in the per-category sum call below.
        Dim SQL As String = "SELECT " & camposTodos & " FROM " & table & "" & whereF & "" & orden & ""

        Command.CommandText = SQL
        Command.CommandType = CommandType.Text : Command.Connection = Connection
        Reader = Command.ExecuteReader()
        Dim LISTA As New List(Of PaginaDoLivroDiaCategoRELAT01)
        Try


        Dim NumeroOrdem As Integer = 0

        While Reader.Read()
            NumeroOrdem = NumeroOrdem + 1
            Dim s As New PaginaDoLivroDiaCategoRELAT01
            ' The counter starts at 0 and is raised before use, so the first category gets 1; it
            ' is formatted with a length argument of 2.
            s.NumeroOrdem = Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroOrdem, 2)
            Dim CodigoCategoria As String
            Dim EhDescontavel As Boolean
            Dim ExcluidoDaFactura As Boolean
            Dim EhPadraoDoSistema As Boolean

            ' Columns are read by position, so their order must match camposTodos; each value is
            ' converted implicitly to the declared type, which fails on a null field.
            CodigoCategoria = Reader.Item(0)
            s.NomecategoriaIntervalo = Reader.Item(1)
            s.DuracaoMinima = Reader.Item(2)
            s.DuracaoMaxima = Reader.Item(3)
            EhDescontavel = Reader.Item(4)
            ExcluidoDaFactura = Reader.Item(5)
            EhPadraoDoSistema = Reader.Item(6)

            s.CodigoFuncionario = Id_Funcionario50
            s.DataPagina = FuncionarioAssinanteController.DataRegisto
            s.NomeDoFuncionario = FuncionarioAssinanteController.NomeDoFuncionario
            Dim DADOS_COMPILADOS As New IntervaloCalculo(String_de_Conexao)
            Dim IntervaloCalculo As New IntervaloCalculo(String_de_Conexao)
            ' The total comes from the intervals of this category recorded for the given employee
            ' on Data50.
            DADOS_COMPILADOS = IntervaloCalculo.BUSCAR_SOMATORIO_DESTE_TIPO_DE_INTERVALO_NO_DIA(CodigoCategoria, Data50, Id_Funcionario50)
            s.DuracaoFeita = DADOS_COMPILADOS.TotalTempoIntervalo
            ' Excess is the overrun past the maximum and is never negative: a maximum of 30 with
            ' 45 done gives 15, while 20 done gives 0.
            s.DuracaoExcesso = s.DuracaoFeita - s.DuracaoMaxima
            If s.DuracaoFeita <= s.DuracaoMaxima Then s.DuracaoExcesso = 0
            s.DescricaoGeral = s.DescricaoInicial

            ' TempoPoupado is signed the other way and shown with an inverted sign: 45 done
            ' against 30 gives -15, shown as "+15 Min" in red; 20 done gives 10, shown as "-10
            ' Min" in green; exactly at the maximum gives "-0 Min" in green.
            s.TempoPoupado = s.DuracaoMaxima - s.DuracaoFeita
            If s.TempoPoupado < 0 Then
                Dim Excesso As Integer = -1 * s.TempoPoupado
                s.TempoPoupadoTexto = "+" & Excesso & " Min" : s.CorDoTempoPoupado = "Red"
            Else
                s.TempoPoupadoTexto = "-" & s.TempoPoupado & " Min" : s.CorDoTempoPoupado = "Green"
            End If

            Dim CONTROLER_DO_FUNCIONARIO As New Funcionario(String_de_Conexao)
            Dim FUNCIONARIO As New Funcionario(String_de_Conexao)
            ' From here down the values depend only on the employee, the day and the stored
            ' parameters, not on the category, so every row gets the same ones.
            FUNCIONARIO = CONTROLER_DO_FUNCIONARIO.Busca_um_Funcionario_por_Codigo1(Id_Funcionario50, False, TipoDeCalculoSalarial)
            Dim PadraoDiarioCalculado As Integer = FuncionarioAssinanteController.MinutosPadraoPorDia
            Dim Trabalhado As Integer = FuncionarioAssinanteController.MinutosTrbalhados
            Dim DispedicadoDia As Integer = FuncionarioAssinanteController.MinutosDisperdicados
            Dim TempoTrabalhadoEmMinutos As Integer = FuncionarioAssinanteController.MinutosTrbalhados
            Dim TempoDisperdicado As Integer = FuncionarioAssinanteController.MinutosDisperdicados

            ' Extra time is worked minus the daily standard: 510 worked against 480 gives 30
            ' (green), 450 gives -30 (red), and zero counts as green.
            Dim TempoExtraEmMinutos As Integer = TempoTrabalhadoEmMinutos - PadraoDiarioCalculado

            ' Replaces the name taken from the signature record, so the employee record's name is
            ' the one shown.
            s.NomeDoFuncionario = FUNCIONARIO.Nome
            s.NomeCategoriaFuncionario = FUNCIONARIO.CATEGORIA

            s.DuracaoMinimaTexto = s.DuracaoMinima & " Min"
            s.DuracaoFeitaTexto = s.DuracaoFeita & " Min"
            s.DuracaoMaximaTexto = s.DuracaoMaxima & " Min"
            s.DuracaoExcessoTexto = s.DuracaoExcesso & " Min"

            Dim PadraoDiarioEmString As String = Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(PadraoDiarioCalculado, 2)
            Dim TrabalhadoEmString As String = Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(TempoTrabalhadoEmMinutos, 2)
            Dim tempoextraEmString As String = Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(TempoExtraEmMinutos, 2)

            s.GlobalTempoPadrao = PadraoDiarioEmString & " Minutos"
            s.GlobalTrabalhado = TrabalhadoEmString & " Minutos"
            s.GlobaltempoExtra = tempoextraEmString & " Minutos"
            If TempoExtraEmMinutos < 0 Then
                s.GlobalCorDoTempoPoupado = "Red"
            Else
                s.GlobalCorDoTempoPoupado = "Green"
            End If

            Dim PARAMETROS As New Parametros(dalbenia.String_de_Conexao)
            Dim Primeira_Linha As String = PARAMETROS.Endereco & vbNewLine & "NIF: " & PARAMETROS.Contribuinte & vbNewLine
            Dim Segunda_linha As String = "Tel: " & PARAMETROS.Telefones & vbNewLine & PARAMETROS.Provincia & "-" & "Angola"
            s.CabecalhoDoRelatorio = UCase(Primeira_Linha & Segunda_linha)
            s.TituloDoRelatorio = UCase("CONTROLO DIÁRIO DE CARGA HORÁRIA POR CATEGORIA DE INTERVALO")

            s.FotoDados = dalbenia.Pasta_de_fotos & "/Logo.png"
            s.NomeResponsavel = "----------------------"
            s.DesignacaoDaEmpresa = UCase(PARAMETROS.Designacao)
            ' The signing date is the moment the report is built, not Data50; the month number is
            ' turned into a name by an external helper.
            s.DataAssinatura = UCase(PARAMETROS.City & ", aos " & Now.Day & " de " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " de " & Now.Year)
            s.RodapePublicidadeJALNEVAN = "Processado por Software Cyderex [Sistema Integrado de Gestão Empresarial]"
            LISTA.Add(s)
            End While
        Finally
            ' Runs even when a row fails to convert, so the reader and connection are released
            ' before the exception propagates.
            Reader.Close()
            Connection.Close()
        End Try


        ' Rows come back in the query's order, which is alphabetical by category designation.
        Return LISTA
    End Function

End Class
