' Copies the rows of eight reference tables from one OLE DB database into another that has the
' same table layout. Each Shared function opens the source connection and reads every row of one
' table with an unfiltered SELECT. For each row it opens a new destination connection, runs one
' INSERT built from that row's values, and closes the connection again. Text values go into the
' SQL as quoted literals with single quotes doubled, and two functions pass one value as a
' positional parameter instead. TRANSFERIR_TUDO_INICIAL runs the eight functions in a fixed order
' on one pair of connection strings and combines their results.
Imports System.Data.OleDb

Public Class TransferenciaTabelasAGT

    ''' <summary>
    ''' Instance properties. All the transfer functions below are Shared and do not read them.
    ''' </summary>
    Public Property NomeDaTabela As String
    Public Property NumeroOrdem As String

    ''' <summary>
    ''' Copies every row of tb100ActEncoAGT from the source to the destination. It returns whether
    ''' the number of rows read equals the number inserted. Unlike the functions after it, this one
    ''' wraps the work in Try/Finally, so the source connection is closed even when a read or insert
    ''' throws; the exception still reaches the caller.
    ''' </summary>
    Public Shared Function TRANSFERIR_ACTIVIDADES_ECONOMICAS(StCon_Origem50 As String, StCon_Destino50 As String) As Boolean
        Dim CN50 As New OleDbConnection
        Dim Cmd50 As New OleDbCommand
        CN50.ConnectionString = StCon_Origem50
        CN50.Open()
        Try

        ' Concatenating the two parts gives the SELECT column list. Its order must match the
        ' Item(0) to Item(2) reads in the loop.
        Dim Campos50 As String = "CodigoDaActividadeEconomica, Designacao, Excluido"
        Dim Valores50 As String = ""
        Dim NomeCampos50 As String = Campos50 + Valores50

        ' An empty string, so the SELECT has no WHERE clause and reads the whole table. Any
        ' criterion put here must start with a space, because it is appended directly after the
        ' table name.
        Dim CriterioDePesquisa50 As String = ""
        Dim StrCmd50 As String = "SELECT " & NomeCampos50 & " FROM tb100ActEncoAGT" & CriterioDePesquisa50 & ""
        Cmd50.CommandText = StrCmd50
        Cmd50.CommandType = CommandType.Text
        Cmd50.Connection = CN50
        Dim dr50 As OleDbDataReader = Cmd50.ExecuteReader
        ' The first counter rises as soon as a row is read, the second only after that row's
        ' INSERT has returned. An exception thrown between the two leaves the function instead of
        ' making the counts differ.
        Dim QuantidadeTransferida50 As Integer = 0
        Dim QuantidadeTransferidaComSucesso50 As Integer = 0

        While dr50.Read
            QuantidadeTransferida50 += 1

            ' These reads rely on VB's implicit conversion from the column value. A NULL in any of
            ' the three columns throws here rather than being copied.
            Dim CodigoDaActividadeEconomica50 As String = dr50.Item(0)
            Dim Designacao50 As String = dr50.Item(1)
            Dim Excluido50 As Boolean = dr50.Item(2)

            ' A separate destination connection is opened and closed for every source row, while
            ' the source reader stays open on its own connection.
            Dim CNDestino50 As New OleDbConnection
            Dim CmdDestino50 As New OleDbCommand
            CNDestino50.ConnectionString = StCon_Destino50
            CNDestino50.Open()
            Dim CamposDestino50 As String = "CodigoDaActividadeEconomica, Designacao, Excluido"
            Dim ValoresDestino50 As String = ""
            Dim NomeCamposDestino50 As String = CamposDestino50 + ValoresDestino50
            ' Text values are wrapped in quotes with each embedded quote doubled, and the Boolean
            ' is written as the word True or False. For example, code A'1, designation X and
            ' Excluido False give 'A''1', 'X', False.
            Dim ValoreCampos50 As String = "'" & Replace(CodigoDaActividadeEconomica50, "'", "''") & "', '" & Replace(Designacao50, "'", "''") & "', " & Excluido50 & ""
            Dim ValoreCampos50_2 As String = ""
            Dim ValoreCampos50_Final As String = ValoreCampos50 + ValoreCampos50_2

            Dim StrCmdInsert50 As String = "INSERT INTO tb100ActEncoAGT (" & NomeCamposDestino50 & ") VALUES (" & ValoreCampos50_Final & ")"
            CmdDestino50.CommandText = StrCmdInsert50
            CmdDestino50.CommandType = CommandType.Text
            CmdDestino50.Connection = CNDestino50
            ' ExecuteReader runs the INSERT. The Finally closes the destination connection whether
            ' the insert succeeds or throws, and the success counter is reached only on success.
            Try
            Dim drDestino50 As OleDbDataReader = CmdDestino50.ExecuteReader
            Finally
            CNDestino50.Close()
            End Try
            QuantidadeTransferidaComSucesso50 += 1
        End While

        ' Compares the two counters. An empty source table gives 0 = 0 and therefore True.
        Return QuantidadeTransferida50 = QuantidadeTransferidaComSucesso50
        Finally
            CN50.Close()
        End Try
    End Function


    ''' <summary>
    ''' Follows the same per-row flow as the economic-activities copy for the four columns of
    ''' tb100CategoriaImpostos, without Try/Finally around the connections.
    ''' </summary>
    Public Shared Function TRANSFERIR_CATEGORIA_DE_IMPOSTOS(sTa50 As String, sTb50 As String) As Boolean
        Dim CN50 As New OleDbConnection
        Dim Cmd50 As New OleDbCommand
        CN50.ConnectionString = sTa50
        CN50.Open()

        Dim Campos50 As String = "CodigoCategoriaImposto, Designacao, AditeMontanteFixo, Excluido"
        Dim Valores50 As String = ""
        Dim NomeCampos50 As String = Campos50 + Valores50

        Dim CriterioDePesquisa50 As String = ""
        Dim StrCmd50 As String = "SELECT " & NomeCampos50 & " FROM tb100CategoriaImpostos" & CriterioDePesquisa50 & ""
        Cmd50.CommandText = StrCmd50
        Cmd50.CommandType = CommandType.Text
        Cmd50.Connection = CN50
        Dim dr50 As OleDbDataReader = Cmd50.ExecuteReader
        Dim QuantidadeTransferida50 As Integer = 0
        Dim QuantidadeTransferidaComSucesso50 As Integer = 0

        While dr50.Read
            QuantidadeTransferida50 += 1

            Dim CodigoCategoriaImposto50 As String = dr50.Item(0)
            Dim Designacao50 As String = dr50.Item(1)
            Dim AditeMontanteFixo50 As Boolean = dr50.Item(2)
            Dim Excluido50 As Boolean = dr50.Item(3)

            Dim CNDestino50 As New OleDbConnection
            Dim CmdDestino50 As New OleDbCommand
            CNDestino50.ConnectionString = sTb50
            CNDestino50.Open()
            Dim CamposDestino50 As String = "CodigoCategoriaImposto, Designacao, AditeMontanteFixo, Excluido"
            Dim ValoresDestino50 As String = ""
            Dim NomeCamposDestino50 As String = CamposDestino50 + ValoresDestino50
            ' Both Booleans are rendered as True/False words. For example, codes C1 and Taxa with
            ' AditeMontanteFixo True and Excluido False give 'C1', 'Taxa', True,  False.
            Dim ValoreCampos50 As String = "'" & Replace(CodigoCategoriaImposto50, "'", "''") & "', '" & Replace(Designacao50, "'", "''") & "', " & AditeMontanteFixo50 & ",  " & Excluido50 & ""
            Dim ValoreCampos50_2 As String = ""
            Dim ValoreCampos50_Final As String = ValoreCampos50 + ValoreCampos50_2

            Dim StrCmdInsert50 As String = "INSERT INTO tb100CategoriaImpostos (" & NomeCamposDestino50 & ") VALUES (" & ValoreCampos50_Final & ")"
            CmdDestino50.CommandText = StrCmdInsert50
            CmdDestino50.CommandType = CommandType.Text
            CmdDestino50.Connection = CNDestino50
            Dim drDestino50 As OleDbDataReader = CmdDestino50.ExecuteReader
            CNDestino50.Close()
            QuantidadeTransferidaComSucesso50 += 1
        End While
        CN50.Close()

        Return QuantidadeTransferida50 = QuantidadeTransferidaComSucesso50
    End Function

    ''' <summary>
    ''' Copies tb100FormasDePgmto, eight columns per row. Comentario is the only column that accepts
    ''' NULL here.
    ''' </summary>
    Public Shared Function TRANSFERIR_FORMAS_DE_PAGAMENTOS(sTa50 As String, sTb50 As String) As Boolean
        Dim CN50 As New OleDbConnection
        Dim Cmd50 As New OleDbCommand
        CN50.ConnectionString = sTa50
        CN50.Open()

        ' Campos50 ends with a comma and Valores50 does not start with one, so joining them yields
        ' a valid list: …EhPadrao,Comentario…. The same split is repeated for the destination.
        Dim Campos50 As String = "Numeracao, CodigoForma, Designacao, EhPadrao,"
        Dim Valores50 As String = "Comentario, VamosUsar, Conta, TaxaDesconto"
        Dim NomeCampos50 As String = Campos50 + Valores50

        Dim CriterioDePesquisa50 As String = ""
        Dim StrCmd50 As String = "SELECT " & NomeCampos50 & " FROM tb100FormasDePgmto" & CriterioDePesquisa50 & ""
        Cmd50.CommandText = StrCmd50
        Cmd50.CommandType = CommandType.Text
        Cmd50.Connection = CN50
        Dim dr50 As OleDbDataReader = Cmd50.ExecuteReader
        Dim QuantidadeTransferida50 As Integer = 0
        Dim QuantidadeTransferidaComSucesso50 As Integer = 0

        While dr50.Read
            QuantidadeTransferida50 += 1

            Dim Numeracao50 As Integer = dr50.Item(0)
            Dim CodigoForma50 As String = dr50.Item(1)
            Dim Designacao50 As String = dr50.Item(2)
            Dim EhPadrao50 As Boolean = dr50.Item(3)
            ' A NULL comment is kept as Nothing so the INSERT below can write the keyword NULL
            ' instead of a quoted empty string.
            Dim Comentario50 As String = If(IsDBNull(dr50.Item(4)), Nothing, CStr(dr50.Item(4)))

            Dim VamosUsar50 As Boolean = dr50.Item(5)
            Dim Conta50 As String = dr50.Item(6)
            Dim TaxaDesconto50 As Double = dr50.Item(7)

            Dim CNDestino50 As New OleDbConnection
            Dim CmdDestino50 As New OleDbCommand
            CNDestino50.ConnectionString = sTb50
            CNDestino50.Open()
            Dim CamposDestino50 As String = "Numeracao, CodigoForma, Designacao, EhPadrao,"
            Dim ValoresDestino50 As String = "Comentario, VamosUsar, Conta, TaxaDesconto"
            Dim NomeCamposDestino50 As String = CamposDestino50 + ValoresDestino50
            ' This fragment ends with a comma so that ValoreCampos50_2 can start directly with the
            ' fifth value. Removing either comma or fragment would leave the value count out of
            ' step with the eight columns.
            Dim ValoreCampos50 As String = "" & Numeracao50 & ", '" & Replace(CodigoForma50, "'", "''") & "', '" & Replace(Designacao50, "'", "''") & "', " & EhPadrao50 & ","
            ' TaxaDesconto is put in quotes as text, formatted by the current culture. A value of
            ' 2.5 becomes '2.5' or '2,5' depending on the culture's decimal separator, and the
            ' destination has to convert it back to a number.
            Dim ValoreCampos50_2 As String = If(Comentario50 Is Nothing, "NULL", "'" & Replace(Comentario50, "'", "''") & "'") & ", " & VamosUsar50 & ", '" & Replace(Conta50, "'", "''") & "', '" & TaxaDesconto50 & "'"
            Dim ValoreCampos50_Final As String = ValoreCampos50 + ValoreCampos50_2
            Dim StrCmdInsert50 As String = "INSERT INTO tb100FormasDePgmto (" & NomeCamposDestino50 & ") VALUES (" & ValoreCampos50_Final & ")"
            CmdDestino50.CommandText = StrCmdInsert50
            CmdDestino50.CommandType = CommandType.Text
            CmdDestino50.Connection = CNDestino50
            Dim drDestino50 As OleDbDataReader = CmdDestino50.ExecuteReader
            CNDestino50.Close()
            QuantidadeTransferidaComSucesso50 += 1
        End While
        CN50.Close()

        Return QuantidadeTransferida50 = QuantidadeTransferidaComSucesso50
    End Function


    ''' <summary>
    ''' Copies tb100Impostos, fifteen columns per row, split over three string fragments for both
    ''' the column list and the values.
    ''' </summary>
    Public Shared Function TRANASFERIR_IMPOSTOS(sTa50 As String, sTb50 As String) As Boolean
        Dim CN50 As New OleDbConnection
        Dim Cmd50 As New OleDbCommand
        CN50.ConnectionString = sTa50
        CN50.Open()

        Dim Campos50 As String = "Numeracao, CodigoCategoriaImposto, CodigoImposto, PaisDoImposto,"
        Dim Valores50 As String = "CodigoImpostoAGT, DescricaoDoImposto, DataDeFimDeVigencia,"
        Dim Valores50_2 As String = "EhEstatico, TaxaDoImposto, MontanteDoImposto, Excluido, Estado, Observacao, RegimeDoIva, ObsDonoDoIVA"

        ' The three parts join into fifteen column names. Item(0) to Item(14) in the loop depend
        ' on this exact order.
        Dim NomeCampos50 As String = Campos50 + Valores50 + Valores50_2

        Dim CriterioDePesquisa50 As String = ""
        Dim StrCmd50 As String = "SELECT " & NomeCampos50 & " FROM tb100Impostos" & CriterioDePesquisa50 & ""
        Cmd50.CommandText = StrCmd50
        Cmd50.CommandType = CommandType.Text
        Cmd50.Connection = CN50
        Dim dr50 As OleDbDataReader = Cmd50.ExecuteReader
        Dim QuantidadeTransferida50 As Integer = 0
        Dim QuantidadeTransferidaComSucesso50 As Integer = 0

        While dr50.Read
            QuantidadeTransferida50 += 1

            Dim Numeracao50 As Integer = dr50.Item(0)
            Dim CodigoCategoriaImposto50 As String = dr50.Item(1)
            Dim CodigoImposto50 As String = dr50.Item(2)
            Dim PaisDoImposto50 As String = dr50.Item(3)
            Dim CodigoImpostoAGT50 As String = dr50.Item(4)
            Dim DescricaoDoImposto50 As String = dr50.Item(5)

            ' A NULL date is kept as an empty value here and written as NULL below; a NULL in
            ' any other column still throws.
            Dim DataDeFimDeVigencia50 As Date? = If(IsDBNull(dr50.Item(6)), CType(Nothing, Date?), CDate(dr50.Item(6)))
            ' Numeric and Boolean columns convert implicitly. Observacao, RegimeDoIva and
            ' ObsDonoDoIVA are read into String just like the required text columns.
            Dim EhEstatico50 As Boolean = dr50.Item(7)
            Dim TaxaDoImposto50 As Double = dr50.Item(8)
            Dim MontanteDoImposto50 As Double = dr50.Item(9)
            Dim Excluido50 As Boolean = dr50.Item(10)
            Dim Estado50 As String = dr50.Item(11)

            Dim Observacao50 As String = dr50.Item(12)
            Dim RegimeDoIva50 As String = dr50.Item(13)
            Dim ObsDonoDoIVA50 As String = dr50.Item(14)

            Dim CNDestino50 As New OleDbConnection
            Dim CmdDestino50 As New OleDbCommand
            CNDestino50.ConnectionString = sTb50
            CNDestino50.Open()
            ' The destination column list repeats the source list piece by piece. Both must keep
            ' the same fifteen names in the same order as the three value fragments below.
            Dim CamposDestino50 As String = "Numeracao, CodigoCategoriaImposto, CodigoImposto, PaisDoImposto,"
            Dim ValoresDestino50 As String = "CodigoImpostoAGT, DescricaoDoImposto, DataDeFimDeVigencia,"
            Dim ValoresDestino50_2 As String = "EhEstatico, TaxaDoImposto, MontanteDoImposto, Excluido, Estado, Observacao, RegimeDoIva, ObsDonoDoIVA"
            Dim NomeCamposDestino50 As String = CamposDestino50 + ValoresDestino50 + ValoresDestino50_2
            Dim ValoreCampos50 As String = "" & Numeracao50 & ", '" & Replace(CodigoCategoriaImposto50, "'", "''") & "', '" & Replace(CodigoImposto50, "'", "''") & "', '" & Replace(PaisDoImposto50, "'", "''") & "', '" & Replace(CodigoImpostoAGT50, "'", "''") & "',"
            ' A present date is turned into text with the current culture's date format and
            ' quoted, so the destination must be able to parse that format. An absent date becomes
            ' the bare keyword NULL.
            Dim ValoreCampos50_2 As String = "'" & Replace(DescricaoDoImposto50, "'", "''") & "', " & If(DataDeFimDeVigencia50.HasValue, "'" & DataDeFimDeVigencia50.Value & "'", "NULL") & ", " & EhEstatico50 & ","
            ' TaxaDoImposto and MontanteDoImposto are quoted like text. For example, a rate of 14
            ' and an amount of 0 give '14', '0', so the culture's decimal separator applies to any
            ' fraction.
            Dim ValoreCampos50_3 As String = "'" & TaxaDoImposto50 & "', '" & MontanteDoImposto50 & "', " & Excluido50 & ",'" & Replace(Estado50, "'", "''") & "','" & Replace(Observacao50, "'", "''") & "', '" & Replace(RegimeDoIva50, "'", "''") & "','" & Replace(ObsDonoDoIVA50, "'", "''") & "'"

            Dim ValoreCampos50_Final As String = ValoreCampos50 + ValoreCampos50_2 + ValoreCampos50_3
            Dim StrCmdInsert50 As String = "INSERT INTO tb100Impostos (" & NomeCamposDestino50 & ") VALUES (" & ValoreCampos50_Final & ")"
            CmdDestino50.CommandText = StrCmdInsert50
            CmdDestino50.CommandType = CommandType.Text
            CmdDestino50.Connection = CNDestino50
            Dim drDestino50 As OleDbDataReader = CmdDestino50.ExecuteReader
            CNDestino50.Close()
            QuantidadeTransferidaComSucesso50 += 1
        End While
        CN50.Close()

        Return QuantidadeTransferida50 = QuantidadeTransferidaComSucesso50
    End Function

    ''' <summary>
    ''' Copies tb100Moedas with six columns per row, using the same open-read-insert-close flow as
    ''' the other functions.
    ''' </summary>
    Public Shared Function TRANSFERIR_MOEDAS(sTa50 As String, sTb50 As String) As Boolean
        Dim CN50 As New OleDbConnection
        Dim Cmd50 As New OleDbCommand
        CN50.ConnectionString = sTa50
        CN50.Open()

        Dim Campos50 As String = "Numeracao, CodigoMoeda, NomeDaMoeda, TaxaDeCambio,"
        Dim Valores50 As String = "Activo, Padrao"
        Dim NomeCampos50 As String = Campos50 + Valores50

        Dim CriterioDePesquisa50 As String = ""
        Dim StrCmd50 As String = "SELECT " & NomeCampos50 & " FROM tb100Moedas" & CriterioDePesquisa50 & ""
        Cmd50.CommandText = StrCmd50
        Cmd50.CommandType = CommandType.Text
        Cmd50.Connection = CN50
        Dim dr50 As OleDbDataReader = Cmd50.ExecuteReader
        Dim QuantidadeTransferida50 As Integer = 0
        Dim QuantidadeTransferidaComSucesso50 As Integer = 0

        While dr50.Read
            QuantidadeTransferida50 += 1

            Dim Numeracao50 As Integer = dr50.Item(0)
            Dim CodigoMoeda50 As String = dr50.Item(1)
            Dim NomeDaMoeda50 As String = dr50.Item(2)
            Dim TaxaDeCambio50 As Double = dr50.Item(3)
            Dim Activo50 As Boolean = dr50.Item(4)
            Dim Padrao50 As Boolean = dr50.Item(5)

            Dim CNDestino50 As New OleDbConnection
            Dim CmdDestino50 As New OleDbCommand
            CNDestino50.ConnectionString = sTb50
            CNDestino50.Open()
            Dim CamposDestino50 As String = "Numeracao, CodigoMoeda, NomeDaMoeda, TaxaDeCambio,"
            Dim ValoresDestino50 As String = "Activo, Padrao"
            Dim NomeCamposDestino50 As String = CamposDestino50 + ValoresDestino50

            ' The exchange rate is quoted text and the fragment ends with ", ". For example, row
            ' 1, AOA, Kwanza, 1 gives 1, 'AOA', 'Kwanza', '1', and the next fragment then adds the
            ' two Booleans.
            Dim ValoreCampos50 As String = "" & Numeracao50 & ", '" & Replace(CodigoMoeda50, "'", "''") & "', '" & Replace(NomeDaMoeda50, "'", "''") & "', '" & TaxaDeCambio50 & "', "
            ' Activo and Padrao are appended as the words True and False. Example: True, False.
            Dim ValoreCampos50_2 As String = "" & Activo50 & ", " & Padrao50 & ""
            Dim ValoreCampos50_Final As String = ValoreCampos50 + ValoreCampos50_2
            Dim StrCmdInsert50 As String = "INSERT INTO tb100Moedas (" & NomeCamposDestino50 & ") VALUES (" & ValoreCampos50_Final & ")"
            CmdDestino50.CommandText = StrCmdInsert50
            CmdDestino50.CommandType = CommandType.Text
            CmdDestino50.Connection = CNDestino50
            Dim drDestino50 As OleDbDataReader = CmdDestino50.ExecuteReader
            CNDestino50.Close()
            QuantidadeTransferidaComSucesso50 += 1
        End While
        CN50.Close()

        Return QuantidadeTransferida50 = QuantidadeTransferidaComSucesso50
    End Function

    ''' <summary>
    ''' Copies tb100MotivosDeIsencao with twelve columns per row. The first column is sent as a
    ''' parameter and the rest as literals.
    ''' </summary>
    Public Shared Function TRANSFERIR_MOTIVOS_DE_ISENCAO(sTa50 As String, sTb50 As String) As Boolean
        Dim CN50 As New OleDbConnection
        Dim Cmd50 As New OleDbCommand
        CN50.ConnectionString = sTa50
        CN50.Open()

        Dim Campos50 As String = "NumeracaoDoGrupo, CodigoCategoriaImposto, CodigoMotivo, Designacao,"
        Dim Valores50 As String = "DescricaoAGT, RegimeDoIVA, DescricaoSigenatica, EhParanada,"
        Dim Valores50_2 As String = "Lei, Numeracao, Excluido, Activo"
        ' These parts are joined with & rather than +, with the same result for strings: each part
        ' ends with a comma so the names stay separated.
        Dim NomeCampos50 As String = Campos50 & Valores50 & Valores50_2

        Dim CriterioDePesquisa50 As String = ""
        Dim StrCmd50 As String = "SELECT " & NomeCampos50 & " FROM tb100MotivosDeIsencao" & CriterioDePesquisa50 & ""
        Cmd50.CommandText = StrCmd50
        Cmd50.CommandType = CommandType.Text
        Cmd50.Connection = CN50
        Dim dr50 As OleDbDataReader = Cmd50.ExecuteReader
        Dim QuantidadeTransferida50 As Integer = 0
        Dim QuantidadeTransferidaComSucesso50 As Integer = 0

        While dr50.Read
            QuantidadeTransferida50 += 1

            ' NumeracaoDoGrupo is read as a String and sent later as the value of the single ?
            ' placeholder, so the provider converts it to the destination column type.
            Dim NumeracaoDoGrupo50 As String = dr50.Item(0)
            Dim CodigoCategoriaImposto50 As String = dr50.Item(1)
            Dim CodigoMotivo50 As String = dr50.Item(2)
            Dim Designacao50 As String = dr50.Item(3)
            Dim DescricaoAGT50 As String = dr50.Item(4)

            Dim RegimeDoIVA50 As String = dr50.Item(5)
            Dim DescricaoSigenatica50 As String = dr50.Item(6)
            Dim EhParanada50 As Boolean = dr50.Item(7)
            Dim Lei50 As String = dr50.Item(8)
            Dim Numeracao50 As Integer = dr50.Item(9)
            Dim Excluido50 As Boolean = dr50.Item(10)
            Dim Activo50 As Boolean = dr50.Item(11)

            Dim CNDestino50 As New OleDbConnection
            Dim CmdDestino50 As New OleDbCommand
            CNDestino50.ConnectionString = sTb50
            CNDestino50.Open()
            Dim CamposDestino50 As String = "NumeracaoDoGrupo, CodigoCategoriaImposto, CodigoMotivo, Designacao,"
            Dim ValoresDestino50 As String = "DescricaoAGT, RegimeDoIVA, DescricaoSigenatica, EhParanada,"
            Dim ValoresDestino50_2 As String = "Lei, Numeracao, Excluido, Activo"
            Dim NomeCamposDestino50 As String = CamposDestino50 & ValoresDestino50 & ValoresDestino50_2

            ' The leading ? stands for NumeracaoDoGrupo. Every other value is spliced into the
            ' text, with quotes doubled in the string columns.
            Dim ValoreCampos50 As String = "?, '" & Replace(CodigoCategoriaImposto50, "'", "''") & "', '" & Replace(CodigoMotivo50, "'", "''") & "', '" & Replace(Designacao50, "'", "''") & "',"
            Dim ValoreCampos50_2 As String = "'" & Replace(DescricaoAGT50, "'", "''") & "', '" & Replace(RegimeDoIVA50, "'", "''") & "', '" & Replace(DescricaoSigenatica50, "'", "''") & "', " & EhParanada50 & ","
            ' This closes the list with Lei, Numeracao and the two Booleans. Example: 'L1', 7,
            ' False, True.
            Dim ValoreCampos50_3 As String = "'" & Replace(Lei50, "'", "''") & "', " & Numeracao50 & ", " & Excluido50 & ", " & Activo50 & ""
            Dim ValoreCampos50_4 As String = ""
            Dim ValoreCampos50_5 As String = ""
            ' The two empty fragments add nothing, so the final list holds twelve values, matching
            ' the twelve columns.
            Dim ValoreCampos50_Final As String = ValoreCampos50 & ValoreCampos50_2 & ValoreCampos50_3 & ValoreCampos50_4 & ValoreCampos50_5
            Dim StrCmdInsert50 As String = "INSERT INTO tb100MotivosDeIsencao (" & NomeCamposDestino50 & ") VALUES (" & ValoreCampos50_Final & ")"
            CmdDestino50.CommandText = StrCmdInsert50
            ' OLE DB binds parameters in plain text commands by position and ignores the name.
            ' This one value therefore fills the only ? in the statement. Adding a second ? would
            ' require a second parameter added in the same order.
            CmdDestino50.Parameters.AddWithValue("@NumeracaoDoGrupo", NumeracaoDoGrupo50)
            CmdDestino50.CommandType = CommandType.Text
            CmdDestino50.Connection = CNDestino50
            Dim drDestino50 As OleDbDataReader = CmdDestino50.ExecuteReader
            CNDestino50.Close()
            QuantidadeTransferidaComSucesso50 += 1
        End While
        CN50.Close()

        Return QuantidadeTransferida50 = QuantidadeTransferidaComSucesso50
    End Function

    ''' <summary>
    ''' Copies tb100RegimesDeImposto, three columns per row, with a single column fragment and a
    ''' single value fragment.
    ''' </summary>
    Public Shared Function TRANSFERIR_REGIME_DE_IMPOSTOS(sTa50 As String, sTb50 As String) As Boolean
        Dim CN50 As New OleDbConnection
        Dim Cmd50 As New OleDbCommand
        CN50.ConnectionString = sTa50
        CN50.Open()

        Dim Campos50 As String = "Numeracao, CodigoRegime, NomeDoRegime"
        Dim Valores50 As String = ""
        Dim NomeCampos50 As String = Campos50 + Valores50

        Dim CriterioDePesquisa50 As String = ""
        Dim StrCmd50 As String = "SELECT " & NomeCampos50 & " FROM tb100RegimesDeImposto" & CriterioDePesquisa50 & ""
        Cmd50.CommandText = StrCmd50
        Cmd50.CommandType = CommandType.Text
        Cmd50.Connection = CN50
        Dim dr50 As OleDbDataReader = Cmd50.ExecuteReader
        Dim QuantidadeTransferida50 As Integer = 0
        Dim QuantidadeTransferidaComSucesso50 As Integer = 0

        While dr50.Read
            QuantidadeTransferida50 += 1

            Dim Numeracao50 As Integer = dr50.Item(0)
            Dim CodigoRegime50 As String = dr50.Item(1)
            Dim NomeDoRegime50 As String = dr50.Item(2)

            Dim CNDestino50 As New OleDbConnection
            Dim CmdDestino50 As New OleDbCommand
            CNDestino50.ConnectionString = sTb50
            CNDestino50.Open()
            Dim CamposDestino50 As String = "Numeracao, CodigoRegime, NomeDoRegime"
            ' Numeracao goes in unquoted and the two texts are quoted. For example, 3, R'1, Geral
            ' gives 3, 'R''1', 'Geral'.
            Dim ValoreCampos50 As String = "" & Numeracao50 & ", '" & Replace(CodigoRegime50, "'", "''") & "', '" & Replace(NomeDoRegime50, "'", "''") & "'"

            Dim StrCmdInsert50 As String = "INSERT INTO tb100RegimesDeImposto (" & CamposDestino50 & ") VALUES (" & ValoreCampos50 & ")"
            CmdDestino50.CommandText = StrCmdInsert50
            CmdDestino50.CommandType = CommandType.Text
            CmdDestino50.Connection = CNDestino50
            Dim drDestino50 As OleDbDataReader = CmdDestino50.ExecuteReader
            CNDestino50.Close()
            QuantidadeTransferidaComSucesso50 += 1
        End While
        CN50.Close()

        Return QuantidadeTransferida50 = QuantidadeTransferidaComSucesso50
    End Function

    ''' <summary>
    ''' Reads eleven columns from tb100TiposDocAGT and writes eight of them into the destination
    ''' table of the same name. Numeracao is sent as a parameter.
    ''' </summary>
    Public Shared Function TRANSFERIR_TIPOS_DE_DOCUMENTOS_AGT(sTa50 As String, sTb50 As String) As Boolean
        Dim CN50 As New OleDbConnection
        Dim Cmd50 As New OleDbCommand
        CN50.ConnectionString = sTa50
        CN50.Open()

        Dim Campos50 As String = "Numeracao, CodigoTipoDocumento, Designacao, Apelido,"
        Dim Valores50 As String = "Modulo, Comentario, Excluido, CodigoSerieAplicacao,"
        Dim Valores50_2 As String = "CodigoSerieManual, CodigoSerieIntegrado, ModeloDaFactura"
        Dim NomeCampos50 As String = Campos50 + Valores50 + Valores50_2


        Dim CriterioDePesquisa50 As String = ""
        Dim StrCmd50 As String = "SELECT " & NomeCampos50 & " FROM tb100TiposDocAGT" & CriterioDePesquisa50 & ""
        Cmd50.CommandText = StrCmd50
        Cmd50.CommandType = CommandType.Text
        Cmd50.Connection = CN50
        Dim dr50 As OleDbDataReader = Cmd50.ExecuteReader
        Dim QuantidadeTransferida50 As Integer = 0
        Dim QuantidadeTransferidaComSucesso50 As Integer = 0

        While dr50.Read
            QuantidadeTransferida50 += 1

            ' Numeracao is read as a String, like NumeracaoDoGrupo in the exemption copy, and
            ' handed to the ? placeholder below.
            Dim Numeracao50 As String = dr50.Item(0)
            Dim CodigoTipoDocumento50 As String = dr50.Item(1)
            Dim Designacao50 As String = dr50.Item(2)
            Dim Apelido50 As String = dr50.Item(3)
            Dim Modulo50 As String = dr50.Item(4)
            ' Comentario is converted without a NULL check here, so a NULL comment throws at this
            ' line.
            Dim Comentario50 As String = dr50.Item(5)
            Dim Excluido50 As Boolean = dr50.Item(6)
            Dim CodigoSerieAplicacao50 As String = dr50.Item(7)
            Dim CodigoSerieManual50 As String = dr50.Item(8)
            Dim CodigoSerieIntegrado50 As String = dr50.Item(9)
            Dim ModeloDaFactura50 As String = dr50.Item(10)


            Dim CNDestino50 As New OleDbConnection
            Dim CmdDestino50 As New OleDbCommand
            CNDestino50.ConnectionString = sTb50
            CNDestino50.Open()
            ' The destination list has eight columns, fewer than the eleven selected. It must keep
            ' the order of the three value fragments below: number, code, designation, alias,
            ' module, comment, deleted flag, invoice model.
            Dim CamposDestino50 As String = "Numeracao, CodigoTipoDocumento, Designacao, Apelido,"
            Dim ValoresDestino50 As String = "Modulo, Comentario, Excluido,"
            Dim ValoresDestino50_2 As String = "ModeloDaFactura"
            Dim ValoresDestino50_3 As String = ""
            Dim NomeCamposDestino50 As String = CamposDestino50 + ValoresDestino50 + ValoresDestino50_2 + ValoresDestino50_3
            ' The ? takes Numeracao through the positional parameter added below. Each text value
            ' is quoted with embedded quotes doubled, and the fragment ends with a comma that
            ' joins it to the next one.
            Dim ValoreCampos50 As String = "?, '" & Replace(CodigoTipoDocumento50, "'", "''") & "', '" & Replace(Designacao50, "'", "''") & "', '" & Replace(Apelido50, "'", "''") & "',"
            Dim ValoreCampos50_2 As String = "'" & Replace(Modulo50, "'", "''") & "', '" & Replace(Comentario50, "'", "''") & "', " & Excluido50 & ","
            Dim ValoreCampos50_3 As String = "'" & Replace(ModeloDaFactura50, "'", "''") & "'"
            Dim ValoreCampos50_4 As String = ""
            Dim ValoreCampos50_Final As String = ValoreCampos50 + ValoreCampos50_2 + ValoreCampos50_3 + ValoreCampos50_4
            Dim StrCmdInsert50 As String = "INSERT INTO tb100TiposDocAGT (" & NomeCamposDestino50 & ") VALUES (" & ValoreCampos50_Final & ")"
            CmdDestino50.CommandText = StrCmdInsert50
            ' The single parameter fills the single ?. Its name has no effect on binding under OLE
            ' DB.
            CmdDestino50.Parameters.AddWithValue("@Numeracao", Numeracao50)
            CmdDestino50.CommandType = CommandType.Text
            CmdDestino50.Connection = CNDestino50
            Dim drDestino50 As OleDbDataReader = CmdDestino50.ExecuteReader
            CNDestino50.Close()
            QuantidadeTransferidaComSucesso50 += 1
        End While
        CN50.Close()

        Return QuantidadeTransferida50 = QuantidadeTransferidaComSucesso50
    End Function


    ''' <summary>
    ''' Runs the eight copies one after another in the order listed, all with the same source and
    ''' destination strings. An exception from any of them stops the remaining ones. Rows already
    ''' inserted by earlier copies stay in the destination, because each insert runs on its own
    ''' connection without a transaction.
    ''' </summary>
    Public Shared Function TRANSFERIR_TUDO_INICIAL(St_Origem50 As String, St_Destino50 As String) As Boolean
        Dim Resultado1 As Boolean = TRANSFERIR_ACTIVIDADES_ECONOMICAS(St_Origem50, St_Destino50)
        Dim Resultado2 As Boolean = TRANSFERIR_CATEGORIA_DE_IMPOSTOS(St_Origem50, St_Destino50)
        Dim Resultado3 As Boolean = TRANSFERIR_FORMAS_DE_PAGAMENTOS(St_Origem50, St_Destino50)
        Dim Resultado4 As Boolean = TRANASFERIR_IMPOSTOS(St_Origem50, St_Destino50)
        Dim Resultado5 As Boolean = TRANSFERIR_MOEDAS(St_Origem50, St_Destino50)
        Dim Resultado6 As Boolean = TRANSFERIR_MOTIVOS_DE_ISENCAO(St_Origem50, St_Destino50)
        Dim Resultado7 As Boolean = TRANSFERIR_REGIME_DE_IMPOSTOS(St_Origem50, St_Destino50)
        Dim Resultado8 As Boolean = TRANSFERIR_TIPOS_DE_DOCUMENTOS_AGT(St_Origem50, St_Destino50)
        ' And evaluates every operand, but all eight copies have already run by this point. The
        ' result is True only if every function returned True.
        Return Resultado1 And Resultado2 And Resultado3 And Resultado4 And Resultado5 And Resultado6 And Resultado7 And Resultado8
    End Function
End Class
