' Builds the tax summary rows for one sale, one row per tax name, from the order detail table in
' an OLE DB database. Each row holds the tax name, a code looked up through Imposto, the rate, the
' taxable base after discounts and the tax amount, as numbers and as display text. Each row also
' carries the column texts of every row read so far, joined with CR LF, so the last row holds the
' whole table. When the sale code is "0", empty or "VAZIO", two fixed sample rows are returned
' instead.
Imports System.Data.OleDb
Imports Torvalor
Imports Lanrobex

''' <summary>
''' Serves both as the row type of the summary and as the home of the shared routines that build
''' lists of it.
''' </summary>
Public Class FacturaEncoQuadroIvaRELATORIO
    Public Property NumeroOrdem As String
    Public Property CodigoDoImposto As String

    Public Property NomeDoImposto As String
    Public Property TaxaDoImposto As String
    Public Property TaxaDoImpostoTexto As String
    Public Property IncidenciaDoImposto As Double
    Public Property IncidenciaDoImpostoTexto As String
    Public Property ValorDoImposto As Double
    Public Property ValorDoImpostoTexto As String


    ''' <summary>
    ''' Running CR LF-joined texts of names, rates, bases and amounts. Each row stores the totals up
    ''' to and including itself, so only the last row of a list holds every line.
    ''' </summary>
    Public Property GlobalDesignacoes As String
    Public Property GlobalTaxas As String
    Public Property GlobalIncidencias As String
    Public Property GlobalValores As String

    ''' <summary>
    ''' Returns one row per NomeDoImposto found for the sale. The codes "0", "" and "VAZIO" (in any
    ''' letter case) skip the database and go to the sample routine.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50 As String) As List(Of FacturaEncoQuadroIvaRELATORIO)
        '---------------------------------------------
        'Listar todos os Produtos de uma Venda
        '---------------------------------------------
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then
            Dim Conexao As New OleDbConnection
            Dim Comando As New OleDbCommand
            Dim SQL_query As String


            ' The connection is closed and the command disposed in the Finally block, whether the
            ' loop ends normally or throws.
            Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            Conexao.Open()
            Try

            Dim Parte1_Colunas As String
            Dim Parte2_Colunas As String


            ' The column order here fixes the reader indexes 0 to 4 used in the loop. MIN picks
            ' one rate per tax name when detail lines of the same name carry different rates.
            Parte1_Colunas = "NomeDoImposto, MIN(TaxaDoImpostoDeConsumo), SUM(PrecoUnitario * Quantidade), SUM(ImpostoDeConsumo * Quantidade), "
            Parte2_Colunas = "SUM(ValorDesconto * Quantidade)"


            Dim Colunas As String
            Colunas = Parte1_Colunas + Parte2_Colunas

            ' OLE DB matches "?" placeholders by position, so the parameter name given below is
            ' not used for matching. Only the order in which parameters are added matters.
            Dim criterio As String = " WHERE CodigoVenda = ?"
            Dim criterio2 As String = " Group by NomeDoImposto"

            SQL_query = "SELECT " & Colunas & " FROM tb03DetalheEncomendas" & criterio & criterio2
            Comando.CommandText = SQL_query
            Comando.CommandType = CommandType.Text
            Comando.Connection = Conexao
            Comando.Parameters.AddWithValue("@CodigoVenda", Codigo_da_Venda50)

            Dim Tabela_Detalhe As OleDbDataReader = Comando.ExecuteReader()
            Dim Lista As New List(Of FacturaEncoQuadroIvaRELATORIO)

            Dim Ordem As Integer = 0
            Dim Designacao_Temporario As String = ""
            Dim Incidencia_Tempotario As String = ""
            Dim Taxa_Temporario As String = ""
            Dim Valor_Temporario As String = ""

            Dim Imposto_ = New Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            While Tabela_Detalhe.Read
                Ordem = Ordem + 1

                ' Direct casts from the reader: a NULL in any aggregate, for example a NULL tax
                ' name, makes the conversion throw.
                Dim NomeImposto As String = Tabela_Detalhe.Item(0)
                Dim Taxa As Double = Tabela_Detalhe.Item(1)
                Dim ImpostoDeConsumo_Incidencia As Double = Tabela_Detalhe.Item(2)
                Dim ImpostoDeConsumo_ValorDoIva As Double = Tabela_Detalhe.Item(3)
                Dim ValorDesconto As Double = Tabela_Detalhe.Item(4)

                Dim Incidencia_ As Double = 0

                ' The taxable base is gross minus discount. For example,
                ' SUM(PrecoUnitario*Quantidade) = 1000 and SUM(ValorDesconto*Quantidade) = 20 give
                ' 980.
                Incidencia_ = ImpostoDeConsumo_Incidencia - ValorDesconto


                Dim Obj_Model = New FacturaEncoQuadroIvaRELATORIO

                ' The running counter starts at 1 and is passed with length 3 for the row number
                ' text.
                Obj_Model.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Ordem, 3)
                Obj_Model.NomeDoImposto = NomeImposto
                ' This runs one lookup per summary row, through the Imposto instance created
                ' before the loop.
                Obj_Model.CodigoDoImposto = Imposto_.BUSCAR_CODIGO_AGT_POR_NOME(NomeImposto)

                Obj_Model.IncidenciaDoImposto = Incidencia_
                Obj_Model.IncidenciaDoImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Obj_Model.IncidenciaDoImposto, False, "AOA", 4)

                Obj_Model.TaxaDoImposto = Taxa
                Obj_Model.TaxaDoImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Obj_Model.TaxaDoImposto, False, "%", 4)

                Obj_Model.ValorDoImposto = ImpostoDeConsumo_ValorDoIva
                Obj_Model.ValorDoImpostoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Obj_Model.ValorDoImposto, False, "AOA", 4)

                ' A zero rate or zero amount replaces the formatted text with the literal "0,00",
                ' set after the Converter call so it wins.
                If Taxa = 0 Then
                    Obj_Model.TaxaDoImpostoTexto = "0,00"
                End If

                If ImpostoDeConsumo_ValorDoIva = 0 Then
                    Obj_Model.ValorDoImpostoTexto = "0,00"
                End If

                ' No separator goes before the first entry. A separator is added only once the
                ' joined names are longer than one character, so every later row is prefixed with
                ' CR LF.
                Dim simboloDoCafe As String = ""
                If Designacao_Temporario.Length > 1 Then
                    simboloDoCafe = vbCr + vbLf
                End If

                Designacao_Temporario = Designacao_Temporario + simboloDoCafe + Obj_Model.NomeDoImposto
                Taxa_Temporario = Taxa_Temporario + simboloDoCafe + Obj_Model.TaxaDoImpostoTexto
                Incidencia_Tempotario = Incidencia_Tempotario + simboloDoCafe + Obj_Model.IncidenciaDoImpostoTexto
                Valor_Temporario = Valor_Temporario + simboloDoCafe + Obj_Model.ValorDoImpostoTexto

                ' Copies the running texts onto the current row. Earlier rows keep shorter
                ' versions.
                Obj_Model.GlobalDesignacoes = Designacao_Temporario
                Obj_Model.GlobalTaxas = Taxa_Temporario
                Obj_Model.GlobalIncidencias = Incidencia_Tempotario
                Obj_Model.GlobalValores = Valor_Temporario


                Lista.Add(Obj_Model)

            End While
            ' The list is returned from inside Try, so Conexao.Close still runs before the caller
            ' gets it.
            Return Lista
            Finally
                Conexao.Close()
                Comando.Dispose()
            End Try

            '--------------------------------------------------------------------------------------

        Else
            '--------------------------------------------------------------------------------------
            Dim Falso_Resultado As New List(Of FacturaEncoQuadroIvaRELATORIO)
            ' Sample data stands in for the database result when no usable sale code is given.
            Falso_Resultado = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50)
            '--------------------------------------------------------------------------------------
            Return Falso_Resultado
        End If
    End Function
    ''' <summary>
    ''' Fills two fixed rows with the same shape as the database path, using code "000" and no
    ''' database query. The Imposto instance is created but not called here.
    ''' </summary>
    Private Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50 As String) As List(Of FacturaEncoQuadroIvaRELATORIO)

        Dim Lista As New List(Of FacturaEncoQuadroIvaRELATORIO)
        Dim Ordem As Integer = 0
        Dim Designacao_Temporario As String = ""     'Juntar numa só string
        Dim Incidencia_Tempotario As String = ""
        Dim Taxa_Temporario As String = ""
        Dim Valor_Temporario As String = ""

        Dim Imposto_ = New Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Row 1 is "IVA - Taxa Normal" with rate 14, base 1000 - 20 = 980 and amount 20. Row 2 is
        ' switched to "IVA - Isento" with every number zero.
        While Ordem < 2
            Ordem = Ordem + 1

            Dim NomeImposto As String = "IVA - Taxa Normal"
            Dim Taxa As Double = 14
            Dim ImpostoDeConsumo_Incidencia As Double = 1000
            Dim ImpostoDeConsumo_ValorDoIva As Double = 20
            Dim ValorDesconto As Double = 20

            Dim Valor_Isento As Double
            Valor_Isento = ImpostoDeConsumo_Incidencia - ValorDesconto

            Dim Obj_Model = New FacturaEncoQuadroIvaRELATORIO

            Obj_Model.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Ordem, 3)
            ' The overrides come after NumeroOrdem is set, so row 2 still gets its number from
            ' Ordem = 2.
            If Ordem = 2 Then
                NomeImposto = "IVA - Isento"
                ImpostoDeConsumo_ValorDoIva = 0
                Valor_Isento = 0
                Taxa = 0
                ImpostoDeConsumo_Incidencia = 0
            End If
            Obj_Model.NomeDoImposto = NomeImposto
            Obj_Model.CodigoDoImposto = "000"

            Obj_Model.IncidenciaDoImposto = Valor_Isento
            ' "#,###.00" follows the current culture. A space used as the group separator is
            ' turned into a dot. With a zero value no integer digit is written, which is why the
            ' zero checks below replace the rate and amount text.
            Obj_Model.IncidenciaDoImpostoTexto = Obj_Model.IncidenciaDoImposto.ToString("#,###.00").Replace(" ", ".")
            Obj_Model.TaxaDoImposto = Taxa
            Obj_Model.TaxaDoImpostoTexto = Taxa.ToString("#,###.00").Replace(" ", ".")
            Obj_Model.ValorDoImposto = ImpostoDeConsumo_ValorDoIva
            Obj_Model.ValorDoImpostoTexto = Obj_Model.ValorDoImposto.ToString("#,###.00").Replace(" ", ".")
            If Taxa = 0 Then
                Obj_Model.TaxaDoImpostoTexto = "0,00"
            End If

            If ImpostoDeConsumo_ValorDoIva = 0 Then
                Obj_Model.ValorDoImpostoTexto = "0,00"
            End If


            Dim SimboloDeCafe As String = ""
            If Designacao_Temporario.Length > 1 Then
                SimboloDeCafe = vbCr + vbLf
            End If

            ' After row 2, GlobalDesignacoes is "IVA - Taxa Normal" + CR LF + "IVA - Isento". The
            ' rate, base and amount texts grow in step with it.
            Designacao_Temporario = Designacao_Temporario + SimboloDeCafe + Obj_Model.NomeDoImposto
            Taxa_Temporario = Taxa_Temporario + SimboloDeCafe + Obj_Model.TaxaDoImpostoTexto
            Incidencia_Tempotario = Incidencia_Tempotario + SimboloDeCafe + Obj_Model.IncidenciaDoImpostoTexto
            Valor_Temporario = Valor_Temporario + SimboloDeCafe + Obj_Model.ValorDoImpostoTexto

            Obj_Model.GlobalDesignacoes = Designacao_Temporario
            Obj_Model.GlobalTaxas = Taxa_Temporario
            Obj_Model.GlobalIncidencias = Incidencia_Tempotario
            Obj_Model.GlobalValores = Valor_Temporario

            Lista.Add(Obj_Model)

        End While

        Return Lista


    End Function


End Class
