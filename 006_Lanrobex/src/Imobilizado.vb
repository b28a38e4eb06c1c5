' Reads and writes fixed-asset rows in the tb06Imobilizados table over OleDb, and adds
' depreciation figures to each asset it reads. Each instance keeps only a connection string. Every
' method opens its own connection from it, runs one parameterised statement and closes the
' connection; the shared helpers take the connection string as St50 instead. Inserts, edits,
' write-offs and deletes report their result in a MessageBox. The read methods fill each asset
' from its row, copy rate and time fields from the asset's category, and then take the
' amortisation values and Estado from CalculadoraDeAmortizacao.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Torvalor.Buscas
Imports Torvalor.Converter

Public Class Imobilizado
    Public Property Numeracao As Integer
    Public Property Codigo As String
    Public Property Designacao As String
    Public Property Codigo_Categoria As String
    Public Property Nome_Categoria As String
    Public Property Criterio As String
    ''' <summary>
    ''' Typed as String, but the read methods assign it a Double from GetDouble, so Visual Basic
    ''' converts the value to text implicitly.
    ''' </summary>
    Public Property Preco As String
    Public Property Data_Compra As DateTime
    Public Property AmortizacaoAcumulada As String
    Public Property Valor_residual As String
    Public Property Amortizacao As String
    Public Property Estado As String
    Public Property Data_Amortizacao As DateTime
    Public Property Conta_Contabil As String
    Public Property Natureza As String
    Public Property Tempo As String
    Public Property Unidade As String
    Public Property Taxa As String
    ''' <summary>
    ''' Set from a two-decimal formatted string, so it holds the day count divided by 365, rounded
    ''' to two places.
    ''' </summary>
    Public Property Tempo_de_existencia_em_anos As Double
    Public Property Tempo_de_existencia_em_dias As Integer
    Public Property Observacao As String
    Public Property EstadoTecnico As String
    ''' <summary>
    ''' A read-only alias of Codigo, so callers can read the asset code under this name.
    ''' </summary>
    Public ReadOnly Property CodigoImobilizado As String
        Get
            Return Codigo
        End Get
    End Property
    ''' <summary>
    ''' The only state an instance holds; each instance method opens a fresh OleDbConnection with
    ''' it.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' The connection string must point to a database with tb06Imobilizados, because every instance
    ''' method builds its connection from it.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Inserts a new asset row and numbers it itself. The number comes from BUSCAR_NOVA_NUMERACAO
    ''' on the Numeracao column, and the asset code is built from that number. Callers do not supply
    ''' either value.
    ''' </summary>
    Public Sub ADICIONAR_OU_SEJA_COMPRAR(ByVal Codigo_CategoriaImobilizado50 As String, ByVal Designacao50 As String, ByVal Preco50 As Double, ByVal Data50 As String, ByVal Obs50 As String)
        Dim PrimeiraParte, SegundaParte, TerceiraParte, QuartaParte As String

        Dim Numeracao50 As Integer = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb06Imobilizados", "Numeracao")
        ' CodigoImobilizado is derived from the new number by the converter helper with length
        ' argument 3, so the code and Numeracao of a row always come from the same value.
        Dim CodigoImobilizado50 As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numeracao50, 3)

        'preparação do abaixo
        Dim DataBase As New OleDbConnection
        Dim DataBadeCommand As New OleDbCommand
        DataBase.ConnectionString = String_de_conexao_local80
        DataBase.Open()
        'Preparaçao das partes do query
        PrimeiraParte = "Numeracao, CodigoCategoriaImobilizado, CodigoImobilizado, "
        SegundaParte = "Designacao, Preco, DataCompra, Observacao"
        TerceiraParte = ""
        QuartaParte = ""

        ' Seven column names are listed here; Valores must hold exactly seven placeholders (2 + 4
        ' + 1) in the same order.
        Dim Campos As String = PrimeiraParte + SegundaParte + TerceiraParte + QuartaParte

        Dim Valores_A, Valores_B, Valores_C, Valores_D, Valores As String
        Valores_A = "?, ?,"
        Valores_B = "?, ?, ?, ?, "
        Valores_C = "?"
        Valores_D = ""

        Valores = Valores_A + Valores_B + Valores_C + Valores_D

        'Gerando o Sub query de inserção
        Dim QueryParaAdicionar As String = "INSERT INTO tb06Imobilizados (" & Campos & ") VALUES (" & Valores & ")"

        DataBadeCommand.CommandText = QueryParaAdicionar
        DataBadeCommand.CommandType = System.Data.CommandType.Text
        DataBadeCommand.Connection = DataBase
        ' OleDb binds "?" placeholders by position, not by name, so these Add calls must follow
        ' the column order in Campos exactly; the @ names are only labels.
        DataBadeCommand.Parameters.AddWithValue("@Numeracao", Numeracao50)
        ' If(x, "") replaces a Nothing string with an empty string, so the parameter always
        ' carries a value instead of Nothing.
        DataBadeCommand.Parameters.AddWithValue("@CodigoCategoriaImobilizado", If(Codigo_CategoriaImobilizado50, ""))
        DataBadeCommand.Parameters.AddWithValue("@CodigoImobilizado", If(CodigoImobilizado50, ""))
        DataBadeCommand.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        DataBadeCommand.Parameters.AddWithValue("@Preco", Preco50)
        DataBadeCommand.Parameters.AddWithValue("@DataCompra", If(Data50, ""))
        DataBadeCommand.Parameters.AddWithValue("@Observacao", If(Obs50, ""))

        'OleDbDataReader
        Dim DataIn As OleDb.OleDbDataReader
        DataIn = DataBadeCommand.ExecuteReader()
        ' The message is shown without checking a row count; a failed insert throws from
        ' ExecuteReader before reaching this line.
        MessageBox.Show("adicionado com sucesso")

        'Fecho da ligação
        DataBase.Close()
    End Sub

    ''' <summary>
    ''' Overwrites the category, name, price, date and note of the row whose CodigoImobilizado
    ''' matches. The code itself and Numeracao are never changed.
    ''' </summary>
    Public Sub EDITAR(ByVal Codigo_Categoria_Imobilizado50 As String, ByVal CodigoImobilizado50 As String, ByVal Designacao50 As String, ByVal Preco50 As String, ByVal Data50 As String, ByVal Observacao50 As String)

        Dim Valores As String
        Dim CondicionCampoNome As String

        Dim DataBase As OleDbConnection = New OleDbConnection
        Dim DataBaseCommand As OleDbCommand = New OleDbCommand
        DataBase.ConnectionString = String_de_conexao_local80
        DataBase.Open()

        'construção do Valores
        Dim Valores_A As String = "CodigoCategoriaImobilizado = ?,"
        Dim Valores_B As String = " Designacao = ?, Preco = ?, DataCompra = ?, "
        Dim Valores_C As String = "Observacao = ?"
        Dim Valores_D As String = ""
        Dim Valores_E As String = ""

        Valores = Valores_A + Valores_B + Valores_C + Valores_D + Valores_E


        'construção da condição
        CondicionCampoNome = "CodigoImobilizado = ?"

        'construção da query
        Dim MyQuery As String = "UPDATE tb06Imobilizados SET " & Valores & " WHERE " & CondicionCampoNome & ""
        'Compilação do SQL
        DataBaseCommand.CommandText = MyQuery
        DataBaseCommand.CommandType = System.Data.CommandType.Text
        DataBaseCommand.Connection = DataBase
        DataBaseCommand.Parameters.AddWithValue("@CodigoCategoriaImobilizado", If(Codigo_Categoria_Imobilizado50, ""))
        DataBaseCommand.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        DataBaseCommand.Parameters.AddWithValue("@Preco", If(Preco50, ""))
        DataBaseCommand.Parameters.AddWithValue("@DataCompra", If(Data50, ""))
        DataBaseCommand.Parameters.AddWithValue("@Observacao", If(Observacao50, ""))
        ' Added last because the WHERE placeholder comes after the five SET placeholders; moving
        ' it would bind the code to CodigoCategoriaImobilizado.
        DataBaseCommand.Parameters.AddWithValue("@CodigoImobilizado", If(CodigoImobilizado50, ""))

        'OleDbDataReader
        Dim reader As OleDb.OleDbDataReader

        reader = DataBaseCommand.ExecuteReader()
        ' RecordsAffected on the reader gives the number of rows the UPDATE changed.
        Dim ResultadoDaActualizacao As Integer = reader.RecordsAffected()

        ' Only exactly one row counts as success. With zero matches nothing changes. If two rows
        ' share the code, both are updated but the failure message is still shown.
        If ResultadoDaActualizacao = 1 Then
            MessageBox.Show("ACTUALIZADO!")
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If
        DataBase.Close()
    End Sub

    ''' <summary>
    ''' Marks an asset as written off by setting Estado to the literal 'Abatido'; the row stays in
    ''' the table, unlike EXCLUIR_IMOBILIZADO_VENDIDO. The read methods in this class take Estado
    ''' from the calculator, not from this column.
    ''' </summary>
    Public Sub ABATER_IMOBILIZADO(ByVal CodigoImobilizado50 As String)

        Dim CondicionCampoNome As String

        Dim DataBase As OleDbConnection = New OleDbConnection
        Dim DataBaseCommand As OleDbCommand = New OleDbCommand
        DataBase.ConnectionString = String_de_conexao_local80
        DataBase.Open()

        'construção da condição
        CondicionCampoNome = "CodigoImobilizado = ?"

        'construção da query
        Dim MyQuery As String = "UPDATE tb06Imobilizados SET Estado = 'Abatido' WHERE " & CondicionCampoNome & ""
        'Compilação do SQL
        DataBaseCommand.CommandText = MyQuery
        DataBaseCommand.CommandType = System.Data.CommandType.Text
        DataBaseCommand.Connection = DataBase
        DataBaseCommand.Parameters.AddWithValue("@CodigoImobilizado", If(CodigoImobilizado50, ""))

        'OleDbDataReader
        Dim reader As OleDb.OleDbDataReader

        reader = DataBaseCommand.ExecuteReader()
        Dim ResultadoDaActualizacao As Integer = reader.RecordsAffected()

        If ResultadoDaActualizacao = 1 Then
            MessageBox.Show("ACTUALIZADO!")
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If

        DataBase.Close()
    End Sub

    ''' <summary>
    ''' Removes the asset row completely, so later lookups by this code find nothing.
    ''' </summary>
    Public Sub EXCLUIR_IMOBILIZADO_VENDIDO(ByVal CodigoImobilizado50 As String)

        Dim DataBase As OleDbConnection = New OleDbConnection
        Dim DataBaseCommand As OleDbCommand = New OleDbCommand
        DataBase.ConnectionString = String_de_conexao_local80
        DataBase.Open()

        'construção da query
        DataBaseCommand.CommandText = "DELETE FROM tb06Imobilizados WHERE CodigoImobilizado = ?"

        DataBaseCommand.CommandType = System.Data.CommandType.Text
        DataBaseCommand.Connection = DataBase
        DataBaseCommand.Parameters.AddWithValue("@CodigoImobilizado", If(CodigoImobilizado50, ""))

        'OleDbDataReader
        Dim reader As OleDb.OleDbDataReader

        reader = DataBaseCommand.ExecuteReader()
        Dim ResultadoDaActualizacao As Integer = reader.RecordsAffected()

        ' As in EDITAR, any count other than one, including several rows deleted for a repeated
        ' code, shows the error message.
        If ResultadoDaActualizacao = 1 Then
            MessageBox.Show("IMOBILIZAO EXCLUÍDO DO SISTEMA!", "Confirmaçao de eliminaçao", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Falha ao tentar Excluír o imobilizado!", "Confirmaçao de eliminaçao", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        DataBase.Close()
    End Sub

    ''' <summary>
    ''' Adds a received quantity to the asset's EstoqueActual.
    ''' </summary>
    Public Shared Sub ACTUALIZAR_ADICAO_ESTOQUE(ByVal St50 As String, ByVal IdImob50 As String, ByVal Quantidade50 As Double)
        ACTUALIZAR_ESTOQUE(St50, IdImob50, Quantidade50)
    End Sub

    ''' <summary>
    ''' Takes a dispatched quantity off the asset's EstoqueActual.
    ''' </summary>
    Public Shared Sub ACTUALIZAR_REDUCAO_ESTOQUE(ByVal St50 As String, ByVal IdImob50 As String, ByVal Quantidade50 As Double)
        ACTUALIZAR_ESTOQUE(St50, IdImob50, -Quantidade50)
    End Sub

    ''' <summary>
    ''' Applies a signed change to EstoqueActual in one UPDATE, so the database adds the value to
    ''' the stored stock and no separate read is needed. For example, stock 10 and
    ''' ACTUALIZAR_REDUCAO_ESTOQUE with 3 passes -3 and leaves 7.
    ''' </summary>
    Private Shared Sub ACTUALIZAR_ESTOQUE(ByVal St50 As String, ByVal IdImob50 As String, ByVal Variacao50 As Double)
        Dim DataBase As New OleDbConnection
        Dim DataBaseCommand As New OleDbCommand
        DataBase.ConnectionString = St50
        DataBase.Open()
        ' Parameter order must be the change first and the code second to match the two
        ' placeholders. Under SQL rules a NULL EstoqueActual stays NULL after the addition.
        DataBaseCommand.CommandText = "UPDATE tb06Imobilizados SET EstoqueActual = EstoqueActual + ? WHERE CodigoImobilizado = ?"
        DataBaseCommand.CommandType = System.Data.CommandType.Text
        DataBaseCommand.Connection = DataBase
        DataBaseCommand.Parameters.AddWithValue("@Variacao", Variacao50)
        DataBaseCommand.Parameters.AddWithValue("@CodigoImobilizado", If(IdImob50, ""))
        ' No row count is checked and nothing is shown, so an unknown code changes nothing and
        ' raises no error.
        DataBaseCommand.ExecuteReader()
        DataBase.Close()
    End Sub

    ''' <summary>
    ''' Lets callers that hold only a connection string use the instance lookup; a temporary
    ''' instance is built just to run it.
    ''' </summary>
    Public Shared Function BUSCAR_UM_IMOBILIZADO(ByVal St50 As String, ByVal Codigo_do_Imobilizado50 As String) As Imobilizado
        Return New Imobilizado(St50).BUSCAR_UM_IMOBILIZADO(Codigo_do_Imobilizado50)
    End Function

    ''' <summary>
    ''' Returns the code of the first row whose Designacao matches exactly, or an empty string when
    ''' none does. With repeated names there is no ORDER BY, so the provider's row order decides
    ''' which code is returned.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_POR_NOME(ByVal St50 As String, ByVal Designacao50 As String) As String
        Dim DataBase As New OleDbConnection(St50)
        DataBase.Open()
        Dim DataBaseCommand As New OleDbCommand("SELECT CodigoImobilizado FROM tb06Imobilizados WHERE Designacao = ?", DataBase)
        DataBaseCommand.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        Dim Leitor As OleDbDataReader = DataBaseCommand.ExecuteReader()
        Dim Codigo50 As String = ""
        ' GetString throws if the matching row's CodigoImobilizado is NULL.
        If Leitor.Read() Then Codigo50 = Leitor.GetString(0)
        DataBase.Close()
        Return Codigo50
    End Function

    ''' <summary>
    ''' The names of every asset, sorted, for the pick lists.
    ''' </summary>
    Public Function LISTAR_NOMES() As List(Of String)
        Dim DataBase As New OleDbConnection(String_de_conexao_local80)
        DataBase.Open()
        Dim Leitor As OleDbDataReader = New OleDbCommand("SELECT Designacao FROM tb06Imobilizados ORDER BY Designacao", DataBase).ExecuteReader()
        Dim Nomes As New List(Of String)
        While Leitor.Read()
            ' GetString throws on a NULL Designacao. An empty table returns an empty list.
            Nomes.Add(Leitor.GetString(0))
        End While
        DataBase.Close()
        Return Nomes
    End Function

    ''' <summary>
    ''' Loads one asset by code. It combines the row's eight columns with its category's fields,
    ''' then derives the amortisation amounts, Estado and the asset's age as of today.
    ''' </summary>
    Public Function BUSCAR_UM_IMOBILIZADO(ByVal Codigo_do_Imobilizado50 As String) As Imobilizado

        ' This helper is used only to run the category lookup below; the category's Taxa, Tempo
        ' and UnidadeDeTempo feed the depreciation calculation.
        Dim ImobilizadoCategoria As New CategoriaImobilizado(String_de_conexao_local80)

        'preparação do abaixo
        Dim DataBase As New OleDbConnection
        Dim DataBaseCommand As New OleDbCommand
        DataBase.ConnectionString = String_de_conexao_local80
        DataBase.Open()

        'Preparaçao das partes do query
        Dim PrimeiraParte As String = "CodigoCategoriaImobilizado, CodigoImobilizado, Designacao, Preco, DataCompra, Observacao, "
        Dim SegundaParte As String = "CriterioAmortizacao, EstadoTecnico"
        Dim AllCampos As String = PrimeiraParte + SegundaParte

        Dim MINHA_CONDICAO As String = "CodigoImobilizado = ?"

        Dim MyQuery As String = "SELECT " & AllCampos & " FROM tb06Imobilizados WHERE " & MINHA_CONDICAO & ""

        DataBaseCommand.CommandText = MyQuery
        DataBaseCommand.CommandType = System.Data.CommandType.Text
        DataBaseCommand.Connection = DataBase
        DataBaseCommand.Parameters.AddWithValue("@CodigoImobilizado", If(Codigo_do_Imobilizado50, ""))

        Dim OneImob As OleDb.OleDbDataReader = DataBaseCommand.ExecuteReader()
        ' The result of Read is ignored. If no row matches, the Get calls that follow throw
        ' because the reader has no current row.
        OneImob.Read()
        Dim Um_imobilizado As New Imobilizado(String_de_conexao_local80)
        ' The indexes 0 to 7 follow the column order in AllCampos. A NULL in any of these columns
        ' makes its Get call throw.
        Um_imobilizado.Codigo_Categoria = OneImob.GetString(0)
        Um_imobilizado.Codigo = OneImob.GetString(1)
        Um_imobilizado.Designacao = OneImob.GetString(2)
        Um_imobilizado.Preco = OneImob.GetDouble(3)
        Um_imobilizado.Data_Compra = OneImob.GetDateTime(4)
        Um_imobilizado.Observacao = OneImob.GetString(5)
        ' Item(...).ToString turns a NULL column into an empty string instead of throwing, unlike
        ' the GetString calls above.
        Um_imobilizado.Criterio = OneImob.Item(6).ToString
        Um_imobilizado.EstadoTecnico = OneImob.Item(7).ToString


        Dim ACategoriaImobilizado As New CategoriaImobilizado(String_de_conexao_local80)
        ' The New CategoriaImobilizado above is replaced at once by the lookup result; only the
        ' returned category's fields are copied.
        ACategoriaImobilizado = ImobilizadoCategoria.BUSCAR_UMA_CATEGORIA_DE_IMOBILIZADO(Um_imobilizado.Codigo_Categoria)
        Um_imobilizado.Nome_Categoria = ACategoriaImobilizado.Designacao
        Um_imobilizado.Conta_Contabil = ACategoriaImobilizado.Conta_Contabil
        Um_imobilizado.Natureza = ACategoriaImobilizado.Natureza
        Um_imobilizado.Taxa = ACategoriaImobilizado.Taxa
        Um_imobilizado.Tempo = ACategoriaImobilizado.Tempo
        Um_imobilizado.Unidade = ACategoriaImobilizado.UnidadeDeTempo

        'aqui: Criei este espaço para faser o calculo da amortiçao e tb o Estado
        Dim CalcularAmortizacao As New CalculadoraDeAmortizacao(Um_imobilizado.Data_Compra, Um_imobilizado.Taxa, Um_imobilizado.Preco, Um_imobilizado.Unidade)

        ' The pattern "###,##.00" groups thousands and always gives two decimals but no leading
        ' zero: 1234.5 gives "1,234.50", and 0.5 gives ".50".
        Um_imobilizado.Amortizacao = Format(CalcularAmortizacao.Amortizacao_do_Exercicio_Anual, "###,##.00")

        Um_imobilizado.AmortizacaoAcumulada = Format(CalcularAmortizacao.Amortizacao_Acumulada, "###,##.00")
        Um_imobilizado.Valor_residual = Format(CalcularAmortizacao.Valor_Residual, "###,##.00")
        Um_imobilizado.Data_Amortizacao = CalcularAmortizacao.Data_Amortizacao
        Dim DataHoje As Date = Now.Date.Date

        ' Now.Date.Date is today at midnight. Days counts whole days and drops any part day, so a
        ' purchase date in the future gives a negative count.
        Um_imobilizado.Tempo_de_existencia_em_dias = DataHoje.Subtract(Um_imobilizado.Data_Compra).Days

        ' The division is formatted to two decimals and converted back to Double. For example,
        ' 1000 days / 365 = 2.7397 gives "2.74", stored as 2.74.
        Um_imobilizado.Tempo_de_existencia_em_anos = Format(Um_imobilizado.Tempo_de_existencia_em_dias / 365, "###,##.00")

        ' Estado comes from the calculator, so a value written by ABATER_IMOBILIZADO is not read
        ' back here.
        Um_imobilizado.Estado = CalcularAmortizacao.Estado


        DataBase.Close()
        Return Um_imobilizado

    End Function

    ''' <summary>
    ''' Builds the same derived asset as BUSCAR_UM_IMOBILIZADO for every row in the table, in the
    ''' provider's order since there is no ORDER BY. EstadoTecnico is not selected here, so it stays
    ''' Nothing on each item. An empty table returns an empty list.
    ''' </summary>
    Public Function LISTAR() As List(Of Imobilizado)

        Dim ImobilizadoCategoria As New CategoriaImobilizado(String_de_conexao_local80)

        'preparação do abaixo
        Dim DataBase As New OleDbConnection
        Dim DataBaseCommand As New OleDbCommand
        DataBase.ConnectionString = String_de_conexao_local80
        DataBase.Open()

        'Preparaçao das partes do query
        Dim PrimeiraParte As String = "CodigoCategoriaImobilizado, CodigoImobilizado, Designacao, Preco, DataCompra, Observacao, "
        ' The column list stops at CriterioAmortizacao, so the indexes used below run from 0 to 6.
        Dim SegundaParte As String = "CriterioAmortizacao"
        Dim AllCampos As String = PrimeiraParte + SegundaParte

        Dim MyQuery As String = "SELECT " & AllCampos & " FROM tb06Imobilizados"

        DataBaseCommand.CommandText = MyQuery
        DataBaseCommand.CommandType = System.Data.CommandType.Text
        DataBaseCommand.Connection = DataBase

        Dim ALLImobilizados As OleDb.OleDbDataReader = DataBaseCommand.ExecuteReader()

        Dim Lista_de_Dados As New List(Of Imobilizado)

        ' As in the single lookup, a NULL in columns 0 to 5 of any row makes its Get call throw
        ' and ends the whole listing.
        While ALLImobilizados.Read = True

            Dim UmImob As New Imobilizado(String_de_conexao_local80)
            UmImob.Codigo_Categoria = ALLImobilizados.GetString(0)
            UmImob.Codigo = ALLImobilizados.GetString(1)
            UmImob.Designacao = ALLImobilizados.GetString(2)
            UmImob.Preco = ALLImobilizados.GetDouble(3)
            UmImob.Data_Compra = ALLImobilizados.GetDateTime(4)
            UmImob.Observacao = ALLImobilizados.GetString(5)
            UmImob.Criterio = ALLImobilizados.Item(6).ToString

            Dim ACategoriaImobilizado As New CategoriaImobilizado(String_de_conexao_local80)
            ' One category lookup runs per asset row, so the number of lookups grows with the
            ' table size.
            ACategoriaImobilizado = ImobilizadoCategoria.BUSCAR_UMA_CATEGORIA_DE_IMOBILIZADO(UmImob.Codigo_Categoria)
            UmImob.Nome_Categoria = ACategoriaImobilizado.Designacao
            UmImob.Conta_Contabil = ACategoriaImobilizado.Conta_Contabil
            UmImob.Natureza = ACategoriaImobilizado.Natureza
            UmImob.Taxa = ACategoriaImobilizado.Taxa
            UmImob.Tempo = ACategoriaImobilizado.Tempo
            UmImob.Unidade = ACategoriaImobilizado.UnidadeDeTempo

            'aqui: Criei este espaço para faser o calculo da amortiçao e tb o Estado
            Dim CalcularAmortizacao As New CalculadoraDeAmortizacao(UmImob.Data_Compra, UmImob.Taxa, UmImob.Preco, UmImob.Unidade)

            UmImob.Amortizacao = Format(CalcularAmortizacao.Amortizacao_do_Exercicio_Anual, "###,##.00")

            UmImob.AmortizacaoAcumulada = Format(CalcularAmortizacao.Amortizacao_Acumulada, "###,##.00")
            UmImob.Valor_residual = Format(CalcularAmortizacao.Valor_Residual, "###,##.00")
            UmImob.Data_Amortizacao = CalcularAmortizacao.Data_Amortizacao
            Dim DataHoje As Date = Now.Date.Date

            UmImob.Tempo_de_existencia_em_dias = DataHoje.Subtract(UmImob.Data_Compra).Days

            UmImob.Tempo_de_existencia_em_anos = Format(UmImob.Tempo_de_existencia_em_dias / 365, "###,##.00")

            UmImob.Estado = CalcularAmortizacao.Estado

            ' Each item is a separate Imobilizado carrying the same connection string, so instance
            ' methods can be called on list items directly.
            Lista_de_Dados.Add(UmImob)

        End While
        DataBase.Close()
        Return Lista_de_Dados

    End Function

 End Class
