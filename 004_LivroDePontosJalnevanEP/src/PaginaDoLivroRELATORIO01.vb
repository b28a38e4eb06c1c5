' Builds the rows of a monthly attendance report for one employee. It runs one OleDb query that
' joins that employee's signature records with the employee's name, sorted by record date. Each
' record becomes one PaginaDoLivroRELATORIO01 holding a running number, entry and exit times,
' justification text and colour names. Every row also repeats the same header, title, logo path,
' company name and signing date, taken from a parameters object. The reader and the connection are
' closed in Finally, both when the method returns and when it throws.
Imports System.Data.OleDb
Imports Torvalor.Numeros
Imports Torvalor.Soldevan
Public Class PaginaDoLivroRELATORIO01
    Public Property NomeDoFuncionario As String
    Public Property FuncaoDoFuncionario As String
    Public Property CodigoFuncionario As String
    Public Property DataPagina As String
    Public Property SituacaoAssinatura As String
    Public Property Justificada As String
    Public Property Comentario As String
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
    ''' Id_Func50 is the only bound parameter. Mes50 and Ano50 filter on DataRegisto and also appear
    ''' in the report title. The list is empty when no record matches.
    ''' </summary>
    Public Shared Function CRIAR(ByVal Id_Func50 As String, ByVal Mes50 As Integer, ByVal Ano50 As Integer) As List(Of PaginaDoLivroRELATORIO01)
        Dim db As New OleDbConnection
        Dim Sql01 As String
        Dim cmd As New OleDbCommand
        Dim rs As OleDbDataReader = Nothing
        db.ConnectionString = String_de_Conexao
        ' The connection is opened before the Try, so the Finally below only covers failures that
        ' happen after the connection is open.
        db.Open()
        Try
        Dim _3a As String = "A.CodigoPaginaLivro, A.CodigoFuncionario, A.Assinatura, A.DataRegisto, A.Username, A.FaltaJustificada,"
        Dim _3b As String = "A.ComentarioJustificacao, A.HoraEntrada, A.MinutoEntrada, A.HoraSaida,"
        Dim _3c As String = "A.MinutoSaida, F.Nome"
        Dim _3 As String = _3a + _3b + _3c
        Dim _4 As String = " WHERE A.CodigoFuncionario = F.CodigoFuncionario and A.CodigoFuncionario = ?"
        ' Month and year go into the SQL text as numbers, while the employee code goes through the
        ' ? placeholder bound below.
        Dim _5 As String = " and MONTH(DataRegisto) = " + CStr(Mes50) + " and YEAR(DataRegisto) = " + CStr(Ano50) + ""
        Dim _6 As String = _4 + _5
        Dim _9 As String = " ORDER BY DataRegisto  ASC"
        Dim _2 As String = "tb02AssinaturaFuncionarios as A, tb02Funcionarios as F"
        ' The WHERE clause joins each signature to its employee. For example, Mes50 = 3 keeps only
        ' March records of the given year, oldest first.
        Sql01 = "SELECT " + _3 + " FROM " + _2 + "" + _6 + "" + _9 + ""
        cmd.CommandText = Sql01
        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = db
        ' OleDb binds parameters by position, so this value fills the single ? in the WHERE
        ' clause.
        cmd.Parameters.AddWithValue("?", Id_Func50)
        rs = cmd.ExecuteReader
        Dim Lista As New List(Of PaginaDoLivroRELATORIO01)
        Dim i As Integer = 0
        ' i counts rows in date order and becomes NumeracaoRegisto, so the first record is
        ' numbered from 1, converted with width 2.
        While rs.Read
            i = i + 1
            Dim _x1 As New PaginaDoLivroRELATORIO01()
            _x1.NumeracaoRegisto = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 2)
            ' Ordinals follow the SELECT list order, so reordering columns there shifts every
            ' index used here.
            _x1.CodigoFuncionario = rs(1)
            _x1.SituacaoAssinatura = rs(2)
            _x1.DataPagina = rs(3)
            ' These implicit conversions throw if a column holds DBNull, and the exception leaves
            ' through Finally.
            Dim Falta_Justificada As Boolean = rs(5)
            Dim ComentarioDaJustificacao As String = rs(6)
            Dim Hora_De_Entrada As Integer = rs(7)
            Dim MInuto_De_Entrada As Integer = rs(8)
            Dim Hora_De_Saida As Integer = rs(9)
            Dim Minuto_De_Saida As Integer = rs(10)
            _x1.NomeDoFuncionario = rs(11)
            Dim _4Sp As String = ""
            Dim _5Sp As String = ""
            Dim HoraEntradaS As String
            Dim HoraSaidaS As String
            Dim MinutoEntradaS As String
            Dim MinutoSaidaS As String
            HoraEntradaS = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Hora_De_Entrada, 2)
            HoraSaidaS = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Hora_De_Saida, 2)
            MinutoEntradaS = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(MInuto_De_Entrada, 2)
            MinutoSaidaS = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Minuto_De_Saida, 2)
            ' Green is the default. Only rows whose signature reads FALTOSO change it.
            _x1.CorDaAssinatura = "Green"
            _x1.CorDaJustificacao = "Green"
            ' UCase makes the test ignore case, so "faltoso" also counts as an absence.
            If UCase(_x1.SituacaoAssinatura) = "FALTOSO" Then
                ' A justified absence shows black with its comment. An unjustified one shows red
                ' with an empty comment.
                Select Case Falta_Justificada
                    Case True
                        _x1.Justificada = "Sim"
                        _x1.Comentario = ComentarioDaJustificacao
                        _x1.CorDaAssinatura = "Black"
                        _x1.CorDaJustificacao = "Black"
                    Case Else
                        _x1.Justificada = "Não"
                        _x1.Comentario = ""
                        _x1.CorDaAssinatura = "Red"
                        _x1.CorDaJustificacao = "Red"
                End Select
                ' Absent rows show placeholder times instead of the stored hours.
                _x1.HoraDeEntrada = "--: --"
                _x1.HoraDeSaida = "--: --"
            Else
                _x1.Justificada = _4Sp
                _x1.Comentario = _5Sp
                ' Present rows join the converted hour and minute with "H", so hour 8 and minute 5
                ' give those two width-2 parts around an H.
                _x1.HoraDeEntrada = HoraEntradaS + "H" + MinutoEntradaS
                _x1.HoraDeSaida = HoraSaidaS + "H" + MinutoSaidaS
            End If
            ' The parameters object is created again for every row. The header, title and company
            ' fields are the same on each row.
            Dim p1 As New Lanrobex.Parametros(dalbenia.String_de_Conexao)
            Dim Cabeçalho01 As String
            Dim Cabeçalho02 As String
            Cabeçalho01 = p1.Endereco + vbNewLine + "NIF: " + p1.Contribuinte + vbNewLine
            Cabeçalho02 = "Tel: " + p1.Telefones + vbNewLine + p1.Provincia + "-Angola"
            _x1.CabecalhoDoRelatorio = UCase(Cabeçalho01 + Cabeçalho02)
            _x1.TituloDoRelatorio = UCase("RESUMO DE CONTROLO DE PRESENÇAS - " + BUSCAR_NOME_APARTIR_DO_NUMERO(Mes50) + " DE " + CStr(Ano50))
            _x1.FotoDados = Pasta_de_fotos + "/Logo.png"
            _x1.NomeResponsavel = "----------------------"
            _x1.DesignacaoDaEmpresa = UCase(p1.Designacao)
            ' The signing date comes from the current clock, not from any record date.
            _x1.DataAssinatura = UCase(p1.City + ", aos " + CStr(Now.Day) + " de " + BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) + " de " + CStr(Now.Year))
            _x1.RodapePublicidadeJALNEVAN = ""
            Lista.Add(_x1)
        End While
        Return Lista
        Finally
            If rs IsNot Nothing Then rs.Close()
            db.Close()
        End Try
    End Function
End Class
