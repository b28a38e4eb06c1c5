' Loads, writes, soft-deletes, purges and counts rows of the services table tb011Servicos through
' OleDb. Each Servico instance both holds one row's fields and runs these queries against the
' connection string given to its constructor. Every query runs on a connection opened and closed
' inside the method that issues it, with any arguments bound by position through
' AdicionarParametro, so no connection or transaction spans two calls.
' BUSCAR_UM_SERVICO_POR_CODIGO fills a Servico from the joined service and category rows and
' derives its discounted and tax-inclusive prices, and LISTAR_TODOS_SERVICOS calls it once per
' matching code. ADICIONAR_SERVICO1 inserts or updates depending on the code passed, while EXCLUIR
' only flags a row and the EXCLUIR_DEFINITIVAMENTE methods remove rows.
Imports System.Data.OleDb
Imports Torvalor.UniversalForms

Public Class Servico


#Region "Propriedades"
    Public Property Numero As Integer
    Public Property Codigo_Categoria As String
    Public Property Codigo_Servico As String
    Public Property Designacao As String
    Public Property Nome_Categoria As String
    Public Property Comentario As String
    Public Property Preco_Sem_Desconto As Double
    Public Property Preco_Com_Desconto_Sem_IVA As Double
    Public Property Preco_Com_Desconto_Com_IVA As Double
    Public Property Valor_Iva As Double
    Public Property TaxaDoImposto As Double
    Public Property ValeIva As Boolean
    Public Property ValePrecoFixo As Boolean
    Public Property NomeDoImposto As String
    Public Property CodigoDoImpostoSige As String
    Public Property CodigoDoImpostoAGT As String
    Public Property CodigoCategoriaDoImposto As String
    Public Property CodigoBasePartida As String
    Public Property CodigoBaseChegada As String
    Public Property NomeBasePartida As String
    Public Property NomeBaseChegada As String
    Public Property NomeCategoriaDoImposto As String
    Public Property NomeMotivoIsencao As String
    Public Property MotivoDeIsencaoDoImposto As String
    Public Property CodigoMotivoDeIsencao As String
    Public Property CodigoDeBarras As String
    Public Property QuantidadeGrossista As Integer
    Public Property PrecoDeCompra As Double
    Public Property DataRegisto As Date
    Public Property EmPromocao As Boolean
    Public Property DescontoDePromocao As String
    Public Property FoiExcluido As Boolean
    Public Property Garantia As Integer
    ''' <summary>
    ''' Connection string every method of this instance opens a fresh connection with; instances
    ''' built by BUSCAR_UM_SERVICO_POR_CODIGO and LISTAR_TODOS_SERVICOS receive the same value, so
    ''' they can run queries too.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Property CodigoTipoRetencao As String
    Public Property CodigoTipoRetencaoAGT As String
    Public Property TaxaRetencaoNaFonte As Double
    Public Property Possuiretencao As Boolean
    Public Property NomeRetencaoNaFonte As String
    Public Property DescricaoRetencaoAGT As String

#End Region

    ''' <summary>
    ''' A Servico is always created with a connection string, because each data method reads
    ''' String_de_conexao_local80 instead of taking a connection as an argument.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50

    End Sub

#Region "Buscar"

    ''' <summary>
    ''' Returns a new Servico filled from the first row of the joined service and category tables
    ''' for this code. If no row matches, reading Dr(0) throws, and the Finally still closes the
    ''' connection.
    ''' </summary>
    Public Function BUSCAR_UM_SERVICO_POR_CODIGO(ByVal Codigo_do_Servico50 As String) As Servico

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80

        Conn.Open()

        ' Column order in these fragments fixes the indexes Dr(0) to Dr(29) read below. Adding,
        ' removing or moving a column means renumbering every index after it.
        Dim Parte11 As String = "S.CodigoCategoriaServico, S.CodigoServico, S.CodigoDeBarras, S.Designacao,"
        Dim Parte12 As String = "S.QuantidadeGrossista, S.PrecoDeVenda, S.ValeIVA, S.ValePrecoFixo,"
        Dim Parte13 As String = "S.PrecoFixoDeCompra, S.DataRegisto, S.EmPromocao, S.DescontoDePromocao,"
        Dim Parte14 As String = "S.CodigoDoImposto, S.CodigoDoImpostoAGT, S.NomeDoImposto, S.TaxaDoImposto,"
        Dim Parte15 As String = "S.CodigoCategoriaImpostoAGT, S.CodigoMotivo, S.DesignacaoDoMotivo, S.TempoDeGarantia,"
        Dim Parte16 As String = "S.Excluido, S.CodigoBasePartida, S.CodigoBaseChegada, S.Comentario,"
        Dim Parte17 As String = "S.CodigoTipoRetencao, S.TaxaRetencaoNaFonte, S.NomeRetencaoNaFonte, S.CodigoTipoRetencaoAGT, S.DescricaoRetencaoAGT,"
        Dim Parte18 As String = "C.Designacao"
        Dim Consulta As String = Parte11 & Parte12 & Parte13 & Parte14 & Parte15 & Parte16 & Parte17 & Parte18

        ' The join is written as a WHERE condition, so a service whose category code has no row in
        ' tb011CategoriaServicos returns no row at all.
        Dim condicaoDeBusca As String = "S.CodigoCategoriaServico = C.CodigoCategoriaServico and S.CodigoServico = ?"
        Dim Query As String = "SELECT " & Consulta & " FROM tb011Servicos AS S, tb011CategoriaServicos AS C where " & condicaoDeBusca & ""

        Cmd.CommandText = Query
        AdicionarParametro(Cmd, Codigo_do_Servico50)
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dim ServicoLocal As New Servico(String_de_conexao_local80)

        Try
            Dr.Read()

        With ServicoLocal
            .Codigo_Categoria = Dr(0)
            .Codigo_Servico = Dr(1)
            .CodigoDeBarras = Dr(2)
            .Designacao = Dr(3)
            .QuantidadeGrossista = Dr(4)
            .Preco_Sem_Desconto = Dr(5)
            .ValeIva = Dr(6)
            .ValePrecoFixo = Dr(7)
            .PrecoDeCompra = Dr(8)
            .DataRegisto = Dr(9)
            .EmPromocao = Dr(10)
            .DescontoDePromocao = Dr(11)
            .CodigoDoImpostoSige = Dr(12)
            .CodigoDoImpostoAGT = Dr(13)
            .NomeDoImposto = Dr(14)
            .TaxaDoImposto = Dr(15)
            .CodigoCategoriaDoImposto = Dr(16)
            .CodigoMotivoDeIsencao = Dr(17)
            .MotivoDeIsencaoDoImposto = Dr(18)
            .Garantia = Dr(19)
            .FoiExcluido = Dr(20)
            .CodigoBasePartida = Dr(21)
            .CodigoBaseChegada = Dr(22)
            .Comentario = Dr(23)

            .CodigoTipoRetencao = Dr(24)
            .TaxaRetencaoNaFonte = Dr(25)
            .NomeRetencaoNaFonte = Dr(26)
            .CodigoTipoRetencaoAGT = Dr(27)
            .DescricaoRetencaoAGT = Dr(28)

            .Nome_Categoria = Dr(29)

            ' Possuiretencao is derived from the rate rather than read from a column: a rate of 0
            ' gives False and any positive rate gives True.
            .Possuiretencao = .TaxaRetencaoNaFonte > 0

            ' The promotion discount is subtracted as an amount, with the text in
            ' DescontoDePromocao converted to Double. Example: price 1000, discount "100" and rate
            ' 14 give 900 without tax, a tax value of 126 and 1026 with tax.
            .Preco_Com_Desconto_Sem_IVA = .Preco_Sem_Desconto - .DescontoDePromocao

            .Valor_Iva = .Preco_Com_Desconto_Sem_IVA * (.TaxaDoImposto / 100)

            .Preco_Com_Desconto_Com_IVA = .Preco_Com_Desconto_Sem_IVA + .Valor_Iva

        End With

        Finally
            Conn.Close()
        End Try

        Return ServicoLocal

    End Function

    ''' <summary>
    ''' Inserts a new service when IdServico50 is "Novo" in any letter case and returns its
    ''' generated code; otherwise it updates the row with that code and returns "Sucesso" when
    ''' exactly one row changed, or "Falha" otherwise.
    ''' </summary>
    Public Function ADICIONAR_SERVICO1(ByVal IdServico50 As String, ByVal Designacao50 As String, ByVal IdCatServico50 As String, ByVal Comentario50 As String, ByVal Preco_Estatico50 As Double, ByVal Vale_Iva50 As String, ByVal Garantia50 As Integer, ByVal EmPromocao50 As Boolean, ByVal Desconto50 As Double, ByVal CodigoImposto50 As String, ByVal CodigoImpostoAGT50 As String, ByVal NomeImposto50 As String, ByVal TaxaImposto50 As Double, ByVal IdMot50 As String, ByVal NomeMotivo50 As String, ByVal IdCatImp50 As String, ByVal IdBasePartida50 As String, ByVal IdBaseChegada50 As String, ByVal CodigoTipoRetencao50 As String) As String



        Dim RetencaoNaFonte As New Torvalor.UniversalForms.RetencaoNaFonte


        ' The withholding record is looked up before either branch, so inserts and updates both
        ' store the same retention code, rate, name and descriptions derived from
        ' CodigoTipoRetencao50.
        RetencaoNaFonte = Torvalor.UniversalForms.RetencaoNaFonte.BUSCAR_UMA_RETENCAO_POR_CODIGO(String_de_conexao_local80, CodigoTipoRetencao50)

        Dim CodigoDaCategoriaDaRetencaoNaFonte As String = RetencaoNaFonte.CodigoCategoriaIpu
        Dim CodigoTipoRetencaoAGT As String = RetencaoNaFonte.CodigoTipoRetencaoAGT

        Dim TaxaIPU As Double = RetencaoNaFonte.TaxaIPU
        ' Retention counts as present only when the looked-up rate is above zero; a rate of 0
        ' stores False.
        Dim PossuiRetencaoNaFonte As Boolean = RetencaoNaFonte.TaxaIPU > 0
        Dim NomeRetencaoNaFonte As String = RetencaoNaFonte.Designacao
        Dim DescricaoRetencaoAGT As String = RetencaoNaFonte.DescricaoRetencaoAGT

        If UCase(IdServico50) = "NOVO" Then

            Dim Numeracao As Integer
            Dim Conn As OleDbConnection
            Dim Cmd As OleDbCommand
            Dim Query As String

            ' The next number for the Numeracao column comes from a shared helper. The new code is
            ' "Sv" followed by that number, so 12 becomes "Sv12".
            Numeracao = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb011Servicos", "Numeracao")

            Dim Id_Servico As String = "Sv" & Numeracao

            Dim Qtd As Integer
            Dim today As DateTime = Now
            Dim todayDate As Date = today.Date

            Conn = New OleDbConnection
            Cmd = New OleDbCommand

            Conn.ConnectionString = String_de_conexao_local80

            Conn.Open()

            ' Assigning the function name here lets the new code be passed again below as the
            ' CodigoDeBarras value, so a new service's barcode starts out equal to its code.
            ADICIONAR_SERVICO1 = Id_Servico
            ' Every inserted service gets a QuantidadeGrossista of 1.
            Qtd = 1

            ' These fragments list 31 columns, and the VALUES text below has 31 slots:
            ' ValePrecoFixo is written as the literal True, Excluido as the literal False, and the
            ' other 29 are placeholders.
            Dim Val1 As String = "Numeracao, CodigoCategoriaServico, CodigoServico, CodigoDeBarras, "
            Dim Val2 As String = "Designacao, QuantidadeGrossista, PrecoDeVenda, ValeIVA,"
            Dim Val3 As String = "ValePrecoFixo, PrecoFixoDeCompra, DataRegisto, EmPromocao,"
            Dim Val4 As String = "DescontoDePromocao, CodigoDoImposto, CodigoDoImpostoAGT, NomeDoImposto, TaxaDoImposto,"
            Dim Val5 As String = "CodigoCategoriaImpostoAGT, CodigoMotivo, DesignacaoDoMotivo, TempoDeGarantia,"
            Dim Val6 As String = "Excluido, Comentario, CodigoBasePartida, CodigoBaseChegada,"
            Dim Val7 As String = "CodigoTipoRetencao, PossuiRetencaoNaFonte, TaxaRetencaoNaFonte, NomeRetencaoNaFonte, CodigoTipoRetencaoAGT, DescricaoRetencaoAGT"

            Dim Campos As String = Val1 & Val2 & Val3 & Val4 & Val5 & Val6 & Val7

            ' Each fragment mirrors the column fragment in the same position above, so a column
            ' added to one must be matched here at the same spot.
            Dim Iid As String = "?, ?, ?, ?,"
            Dim Iven As String = " ?, ?, ?, ?,"
            Dim ivs1 As String = "True, ?, ?, ?,"
            Dim ivs2 As String = "?, ?, ?, ?, ?,"
            Dim ivs3 As String = "?, ?, ?, ?,"
            Dim ivs4 As String = "False, ?, ?, ?,"
            Dim ivs5 As String = "?, ?, ?, ?, ?, ?"

            Dim Valores1 As String = Iid & Iven & ivs1 & ivs2 & ivs3 & ivs4 & ivs5

            Query = "INSERT INTO tb011Servicos (" & Campos & ") VALUES (" & Valores1 & ")"

            Cmd.CommandText = Query

            ' OleDb binds parameters by position, not by name, so these 29 calls must follow the
            ' placeholder order exactly. Preco_Estatico50 is bound twice, once as the sale price
            ' and once as the fixed purchase price.
            AdicionarParametro(Cmd, Numeracao)
            AdicionarParametro(Cmd, IdCatServico50)
            AdicionarParametro(Cmd, Id_Servico)
            AdicionarParametro(Cmd, ADICIONAR_SERVICO1)
            AdicionarParametro(Cmd, Designacao50)
            AdicionarParametro(Cmd, Qtd)
            AdicionarParametro(Cmd, Preco_Estatico50)
            ' CBool accepts texts such as "True" or "False"; a text it cannot convert throws
            ' before the command runs.
            AdicionarParametro(Cmd, CBool(Vale_Iva50))
            AdicionarParametro(Cmd, Preco_Estatico50)
            ' Only the date part of the current local time is stored as the registration date.
            AdicionarParametro(Cmd, todayDate)
            AdicionarParametro(Cmd, EmPromocao50)
            AdicionarParametro(Cmd, Desconto50)
            AdicionarParametro(Cmd, CodigoImposto50)
            AdicionarParametro(Cmd, CodigoImpostoAGT50)
            AdicionarParametro(Cmd, NomeImposto50)
            AdicionarParametro(Cmd, TaxaImposto50)
            AdicionarParametro(Cmd, IdCatImp50)
            AdicionarParametro(Cmd, IdMot50)
            AdicionarParametro(Cmd, NomeMotivo50)
            AdicionarParametro(Cmd, Garantia50)
            AdicionarParametro(Cmd, Comentario50)
            AdicionarParametro(Cmd, IdBasePartida50)
            AdicionarParametro(Cmd, IdBaseChegada50)
            AdicionarParametro(Cmd, CodigoDaCategoriaDaRetencaoNaFonte)
            AdicionarParametro(Cmd, PossuiRetencaoNaFonte)
            AdicionarParametro(Cmd, TaxaIPU)
            AdicionarParametro(Cmd, NomeRetencaoNaFonte)
            AdicionarParametro(Cmd, CodigoTipoRetencaoAGT)
            AdicionarParametro(Cmd, DescricaoRetencaoAGT)

            Cmd.CommandType = CommandType.Text
            Cmd.Connection = Conn

            ' ExecuteReader runs the INSERT; the reader is created only to execute the statement,
            ' and the method returns the new code without checking the affected row count.
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader

            Conn.Close()

            Return Id_Servico

        Else

            Dim Conn As New OleDbConnection
            Dim cmd As New OleDbCommand

            Conn.ConnectionString = String_de_conexao_local80

            Conn.Open()


            ' The SET list has 25 placeholders, followed by one more for the WHERE clause, for 26
            ' bound values in all.
            Dim Itm11 As String = "CodigoCategoriaServico = ?, " & "CodigoDeBarras = ?,"
            Dim Itm12 As String = "Designacao = ?, " & "PrecoDeVenda = ?,"
            Dim Itm13 As String = "ValeIVA = ?, " & "PrecoFixoDeCompra = ?,"
            Dim Itm14 As String = "EmPromocao = ?, " & "DescontoDePromocao = ?,"
            Dim Itm15 As String = "CodigoDoImposto = ?, " & "CodigoDoImpostoAGT = ?,"
            Dim Itm16 As String = "NomeDoImposto = ?, " & "TaxaDoImposto = ?,"
            Dim Itm17 As String = "CodigoCategoriaImpostoAGT = ?, " & "CodigoMotivo = ?,"
            Dim Itm18 As String = "DesignacaoDoMotivo = ?, " & "TempoDeGarantia = ?,"
            Dim Itm19 As String = "Comentario = ?, " & "CodigoBasePartida = ?, " & "CodigoBaseChegada = ?,"

            Dim Itm20 As String = "CodigoTipoRetencao = ?, " & "PossuiRetencaoNaFonte = ?, " & "TaxaRetencaoNaFonte = ?,"
            Dim Itm21 As String = "NomeRetencaoNaFonte = ?, " & "CodigoTipoRetencaoAGT = ?,"
            Dim Itm22 As String = "DescricaoRetencaoAGT = ?"

            Dim Itens As String = Itm11 & Itm12 & Itm13 & Itm14 & Itm15 & Itm16 & Itm17 & Itm18 & Itm19 & Itm20 & Itm21 & Itm22

            Dim Query As String

            Query = "UPDATE tb011Servicos SET " & Itens & " WHERE CodigoServico = ?"

            cmd.CommandText = Query

            AdicionarParametro(cmd, IdCatServico50)
            ' CodigoDeBarras is overwritten with the service's own code on every update, which
            ' matches the value an insert gives it.
            AdicionarParametro(cmd, IdServico50)
            AdicionarParametro(cmd, Designacao50)
            AdicionarParametro(cmd, Preco_Estatico50)
            AdicionarParametro(cmd, CBool(Vale_Iva50))
            AdicionarParametro(cmd, Preco_Estatico50)
            AdicionarParametro(cmd, EmPromocao50)
            AdicionarParametro(cmd, Desconto50)
            AdicionarParametro(cmd, CodigoImposto50)
            AdicionarParametro(cmd, CodigoImpostoAGT50)
            AdicionarParametro(cmd, NomeImposto50)
            AdicionarParametro(cmd, TaxaImposto50)
            AdicionarParametro(cmd, IdCatImp50)
            AdicionarParametro(cmd, IdMot50)
            AdicionarParametro(cmd, NomeMotivo50)
            AdicionarParametro(cmd, Garantia50)
            AdicionarParametro(cmd, Comentario50)
            AdicionarParametro(cmd, IdBasePartida50)
            AdicionarParametro(cmd, IdBaseChegada50)
            AdicionarParametro(cmd, CodigoDaCategoriaDaRetencaoNaFonte)
            AdicionarParametro(cmd, PossuiRetencaoNaFonte)
            AdicionarParametro(cmd, TaxaIPU)
            AdicionarParametro(cmd, NomeRetencaoNaFonte)
            AdicionarParametro(cmd, CodigoTipoRetencaoAGT)
            AdicionarParametro(cmd, DescricaoRetencaoAGT)
            ' This last value fills the WHERE placeholder, so it must stay after all the SET
            ' values.
            AdicionarParametro(cmd, IdServico50)

            cmd.CommandType = CommandType.Text
            cmd.Connection = Conn

            Dim dr As OleDbDataReader = cmd.ExecuteReader

            Dim RA As Integer
            ' RecordsAffected reports how many rows the UPDATE changed; a code that matches
            ' nothing gives 0 and leads to "Falha".
            RA = dr.RecordsAffected
            Conn.Close()

            If RA = 1 Then
                Return "Sucesso"
            Else
                Return "Falha"
            End If
        End If
    End Function

    ''' <summary>
    ''' Creates a new service from imported data through the insert path of ADICIONAR_SERVICO1,
    ''' filling in the values an import does not provide. It returns whatever that call returns,
    ''' normally the new code.
    ''' </summary>
    Public Function ADICIONAR_IMPORTADO1(ByVal CodigoCategoria80 As String, ByVal Designacao80 As String, ByVal Preco_de_Venda80 As String, ByVal User50 As String, ByVal Cod_Imposto88 As String, ByVal Codigo_ImpostoAGT80 As String, ByVal Codigo_cat_ImpostoAGT80 As String, ByVal Nome_Imposto80 As String, ByVal Codigo_Motivo80 As String, ByVal Motivo88 As String, ByVal Taxa_Iva80 As Double, ByVal NomeCategoria50 As String)


        Dim Inicio As String
        Dim Vale_Iva50 As String
        Dim EmPromocao50 As Boolean
        Dim Garantia50 As Integer
        Dim Naocompleto As Boolean
        Dim Garantia60 As Boolean
        Dim Desconto50 As Double
        Dim Moeda6 As String
        Dim GarantiaSN As Boolean
        Dim Mensagem1 As String

        ' Fixed values for an import: comment "Importado", no promotion, zero discount and zero
        ' warranty. Further down, "Vazio" is passed for both bases and "Padrao" as the retention
        ' code.
        Inicio = "Importado"
        Vale_Iva50 = True
        Garantia60 = True
        Naocompleto = False
        Garantia50 = 0
        EmPromocao50 = False
        Desconto50 = 0
        Moeda6 = "KZ"
        Mensagem1 = ""
        GarantiaSN = False


        ' Vale_Iva50 reaches the callee as the text "True", and CBool turns it back into a
        ' Boolean. Preco_de_Venda80 is text converted to Double, so it must parse under the
        ' current culture.
        ADICIONAR_IMPORTADO1 = ADICIONAR_SERVICO1("Novo", Designacao80, CodigoCategoria80, Inicio, Preco_de_Venda80, Vale_Iva50, Garantia50, EmPromocao50, Desconto50, Cod_Imposto88, Codigo_ImpostoAGT80, Nome_Imposto80, Taxa_Iva80, Codigo_Motivo80, Motivo88, Codigo_cat_ImpostoAGT80, "Vazio", "Vazio", "Padrao")

        ' Both branches leave the result as ADICIONAR_SERVICO1 returned it.
        If ADICIONAR_IMPORTADO1 = "Vazio" Then

            ADICIONAR_IMPORTADO1 = "Vazio"

        Else

            Exit Function

        End If

    End Function

    ''' <summary>
    ''' Soft delete: the row stays in the table with Excluido set, so it leaves the lists that
    ''' filter on Excluido = False. Returns True only when exactly one row was flagged.
    ''' </summary>
    Public Function EXCLUIR(ByVal Codigo_Servico50 As String) As Boolean

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim Query As String

        Query = "UPDATE tb011Servicos SET Excluido = True WHERE CodigoServico = ?"

        Cmd.CommandText = Query
        AdicionarParametro(Cmd, Codigo_Servico50)
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        ' The UPDATE runs through ExecuteReader, and RecordsAffected on the returned reader gives
        ' the number of rows it changed.
        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dim RA As Integer

        RA = Dr.RecordsAffected


        Conn.Close()

        If RA = 1 Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Physically removes the row with this code. Returns True only when exactly one row was
    ''' deleted, and False when the code does not exist.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE_POR_CODIGO(ByVal Codigo_Servico50 As String) As Boolean

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim Query As String

        Query = "DELETE FROM tb011Servicos WHERE CodigoServico = ?"

        Cmd.CommandText = Query
        AdicionarParametro(Cmd, Codigo_Servico50)
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dim RA As Integer

        RA = Dr.RecordsAffected

        Conn.Close()

        If RA = 1 Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Deletes every row, flagged or not. Returns True when the number removed equals the count
    ''' taken just before the delete.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE_TODOS() As Boolean

        Dim Conn As OleDbConnection
        Dim Cmd As OleDbCommand
        Dim Query As String
        Dim QTD As Integer

        ' Passing -1 makes QUANTOS_SERVICOS_EXISTEM count flagged rows too, which matches the
        ' unfiltered DELETE below.
        QTD = QUANTOS_SERVICOS_EXISTEM(-1)

        Conn = New OleDbConnection
        Cmd = New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Query = "DELETE FROM tb011Servicos"

        Cmd.CommandText = Query
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dim RA As Integer

        RA = Dr.RecordsAffected

        Conn.Close()

        If RA = QTD Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Purges only rows flagged by EXCLUIR and compares the number removed with a count of flagged
    ''' rows taken first. With nothing flagged, both counts are 0 and the result is True.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE_TODOS_que_estao_na_reciclagem() As Boolean

        Dim Conn As OleDbConnection
        Dim Cmd As OleDbCommand
        Dim Query As String
        Dim QTD As Integer

        QTD = QUANTOS_SERVICOS_EXISTEM_NA_RECICLAGEM()

        Conn = New OleDbConnection
        Cmd = New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Query = "DELETE FROM tb011Servicos WHERE Excluido = True"

        Cmd.CommandText = Query
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dim RA As Integer

        RA = Dr.RecordsAffected

        Conn.Close()

        If RA = QTD Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Deletes every row whose name matches exactly. If two rows share the name, both are removed
    ''' but the result is False, because only a count of exactly one gives True.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE_POR_NOME(ByVal Nome_Servico50 As String) As Boolean

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim Query As String

        Query = "DELETE FROM tb011Servicos WHERE Designacao = ?"

        Cmd.CommandText = Query
        AdicionarParametro(Cmd, Nome_Servico50)
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dim RA As Integer

        RA = Dr.RecordsAffected

        Conn.Close()

        If RA = 1 Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Tells whether any other row, flagged rows included, already uses this barcode. A service
    ''' checked against its own code is excluded by the &lt;&gt; condition.
    ''' </summary>
    Public Function EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE(ByVal CodigoProduto50 As String, ByVal Codigo_de_Barras50 As String) As Boolean

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim condicoes As String = " WHERE CodigoDeBarras = ? AND CodigoServico <> ?"
        Dim Query As String = "SELECT COUNT(CodigoServico) FROM tb011Servicos" & condicoes & ""

        Cmd.CommandText = Query
        ' The barcode is bound before the code because the WHERE clause names CodigoDeBarras
        ' first, which is the reverse of this method's argument order.
        AdicionarParametro(Cmd, Codigo_de_Barras50)
        AdicionarParametro(Cmd, CodigoProduto50)
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dr.Read()

        Dim AA As Integer = Dr.GetInt32(0)

        Conn.Close()

        Dim Result As Boolean = AA > 0

        Return Result

    End Function

    ''' <summary>
    ''' Counts rows with exactly this name, flagged rows included, and returns the comparison as
    ''' text, "True" or "False", because the declared return type is String.
    ''' </summary>
    Public Function JA_EXISTE_UM_PRODUTO_COM_ESTE_nome_Realmente1(ByVal Nome_do_Produto50 As String) As String

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim condicoes As String = " WHERE Designacao = ?"
        Dim Query1 As String = "SELECT COUNT(CodigoServico) FROM tb011Servicos" & condicoes & ""

        Cmd.CommandText = Query1
        AdicionarParametro(Cmd, Nome_do_Produto50)
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dr.Read()

        Dim AA As Integer = Dr.GetInt32(0)

        Conn.Close()

        Return AA > 0

    End Function

    ''' <summary>
    ''' Returns the code of the first row with this name. When no row matches, reading the column
    ''' throws, and the connection is still closed by the Finally.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UM_SERVICO_POR_NOME(ByVal Nome_Produto50 As String) As String

        Dim conn = New OleDbConnection
        Dim cmd = New OleDbCommand
        Dim Query As String

        conn.ConnectionString = String_de_conexao_local80
        conn.Open()

        Query = "SELECT CodigoServico FROM tb011Servicos WHERE Designacao = ?"

        cmd.CommandText = Query
        AdicionarParametro(cmd, Nome_Produto50)
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn

        Dim Dr As OleDbDataReader = cmd.ExecuteReader

        Dim MeuServico As String

        Try
            Dr.Read()

            MeuServico = Dr.GetString(0)
        Finally
            conn.Close()
        End Try

        Return MeuServico

    End Function

    ''' <summary>
    ''' Both string arguments are appended verbatim after the fixed condition, so the filter must
    ''' begin with a space and AND and use alias S, and the ordering must begin with a space, for
    ''' example " ORDER BY S.Designacao". Pass empty strings for neither.
    ''' </summary>
    Public Function LISTAR_TODOS_SERVICOS(ByVal Filtro_Estatico_Aliase_S_com_espaco_e_AND50 As String, ByVal Ordenaca50 As String) As List(Of Servico)

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim itemDeConsulta11 As String = "S.CodigoServico"

        ' Rows flagged as deleted and services whose category has no row in tb011CategoriaServicos
        ' are left out of the list.
        Dim ConstanteTabela11 As String = "S.CodigoCategoriaServico = C.CodigoCategoriaServico AND S.Excluido = False"

        ' Only codes are selected here; each full service is then loaded by
        ' BUSCAR_UM_SERVICO_POR_CODIGO. A list of n services therefore costs one query plus n
        ' more, each on its own connection, while this reader stays open.
        Dim Query1 As String = "SELECT " & itemDeConsulta11 & " FROM tb011Servicos AS S, tb011CategoriaServicos AS C where " & ConstanteTabela11 & Filtro_Estatico_Aliase_S_com_espaco_e_AND50 & Ordenaca50 & ""

        Cmd.CommandText = Query1
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dim Servicos11 As New List(Of Servico)

        Dim Count11 As Integer = 1

        Dim Servi As New Servico(String_de_conexao_local80)

        While Dr.Read
            Dim Servico As New Servico(String_de_conexao_local80)
            Dim ServicoID As String = Dr.GetString(0)
            Servico = Servi.BUSCAR_UM_SERVICO_POR_CODIGO(ServicoID)
            Servicos11.Add(Servico)
        End While

        Conn.Close()


        Return Servicos11

    End Function

    ''' <summary>
    ''' The sale price is read into a String and converted back to Double on return, so both
    ''' conversions use the current culture.
    ''' </summary>
    Public Function BUSCAR_PRECO_DE_UM_SERVICO(ByVal Codigo_do_Produto50 As String) As Double

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand
        Dim Query As String

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Query = "SELECT PrecoDeVenda FROM tb011Servicos WHERE CodigoServico = ?"

        Cmd.CommandText = Query
        AdicionarParametro(Cmd, Codigo_do_Produto50)
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dim MeuServico As String

        Try
            Dr.Read()

            MeuServico = Dr(0)
        Finally
            Conn.Close()
        End Try

        Return MeuServico

    End Function

    ''' <summary>
    ''' Counts every row in the category, flagged rows included, so a category is counted as used
    ''' even by services that were only soft-deleted.
    ''' </summary>
    Public Function QUANTOS_SERVICOS_DESTA_ATEGORIA_ESTAO_SENDO_USADOS(ByVal Codigo_Cat_Servico50 As String) As Integer

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim condicao As String = " where CodigoCategoriaServico = ?"
        Dim Query As String = "SELECT Count(CodigoCategoriaServico) FROM tb011Servicos" & condicao & ""

        Query = Query

        Cmd.CommandText = Query
        AdicionarParametro(Cmd, Codigo_Cat_Servico50)
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dr.Read()

        Dim QTD As Integer = Dr.GetInt32(0)

        Conn.Close()

        Return QTD

    End Function

    ''' <summary>
    ''' -1 counts all rows; any other value counts only rows not flagged by EXCLUIR. For example, 0
    ''' skips the flagged ones.
    ''' </summary>
    Public Function QUANTOS_SERVICOS_EXISTEM(ByVal IncluindoExcluidos50 As Integer) As Integer

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim condicao As String = " where Excluido = False"
        If IncluindoExcluidos50 = -1 Then
            condicao = ""
        End If
        Dim Query As String = "SELECT Count(CodigoCategoriaServico) FROM tb011Servicos" & condicao & ""

        Query = Query

        Cmd.CommandText = Query
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dr.Read()

        Dim QTD As Integer = Dr.GetInt32(0)

        Conn.Close()

        Return QTD

    End Function

    ''' <summary>
    ''' Counts rows flagged by EXCLUIR, which is the set
    ''' EXCLUIR_DEFINITIVAMENTE_TODOS_que_estao_na_reciclagem deletes.
    ''' </summary>
    Public Function QUANTOS_SERVICOS_EXISTEM_NA_RECICLAGEM() As Integer

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim condicao As String = " where Excluido = True"

        Dim Query As String = "SELECT Count(CodigoServico) FROM tb011Servicos" & condicao & ""

        Query = Query

        Cmd.CommandText = Query
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dr.Read()

        Dim QTD As Integer = Dr.GetInt32(0)

        Conn.Close()

        Return QTD

    End Function

    ''' <summary>
    ''' Tells whether a row other than IdServico50 already has this exact name, searching every
    ''' category and including flagged rows.
    ''' </summary>
    Public Function EXISTE_UM_SERVICO_COM_ESTE_NOME_ALEM_DESTE(ByVal NomeServico50 As String, ByVal IdServico50 As String) As Boolean

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim condicoes As String = " WHERE Designacao = ? AND Codigoservico <> ?"
        Dim Query As String = "SELECT COUNT(Codigoservico) FROM tb011Servicos" & condicoes & ""

        Cmd.CommandText = Query
        AdicionarParametro(Cmd, NomeServico50)
        AdicionarParametro(Cmd, IdServico50)
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dr.Read()

        Dim AA As Integer = Dr.GetInt32(0)

        Conn.Close()

        Return AA > 0

    End Function

    ''' <summary>
    ''' Counts rows with the same name in the given category, other than this service.
    ''' </summary>
    Public Function EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE(ByVal Nome_do_Produto50 As String, ByVal Codigo_do_Produto50 As String, ByVal Codigo_Categoria50 As String) As Boolean

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand
        Dim Query As String

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        ' Parameters bind in the order the three placeholders appear: name, excluded code, then
        ' category.
        Query = "SELECT COUNT(Codigoservico) FROM tb011Servicos WHERE Designacao = ? AND Codigoservico <> ? AND CodigoCategoriaServico = ?"

        Cmd.CommandText = Query
        AdicionarParametro(Cmd, Nome_do_Produto50)
        AdicionarParametro(Cmd, Codigo_do_Produto50)
        AdicionarParametro(Cmd, Codigo_Categoria50)
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dr.Read()

        Dim AA As Integer = Dr.GetInt32(0)

        Conn.Close()

        Return AA > 0

    End Function

    ''' <summary>
    ''' The Boolean column goes into an Integer, becoming -1 for True and 0 for False, and is turned
    ''' back into a Boolean on return. A missing row makes the read throw.
    ''' </summary>
    Public Function ESTE_PRODUTO_VALE_IVA1(ByVal Codigo_do_Produto50 As String) As Boolean

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand
        Dim Query As String

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()


        Dim BB As Integer


        Query = "SELECT ValeIva FROM tb011Servicos WHERE Codigoservico = ?"

        Cmd.CommandText = Query
        AdicionarParametro(Cmd, Codigo_do_Produto50)
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Try
            Dr.Read()

            BB = Dr.GetBoolean(0)
        Finally
            Conn.Close()
        End Try

        Return BB


    End Function

    ''' <summary>
    ''' Returns the name of the first row with this code. A missing row or a null name makes the
    ''' read throw.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UM_SERVICO(ByVal Codigo_Servico50 As String) As String

        Dim conn = New OleDbConnection
        Dim cmd = New OleDbCommand
        Dim Query As String

        conn.ConnectionString = String_de_conexao_local80
        conn.Open()

        Query = "SELECT Designacao FROM tb011Servicos WHERE CodigoServico = ?"

        cmd.CommandText = Query
        AdicionarParametro(cmd, Codigo_Servico50)
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn

        Dim Dr As OleDbDataReader = cmd.ExecuteReader

        Dim MeuServico As String

        Try
            Dr.Read()

            MeuServico = Dr.GetString(0)
        Finally
            conn.Close()
        End Try

        Return MeuServico

    End Function

    ''' <summary>
    ''' GetString throws when Comentario is null, so a service stored without a comment cannot be
    ''' read here.
    ''' </summary>
    Public Function BUSCAR_COMENTARIO_DE_UM_SERVICO(ByVal Codigo_Servico50 As String) As String

        Dim conn = New OleDbConnection
        Dim cmd = New OleDbCommand
        Dim Query As String

        conn.ConnectionString = String_de_conexao_local80
        conn.Open()

        Query = "SELECT Comentario FROM tb011Servicos WHERE CodigoServico = ?"

        cmd.CommandText = Query
        AdicionarParametro(cmd, Codigo_Servico50)
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn

        Dim Dr As OleDbDataReader = cmd.ExecuteReader

        Dim MeuServico As String

        Try
            Dr.Read()

            MeuServico = Dr.GetString(0)
        Finally
            conn.Close()
        End Try

        Return MeuServico

    End Function

    ''' <summary>
    ''' Names of every service not flagged as deleted, in the order the provider returns them.
    ''' </summary>
    Public Function LISTAR_TODOS_NOMES_DO_SERVICOS() As List(Of String)

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Cmd.CommandText = "SELECT Designacao FROM tb011Servicos WHERE Excluido = False"
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dim Servicos As New List(Of String)

        Dim Count As Integer = 1

        While Dr.Read
            Dim Servico As String = Dr.GetString(0)
            Servicos.Add(Servico)
        End While

        Conn.Close()

        Return Servicos

    End Function

    ''' <summary>
    ''' Lists names only from the fixed category code 'AGV', and includes rows flagged as deleted.
    ''' </summary>
    Public Function LISTAR_TODOS_NOMES_DO_SERVICOS_COMO_ROTAS() As List(Of String)

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Cmd.CommandText = "SELECT Designacao FROM tb011Servicos where CodigoCategoriaServico = 'AGV'"
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dim Servicos As New List(Of String)

        Dim Count As Integer = 1

        While Dr.Read
            Dim Servico As String = Dr.GetString(0)
            Servicos.Add(Servico)
        End While

        Conn.Close()

        Return Servicos

    End Function

    ''' <summary>
    ''' Codes of every row, flagged ones included, in provider order.
    ''' </summary>
    Public Function LISTAR_TODOS_CODIGOS_DOS_SERVICOS() As List(Of String)

        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Cmd.CommandText = "SELECT CodigoServico FROM tb011Servicos"
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn

        Dim Dr As OleDbDataReader = Cmd.ExecuteReader

        Dim Servicos As New List(Of String)

        Dim Count As Integer = 1

        While Dr.Read
            Dim Servico As String = Dr.GetString(0)
            Servicos.Add(Servico)
        End While

        Conn.Close()

        Return Servicos

    End Function

    ''' <summary>
    ''' Appends one positional parameter; the "?" name is ignored by OleDb, so call order alone
    ''' decides which placeholder gets the value. Nothing is sent as an empty string so that no
    ''' parameter is left without a value.
    ''' </summary>
    Private Shared Sub AdicionarParametro(ByVal Cmd As OleDbCommand, ByVal Valor As Object)

        If Valor Is Nothing Then
            Valor = ""
        End If

        Cmd.Parameters.AddWithValue("?", Valor)

    End Sub

#End Region

#Region "Adicionar"


#End Region

#Region "Modificar"


#End Region

#Region "Excluir"


#End Region

#Region "Reset"


#End Region

End Class
