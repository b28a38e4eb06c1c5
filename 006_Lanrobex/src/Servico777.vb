' Maps rows of tb011Servicos, joined to tb011CategoriaServicos for the category name, onto
' Servico777 objects, and wraps inserts, updates, soft and hard deletes, counts and duplicate
' checks over an OLE DB database. An instance holds only the connection string given to its
' constructor, and each database call opens a fresh connection from it and closes it before
' returning. BUSCAR_UM_SERVICO_POR_CODIGO builds the full object and derives the discounted and
' taxed prices, and LISTAR_TODOS_SERVICOS calls it once per code it finds. The Excluido flag set
' by EXCLUIR hides rows from listing and default counts, while the reciclagem methods act only on
' flagged rows. Placeholders are positional "?", so parameters must be added in the same order as
' the "?" marks.
Imports Torvalor.Buscas
Imports System.Data.OleDb 'para poder usar dados oleDB (acceess)
Imports System.Text
Imports Torvalor


Public Class Servico777 
    Property Numero As Integer
    Property Codigo_Categoria As String
    Property Codigo_Servico As String
    Property Designacao As String
    Property Nome_Categoria As String
    Property Comentario As String 

    ''' <summary>
    ''' The three derived prices and Valor_Iva are not read from the table; only
    ''' BUSCAR_UM_SERVICO_POR_CODIGO fills them, computing them from PrecoDeVenda, the promotion
    ''' discount and the tax rate.
    ''' </summary>
    Property Preco_Sem_Desconto As Double 
    Property Preco_Com_Desconto_Sem_IVA As Double
    Property Preco_Com_Desconto_Com_IVA As Double
    Property Valor_Iva As Double

    ''' <summary>
    ''' Held as a percentage: the price calculation divides it by 100, so 14 means 14%.
    ''' </summary>
    Property TaxaDoImposto As Double
    Property ValeIva As Boolean
    Property ValePrecoFixo As Boolean

    Property NomeDoImposto As String
    Property CodigoDoImpostoSige As String
    Property CodigoDoImpostoAGT As String
    Property CodigoCategoriaDoImposto As String
    Property NomeCategoriaDoImposto As String
    Property NomeMotivoIsencao As String
    Property MotivoDeIsencaoDoImposto As String
    Property CodigoMotivoDeIsencao As String

    Property CodigoDeBarras As String
    Property QuantidadeGrossista As Integer
    Property PrecoDeCompra As Double

    Property DataRegisto As Date
    Property EmPromocao As Boolean
    ''' <summary>
    ''' Kept as text but used as an absolute amount subtracted from the price, not as a percentage;
    ''' it must convert to a number, or the price calculation throws.
    ''' </summary>
    Property DescontoDePromocao As String

    ''' <summary>
    ''' Soft-delete flag: when True the row stays in the table but LISTAR_TODOS_SERVICOS and
    ''' QUANTOS_SERVICOS_EXISTEM (without -1) skip it.
    ''' </summary>
    Property FoiExcluido As Boolean
    Property Garantia As Integer
    ''' <summary>
    ''' The only state the methods share; every connection is built from this string, set once by
    ''' the constructor.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
 

    ''' <summary>
    ''' Loads one service by code with all its columns plus its category name, then derives the
    ''' price fields. A service whose category code has no row in tb011CategoriaServicos is not
    ''' found by the join.
    ''' </summary>
    Function BUSCAR_UM_SERVICO_POR_CODIGO(Codigo_do_Servico50 As String) As Servico777
        Dim qQ_Campos_Servico As String = "S.CodigoCategoriaServico, S.CodigoServico, S.CodigoDeBarras, S.Designacao,"
        Dim qQ_EstoquesD_Campos_Servico As String = "S.QuantidadeGrossista, S.PrecoDeVenda, S.ValeIVA, S.ValePrecoFixo,"
        Dim qQ_ComprasD_Financas_Precos_Servico As String = "S.PrecoFixoDeCompra, S.DataRegisto, S.EmPromocao, S.DescontoDePromocao,"
        Dim qQ_ImpostoD_Servico As String = "S.CodigoDoImposto, S.CodigoDoImpostoAGT, S.NomeDoImposto, S.TaxaDoImposto,"
        Dim qQ_MotivoD_Isencao_de_Imposto_Servico As String = "S.CodigoCategoriaImpostoAGT, S.CodigoMotivo, S.DesignacaoDoMotivo, S.TempoDeGarantia,"
        Dim qQ_Comentario_Servico As String = "S.Excluido, S.Comentario,"
        Dim qQ_Designacao_CategoriaD_Servico As String = "C.Designacao"

        ' The fragments give 23 columns in a fixed order that the Leitor(0) to Leitor(22) reads
        ' below depend on; adding or moving a column in any fragment shifts every later index.
        Dim Query_Campos As String = qQ_Campos_Servico & qQ_EstoquesD_Campos_Servico & qQ_ComprasD_Financas_Precos_Servico & qQ_ImpostoD_Servico _
        & qQ_MotivoD_Isencao_de_Imposto_Servico & qQ_Comentario_Servico & qQ_Designacao_CategoriaD_Servico
      
        ' The category join is written as a WHERE condition over both tables, and the single "?"
        ' takes the service code.
        Dim QQ_Campo_da_condicao1 As String = "S.CodigoCategoriaServico = C.CodigoCategoriaServico and S.CodigoServico" _
                                      & " = ?"
        Dim QuerI1 As String = "SELECT " & Query_Campos & " FROM tb011Servicos AS S, tb011CategoriaServicos AS C where " & QQ_Campo_da_condicao1 & ""

        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()
        Try
        Coman1.CommandText = QuerI1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1
        Coman1.Parameters.AddWithValue("@CodigoServico", If(Codigo_do_Servico50, ""))

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        ' Only the first matching row is used; when no row matches, the first Leitor(0) read
        ' throws and the exception leaves through Finally.
        Leitor.Read()

        ' The result is a new object sharing this instance's connection string; the instance the
        ' method is called on is not filled in.
        Dim Servico As New Servico777(String_de_conexao_local80)

        ' Each column Object is converted implicitly to the property type, so a DBNull in any of
        ' these columns raises a cast exception.
        Servico.Codigo_Categoria = Leitor(0)
        Servico.Codigo_Servico = Leitor(1)
        Servico.CodigoDeBarras = Leitor(2)
        Servico.Designacao = Leitor(3)
        Servico.QuantidadeGrossista = Leitor(4)
        Servico.Preco_Sem_Desconto = Leitor(5)
        Servico.ValeIva = Leitor(6)
        Servico.ValePrecoFixo = Leitor(7)
        Servico.PrecoDeCompra = Leitor(8)
        Servico.DataRegisto = Leitor(9)
        Servico.EmPromocao = Leitor(10)
        Servico.DescontoDePromocao = Leitor(11)
        Servico.CodigoDoImpostoSige = Leitor(12)
        Servico.CodigoDoImpostoAGT = Leitor(13)
        Servico.NomeDoImposto = Leitor(14)
        Servico.TaxaDoImposto = Leitor(15)
        ' Index 16 is the AGT tax category, and 17 and 18 are the exemption code and its
        ' description; NomeCategoriaDoImposto, NomeMotivoIsencao and Numero are not read and keep
        ' their defaults.
        Servico.CodigoCategoriaDoImposto = Leitor(16)
        Servico.CodigoMotivoDeIsencao = Leitor(17)
        Servico.MotivoDeIsencaoDoImposto = Leitor(18)
        Servico.Garantia = Leitor(19)
        Servico.FoiExcluido = Leitor(20)
        Servico.Comentario = Leitor(21)
        Servico.Nome_Categoria = Leitor(22)
        ' Example: PrecoDeVenda 1000, DescontoDePromocao "100", TaxaDoImposto 14 gives 900 without
        ' IVA, Valor_Iva 900 × 0.14 = 126, and 1026 with IVA. The tax is computed whether or not
        ' ValeIva is True.
        Servico.Preco_Com_Desconto_Sem_IVA = Servico.Preco_Sem_Desconto - Servico.DescontoDePromocao
        Servico.Valor_Iva = Servico.Preco_Com_Desconto_Sem_IVA * (Servico.TaxaDoImposto / 100)
        Servico.Preco_Com_Desconto_Com_IVA = Servico.Preco_Com_Desconto_Sem_IVA + Servico.Valor_Iva

        Return Servico
        Finally
            ' Runs on success and on any exception above, so the connection opened before Try is
            ' always closed once the query has started.
            CoNex1.Close()
        End Try
    End Function
    ''' <summary>
    ''' Stores the connection string that every database method of this instance uses.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Inserts a new active service and returns its generated code. The caller supplies category,
    ''' name, price, tax and exemption data, while quantity, fixed-price flag, registration date and
    ''' the Excluido flag are set here.
    ''' </summary>
    Function ADICIONAR_SERVICO1(Designacao50 As String, IdCatServico50 As String, Comentario50 As String, Preco_Estatico50 As Double, Vale_Iva50 As String, Garantia50 As Integer,
                                EmPromocao50 As Boolean, Desconto50 As Double, CodigoImposto50 As String, CodigoImpostoAGT50 As String, NomeImposto50 As String, _
                                TaxaImposto50 As Double, IdMot50 As String, NomeMotivo50 As String, IdCatImp50 As String) As String

        Dim CodigoParaAColuna As String

        ' The next number comes from BUSCAR_NOVA_NUMERACAO over the Numeracao column. The code is
        ' "Sv" followed by that number, so 42 gives "Sv42".
        Dim Numeracao88 As Integer = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb011Servicos", "Numeracao")
        Dim CodigoServico As String = "Sv" & Numeracao88

        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()


        ' The barcode column is filled with the service code itself, and Actualiar keeps this by
        ' writing the service code there as well.
        CodigoParaAColuna = CodigoServico
        Dim Cons1, Cons2, Cons3, Cons4, Cons5, Cons6, Cons7 As String
        ' Services are always inserted with QuantidadeGrossista 1.
        Dim Quantidad_Grossista As Integer = 1

        ' Only the date part is stored, so the time of day is dropped.
        Dim DataRegisto As Date = Date.Now.Date

        Dim AColunas_Parte1 As String = "Numeracao, CodigoCategoriaServico, CodigoServico, CodigoDeBarras, "
        Dim AColunas_Parte2 As String = "Designacao, QuantidadeGrossista, PrecoDeVenda, ValeIVA,"
        Dim AColunas_Parte3 As String = "ValePrecoFixo, PrecoFixoDeCompra, DataRegisto, EmPromocao,"
        Dim AColunas_Parte4 As String = "DescontoDePromocao, CodigoDoImposto, CodigoDoImpostoAGT, NomeDoImposto, TaxaDoImposto,"
        Dim AColunas_Parte5 As String = "CodigoCategoriaImpostoAGT, CodigoMotivo, DesignacaoDoMotivo, TempoDeGarantia,"
        Dim AColunas_Parte6 As String = "Excluido, Comentario"
        Dim AColunas_Parte7 As String = ""
        ' 23 columns, which must line up one to one with the 23 values built from Cons1 to Cons6.
        Dim A_Colunas As String = AColunas_Parte1 & AColunas_Parte2 & AColunas_Parte3 & AColunas_Parte4 & AColunas_Parte5 & AColunas_Parte6 & AColunas_Parte7

        ' Numeracao, the code and the barcode are written into the SQL text, and ValePrecoFixo
        ' True and Excluido False are literals, so 17 "?" remain, matching the 17 AddWithValue
        ' calls below.
        Cons1 = "" & Numeracao88 & ", ?, '" & CodigoServico & "', '" & CodigoParaAColuna & "',"
        Cons2 = " ?, " & Quantidad_Grossista & ", ?, ?,"
        Cons3 = "True, ?, ?, ?,"
        Cons4 = "?, ?, ?, ?, ?,"
        Cons5 = "?, ?, ?, ?,"
        Cons6 = "False, ?"
        Cons7 = ""
        Dim Os_Valores_A_Colunas As String = Cons1 & Cons2 & Cons3 & Cons4 & Cons5 & Cons6 & Cons7

        Dim Quer1 As String = "INSERT INTO tb011Servicos (" & A_Colunas & ") VALUES (" & Os_Valores_A_Colunas & ")"
        Coman1.CommandText = Quer1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1
        ' Names passed to AddWithValue are ignored by OLE DB; only this order matters, and it must
        ' follow the "?" order of the VALUES list.
        Coman1.Parameters.AddWithValue("@CodigoCategoriaServico", If(IdCatServico50, ""))
        Coman1.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        ' Sale price and fixed purchase price both get the same Preco_Estatico50 value, converted
        ' to text.
        Coman1.Parameters.AddWithValue("@PrecoDeVenda", CStr(Preco_Estatico50))
        ' Vale_Iva50 is text and CBool accepts "True" or "False" (and numeric text); any other
        ' text throws before the insert runs.
        Coman1.Parameters.AddWithValue("@ValeIVA", CBool(Vale_Iva50))
        Coman1.Parameters.AddWithValue("@PrecoFixoDeCompra", CStr(Preco_Estatico50))
        Coman1.Parameters.AddWithValue("@DataRegisto", DataRegisto)
        Coman1.Parameters.AddWithValue("@EmPromocao", EmPromocao50)
        Coman1.Parameters.AddWithValue("@DescontoDePromocao", CStr(Desconto50))
        Coman1.Parameters.AddWithValue("@CodigoDoImposto", If(CodigoImposto50, ""))
        Coman1.Parameters.AddWithValue("@CodigoDoImpostoAGT", If(CodigoImpostoAGT50, ""))
        Coman1.Parameters.AddWithValue("@NomeDoImposto", If(NomeImposto50, ""))
        Coman1.Parameters.AddWithValue("@TaxaDoImposto", CStr(TaxaImposto50))
        Coman1.Parameters.AddWithValue("@CodigoCategoriaImpostoAGT", If(IdCatImp50, ""))
        Coman1.Parameters.AddWithValue("@CodigoMotivo", If(IdMot50, ""))
        Coman1.Parameters.AddWithValue("@DesignacaoDoMotivo", If(NomeMotivo50, ""))
        Coman1.Parameters.AddWithValue("@TempoDeGarantia", Garantia50)
        Coman1.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))

        ' ExecuteReader runs the INSERT; the reader itself is not read, and the generated code is
        ' returned once the connection is closed.
        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        CoNex1.Close()

        Return CodigoServico
    End Function
    ''' <summary>
    ''' Adds an imported service through ADICIONAR_SERVICO1 with fixed defaults: comment
    ''' "Importado", IVA applies, no promotion, zero discount and zero warranty. The result is the
    ''' new "Sv" code.
    ''' </summary>
    Function ADICIONAR_IMPORTADO1(CodigoCategoria80 As String, Designacao80 As String, Preco_de_Venda80 As String, User50 As String,
                       Cod_Imposto88 As String, Codigo_ImpostoAGT80 As String, Codigo_cat_ImpostoAGT80 As String, Nome_Imposto80 As String, _
                       Codigo_Motivo80 As String, Motivo88 As String, Taxa_Iva80 As Double, NomeCategoria50 As String)

        Dim Comentario80 As String = "Importado"
        ' A Boolean assigned to a String becomes "True", which ADICIONAR_SERVICO1 converts back
        ' with CBool.
        Dim Vale_Iva As String = True
        Dim Vale_Preco_Fixo80 = True
        Dim Em_promocao80 As Boolean = False
        Dim Garantia80 As Integer = 0
        Dim Descontado80 As Boolean = False
        Dim Desconto_de_Promocao80 As Double = 0
        Dim Nome_Moeda80 As String = "KZ"
        Dim Preco_de_Compra80 As String = ""
        Dim Excluido80 As Boolean = False

        ' Preco_de_Venda80 is text passed into a Double parameter, so it is converted implicitly
        ' and non-numeric text throws. Descontado80 fills the EmPromocao slot.
        Dim Codigo_Servico As String = ADICIONAR_SERVICO1(Designacao80, CodigoCategoria80, Comentario80, Preco_de_Venda80, Vale_Iva, Garantia80,
                                        Descontado80, Desconto_de_Promocao80, Cod_Imposto88, Codigo_ImpostoAGT80, Nome_Imposto80, Taxa_Iva80, Codigo_Motivo80,
                                        Motivo88, Codigo_cat_ImpostoAGT80)

        If Codigo_Servico <> "Vazio" Then Return Codigo_Servico
        Return "Vazio"
    End Function
    ''' <summary>
    ''' Rewrites every editable column of the service identified by IdServico50 and reports whether
    ''' exactly one row changed.
    ''' </summary>
    Function Actualiar(IdCatServico50 As String, IdServico50 As String, Designacao50 As String, Comentario50 As String, PrecoVenda50 As String,
                          Vale_Iva50 As Boolean, EmPromocao50 As Boolean, DescontoPromocao50 As Double, IdImpostoSIGE50 As String, IdImpostoAGT50 As String, _
                       NomeImposto50 As String, TaxaImposto50 As Double, IdCatImposto50 As String, IdMotIsencao50 As String, NomeMotivo50 As String, _
                       Garantia50 As Integer) As Boolean

        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()

        ' Numeracao, CodigoServico, QuantidadeGrossista, ValePrecoFixo, DataRegisto and Excluido
        ' are not in the SET list and keep their stored values.
        Dim Campos1 As String = "CodigoCategoriaServico = ?, CodigoDeBarras = ?,"
        Dim Campos2 As String = "Designacao = ?, PrecoDeVenda = ?,"
        Dim Campos3 As String = "ValeIVA = ?, PrecoFixoDeCompra = ?,"
        Dim Campos4 As String = "EmPromocao = ?, DescontoDePromocao = ?,"
        Dim Campos5 As String = "CodigoDoImposto = ?, CodigoDoImpostoAGT = ?,"
        Dim Campos6 As String = "NomeDoImposto = ?, TaxaDoImposto = ?,"
        Dim Campos7 As String = "CodigoCategoriaImpostoAGT = ?, CodigoMotivo = ?,"
        Dim Campos8 As String = "DesignacaoDoMotivo = ?, TempoDeGarantia = ?,"
        Dim Campos9 As String = "Comentario = ?"
        Dim Campos_total As String = Campos1 & Campos2 & Campos3 & Campos4 & "" & Campos5 & Campos6 & Campos7 & Campos8 & Campos9

        Dim Quer1 As String = "UPDATE tb011Servicos SET " & Campos_total & " WHERE CodigoServico = ?"
        Coman1.CommandText = Quer1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1
        Coman1.Parameters.AddWithValue("@CodigoCategoriaServico", If(IdCatServico50, ""))
        ' The barcode is overwritten with the service code, the same value ADICIONAR_SERVICO1
        ' writes at insert.
        Coman1.Parameters.AddWithValue("@CodigoDeBarras", If(IdServico50, ""))
        Coman1.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        Coman1.Parameters.AddWithValue("@PrecoDeVenda", If(PrecoVenda50, ""))
        Coman1.Parameters.AddWithValue("@ValeIVA", Vale_Iva50)
        ' As at insert, the fixed purchase price is set to the sale price.
        Coman1.Parameters.AddWithValue("@PrecoFixoDeCompra", If(PrecoVenda50, ""))
        Coman1.Parameters.AddWithValue("@EmPromocao", EmPromocao50)
        Coman1.Parameters.AddWithValue("@DescontoDePromocao", CStr(DescontoPromocao50))
        Coman1.Parameters.AddWithValue("@CodigoDoImposto", If(IdImpostoSIGE50, ""))
        Coman1.Parameters.AddWithValue("@CodigoDoImpostoAGT", If(IdImpostoAGT50, ""))
        Coman1.Parameters.AddWithValue("@NomeDoImposto", If(NomeImposto50, ""))
        Coman1.Parameters.AddWithValue("@TaxaDoImposto", CStr(TaxaImposto50))
        Coman1.Parameters.AddWithValue("@CodigoCategoriaImpostoAGT", If(IdCatImposto50, ""))
        Coman1.Parameters.AddWithValue("@CodigoMotivo", If(IdMotIsencao50, ""))
        Coman1.Parameters.AddWithValue("@DesignacaoDoMotivo", If(NomeMotivo50, ""))
        Coman1.Parameters.AddWithValue("@TempoDeGarantia", Garantia50)
        Coman1.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        ' Added last because its "?" is in the WHERE clause, after the 16 SET placeholders.
        Coman1.Parameters.AddWithValue("@CodigoServico", If(IdServico50, ""))

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        ' RecordsAffected is taken from the reader returned for the UPDATE.
        Dim Quantas_Entradas88 As Integer = Leitor.RecordsAffected

        CoNex1.Close()

        ' An unknown code (0 rows) or a code shared by several rows both give False.
        If Quantas_Entradas88 = 1 Then Return True Else Return False
    End Function




    ''' <summary>
    ''' Soft delete: only sets Excluido to True, so the row can still be loaded by
    ''' BUSCAR_UM_SERVICO_POR_CODIGO and is counted by QUANTOS_SERVICOS_EXISTEM_NA_RECICLAGEM. True
    ''' means exactly one row was flagged.
    ''' </summary>
    Function EXCLUIR(Codigo_Servico50 As String) As Boolean  
        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()

        Dim QUery1 As String = "UPDATE tb011Servicos SET Excluido = True WHERE CodigoServico = ?"
        Coman1.CommandText = QUery1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1
        Coman1.Parameters.AddWithValue("@CodigoServico", If(Codigo_Servico50, ""))

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Dim Quantas_Entradas88 As Integer = Leitor.RecordsAffected

        CoNex1.Close()

        If Quantas_Entradas88 = 1 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Removes the row whatever its Excluido value; True only when exactly one row was deleted.
    ''' </summary>
    Function EXCLUIR_DEFINITIVAMENTE_POR_CODIGO(Codigo_Servico50 As String) As Boolean
        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()
        Dim QUery1 As String = "DELETE FROM tb011Servicos WHERE CodigoServico = ?"
        Coman1.CommandText = QUery1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1
        Coman1.Parameters.AddWithValue("@CodigoServico", If(Codigo_Servico50, ""))

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Dim Quantas_Entradas88 As Integer = Leitor.RecordsAffected

        CoNex1.Close()

        If Quantas_Entradas88 = 1 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Counts every row, excluded ones included (the -1 argument), then deletes the whole table and
    ''' compares. Example: 12 counted and 12 deleted gives True; an empty table gives 0 = 0, also
    ''' True. Count and delete use separate connections, so rows added between them make the totals
    ''' differ and give False.
    ''' </summary>
    Function EXCLUIR_DEFINITIVAMENTE_TODOS() As Boolean
        Dim Quantas_Entradas88 As Integer = QUANTOS_SERVICOS_EXISTEM(-1)

        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()
        Dim QUery1 As String = "DELETE FROM tb011Servicos"
        Coman1.CommandText = QUery1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Dim Quantas_Entradas_Apagadas As Integer = Leitor.RecordsAffected

        CoNex1.Close()

        If Quantas_Entradas_Apagadas = Quantas_Entradas88 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Same count-then-delete check as EXCLUIR_DEFINITIVAMENTE_TODOS, limited to rows with Excluido
    ''' = True.
    ''' </summary>
    Function EXCLUIR_DEFINITIVAMENTE_TODOS_que_estao_na_reciclagem() As Boolean
        Dim Quantas_Entradas88 As Integer = QUANTOS_SERVICOS_EXISTEM_NA_RECICLAGEM()

        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()
        Dim QUery1 As String = "DELETE FROM tb011Servicos WHERE Excluido = True"
        Coman1.CommandText = QUery1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Dim Quantas_Entradas_Apagadas As Integer = Leitor.RecordsAffected

        CoNex1.Close()

        If Quantas_Entradas_Apagadas = Quantas_Entradas88 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Deletes every row with this exact name but returns True only when that was exactly one row;
    ''' with two services of the same name both are removed and the result is False.
    ''' </summary>
    Function EXCLUIR_DEFINITIVAMENTE_POR_NOME(Nome_Servico50 As String) As Boolean  
        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()
        Dim QUery1 As String = "DELETE FROM tb011Servicos WHERE Designacao = ?"
        Coman1.CommandText = QUery1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1
        Coman1.Parameters.AddWithValue("@Designacao", If(Nome_Servico50, ""))

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Dim Quantas_Entradas88 As Integer = Leitor.RecordsAffected

        CoNex1.Close()

        If Quantas_Entradas88 = 1 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Counts other services with this barcode, leaving out the one whose code is given;
    ''' soft-deleted rows are counted too. Parameters follow the "?" order: barcode first, then
    ''' code.
    ''' </summary>
    Function EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE(CodigoProduto50 As String, Codigo_de_Barras50 As String) As Boolean
        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()

        Dim Tabela As String = "tb011Servicos"
        Dim Campo111 As String = " WHERE CodigoDeBarras = ? AND CodigoServico <> ?"
        Dim Quer_Total As String = "SELECT COUNT(CodigoServico) FROM " & Tabela & Campo111 & ""

        Dim Quer1 As String = Quer_Total
        Coman1.CommandText = Quer1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1
        Coman1.Parameters.AddWithValue("@CodigoDeBarras", If(Codigo_de_Barras50, ""))
        Coman1.Parameters.AddWithValue("@CodigoServico", If(CodigoProduto50, ""))

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Leitor.Read()

        Dim Contador1 As Integer = Leitor.GetInt32(0)
        CoNex1.Close()

        Dim Resultado As Boolean = Contador1 > 0 'Se contador é maior do que 0, Então já existe
        Return Resultado
    End Function
    ''' <summary>
    ''' Counts services with this exact name, excluded ones included; the Boolean result is returned
    ''' through the String return type, so callers receive "True" or "False".
    ''' </summary>
    Function JA_EXISTE_UM_PRODUTO_COM_ESTE_nome_Realmente1(Nome_do_Produto50 As String) As String
        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()
        Dim Tabela As String = "tb011Servicos"
        Dim Campo211 As String = " WHERE Designacao = ?"
        Dim Quer_Total As String = "SELECT COUNT(CodigoServico) FROM " & Tabela & Campo211 & ""

        Dim Quer1 As String = Quer_Total
        Coman1.CommandText = Quer1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1
        Coman1.Parameters.AddWithValue("@Designacao", If(Nome_do_Produto50, ""))

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Leitor.Read()


        Dim Contador1 As Integer = Leitor.GetInt32(0)
        CoNex1.Close()

        Dim Resultado As Boolean = Contador1 > 0 'Se contador é maior do que 0, Então já existe
        Return Resultado
    End Function
    ''' <summary>
    ''' Returns the code of the first row with this name; with duplicate names which one comes first
    ''' is up to the provider, since there is no ORDER BY.
    ''' </summary>
    Function BUSCAR_CODIGO_DE_UM_SERVICO_POR_NOME(Nome_Produto50 As String) As String
        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()

        Dim Quer1 As String = "SELECT CodigoServico FROM tb011Servicos WHERE Designacao = ?"
        Coman1.CommandText = Quer1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1
        Coman1.Parameters.AddWithValue("@Designacao", If(Nome_Produto50, ""))

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Leitor.Read()

        ' If no row matched, GetString throws and Finally still closes the connection.
        Try
            Dim Codigo_de_produto88 As String = Leitor.GetString(0)
            Return Codigo_de_produto88
        Finally
            CoNex1.Close()
        End Try
    End Function

    ''' <summary>
    ''' Lists active services with a category. The first argument is appended right after the fixed
    ''' filters, so it must be empty or start with a space and a connective using alias S, as in "
    ''' AND S.EmPromocao = True". The second is appended after it, as in " ORDER BY S.Designacao".
    ''' </summary>
    Function LISTAR_TODOS_SERVICOS(Filtro_Estatico_Aliase_S_com_espaco_e_AND50 As String, Ordenaca50 As String) As List(Of Servico777)
        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()

        Dim CampoApenasDoCodigoServico As String = "S.CodigoServico"
        ' Always applied: the category join, so services without a category are left out, and the
        ' soft-delete filter.
        Dim Filtros_Fixos As String = "S.CodigoCategoriaServico = C.CodigoCategoriaServico AND S.Excluido = False"
        Dim Quer1 As String = "SELECT " & CampoApenasDoCodigoServico & " FROM tb011Servicos AS S, tb011CategoriaServicos AS C where "
        Dim Quer_Total_Final As String = Quer1 & Filtros_Fixos & Filtro_Estatico_Aliase_S_com_espaco_e_AND50 & Ordenaca50 & ""
        Coman1.CommandText = Quer_Total_Final
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Dim ListadeServicos = New List(Of Servico777)
        Dim Contador As Integer = 1

        ' Only codes are read here; each one is loaded by BUSCAR_UM_SERVICO_POR_CODIGO, which
        ' opens its own connection while this reader stays open, so N services cost N + 1 queries.
        Dim Servico As New Servico777(String_de_conexao_local80)
        While (Leitor.Read())

            Dim Codigo_Servico As String = Leitor.GetString(0)
            Dim P_Servico21 As Servico777 = Servico.BUSCAR_UM_SERVICO_POR_CODIGO(Codigo_Servico)
            ListadeServicos.Add(P_Servico21)
            Servico = New Servico777(String_de_conexao_local80)
        End While

        CoNex1.Close()
        Return ListadeServicos

    End Function
    ''' <summary>
    ''' Reads only PrecoDeVenda for one code, without discount or tax; with no matching row,
    ''' Leitor(0) throws.
    ''' </summary>
    Function BUSCAR_PRECO_DE_UM_SERVICO(Codigo_do_Produto50 As String) As Double
        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()

        Dim Quer1 As String = "SELECT PrecoDeVenda FROM tb011Servicos WHERE CodigoServico = ?"
        Coman1.CommandText = Quer1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1
        Coman1.Parameters.AddWithValue("@CodigoServico", If(Codigo_do_Produto50, ""))

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Leitor.Read()

        ' The column is converted to Double, held in a String variable and converted back to
        ' Double on return.
        Dim Produto_88 As String = CDbl(Leitor(0))

        CoNex1.Close()
        Return Produto_88
    End Function
  
    ''' <summary>
    ''' Counts every service of the category, soft-deleted ones included, so a nonzero result still
    ''' counts rows in the recycle bin.
    ''' </summary>
    Function QUANTOS_SERVICOS_DESTA_ATEGORIA_ESTAO_SENDO_USADOS(Codigo_Cat_Servico50 As String) As Integer
        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()

        Dim Tabela As String = "tb011Servicos"

        Dim Campo211 As String = " where CodigoCategoriaServico = ?"

        Dim Quer_Total As String = "SELECT Count(CodigoCategoriaServico) FROM " & Tabela & Campo211 & ""
        Dim Quer_Total_Final As String = Quer_Total
        Dim Quer1 As String = Quer_Total_Final
        Coman1.CommandText = Quer1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1
        Coman1.Parameters.AddWithValue("@CodigoCategoriaServico", If(Codigo_Cat_Servico50, ""))

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Leitor.Read()

        Dim Quantos As Integer = Leitor.GetInt32(0)

        CoNex1.Close()
        Return Quantos
    End Function
    ''' <summary>
    ''' -1 counts all rows; any other value counts only rows with Excluido = False.
    ''' </summary>
    Function QUANTOS_SERVICOS_EXISTEM(IncluindoExcluidos50 As Integer) As Integer
        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()

        Dim Tabela As String = "tb011Servicos"

        Dim Campo111 As String = " where Excluido = False"
        If IncluindoExcluidos50 = -1 Then Campo111 = ""

        Dim Quer_Total As String = "SELECT Count(CodigoCategoriaServico) FROM " & Tabela & Campo111 & ""
        Dim Quer_Total_Final As String = Quer_Total
        Dim Quer1 As String = Quer_Total_Final
        Coman1.CommandText = Quer1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Leitor.Read()

        Dim Quantos As Integer = Leitor.GetInt32(0)

        CoNex1.Close()
        Return Quantos
    End Function
    ''' <summary>
    ''' Counts only soft-deleted rows; EXCLUIR_DEFINITIVAMENTE_TODOS_que_estao_na_reciclagem
    ''' compares its delete against this number.
    ''' </summary>
    Function QUANTOS_SERVICOS_EXISTEM_NA_RECICLAGEM() As Integer
        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()

        Dim Tabela As String = "tb011Servicos"

        Dim Campo111 As String = " where Excluido = True"

        Dim Quer_Total As String = "SELECT Count(CodigoServico) FROM " & Tabela & Campo111 & ""
        Dim Quer_Total_Final As String = Quer_Total
        Dim Quer1 As String = Quer_Total_Final
        Coman1.CommandText = Quer1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Leitor.Read()

        Dim Quantos As Integer = Leitor.GetInt32(0)

        CoNex1.Close()
        Return Quantos
    End Function
    ''' <summary>
    ''' Duplicate-name check that skips the service being edited. Example: editing Sv3 named
    ''' "Lavagem" while Sv7 has the same name gives count 1 and True. For a new service, pass a code
    ''' no row has.
    ''' </summary>
    Function EXISTE_UM_SERVICO_COM_ESTE_NOME_ALEM_DESTE(NomeServico50 As String, IdServico50 As String) As Boolean
        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()

        Dim Tabela As String = "tb011Servicos"
        Dim Campo111 As String = " WHERE Designacao = ? AND Codigoservico <> ?"
        Dim Quer_Total As String = "SELECT COUNT(Codigoservico) FROM " & Tabela & Campo111 & ""

        Dim Quer1 As String = Quer_Total
        Coman1.CommandText = Quer1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1
        Coman1.Parameters.AddWithValue("@Designacao", If(NomeServico50, ""))
        Coman1.Parameters.AddWithValue("@CodigoServico", If(IdServico50, ""))

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Leitor.Read()

        Dim Contador1 As Integer = Leitor.GetInt32(0)
        CoNex1.Close()

        Dim Resultado As Boolean = Contador1 > 0 'Se contador é maior do que 0, Então já existe
        Return Resultado

    End Function
    ''' <summary>
    ''' Like EXISTE_UM_SERVICO_COM_ESTE_NOME_ALEM_DESTE but only within one category, so the same
    ''' name in a different category gives False. Parameters follow the "?" order: name, code,
    ''' category.
    ''' </summary>
    Function EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE(Nome_do_Produto50 As String, Codigo_do_Produto50 As String,
                                                                          Codigo_Categoria50 As String) As Boolean
        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()

        Dim Quer1 As String = "SELECT COUNT(Codigoservico) FROM tb011Servicos WHERE Designacao = ? AND Codigoservico <> ?" &
               " AND CodigoCategoriaServico = ?"
        Coman1.CommandText = Quer1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1
        Coman1.Parameters.AddWithValue("@Designacao", If(Nome_do_Produto50, ""))
        Coman1.Parameters.AddWithValue("@CodigoServico", If(Codigo_do_Produto50, ""))
        Coman1.Parameters.AddWithValue("@CodigoCategoriaServico", If(Codigo_Categoria50, ""))

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Leitor.Read()

        Dim Contador1 As Integer = Leitor.GetInt32(0)

        CoNex1.Close()

        Dim Resultado As Boolean = Contador1 > 0 'Se contador é maior do que 0, Então já existe
        Return Resultado
    End Function
    ''' <summary>
    ''' Returns the stored ValeIva flag; a code with no row, or a DBNull in the column, makes
    ''' GetBoolean throw.
    ''' </summary>
    Function ESTE_PRODUTO_VALE_IVA1(Codigo_do_Produto50 As String) As Boolean
        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()

        Dim Quer1 As String = "SELECT ValeIva FROM tb011Servicos WHERE Codigoservico = ?"
        Coman1.CommandText = Quer1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1
        Coman1.Parameters.AddWithValue("@CodigoServico", If(Codigo_do_Produto50, ""))

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Leitor.Read()


        Dim Resultado As Boolean = Leitor.GetBoolean(0)


        CoNex1.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Returns the name for one code; no matching row or a DBNull name makes GetString throw.
    ''' </summary>
    Function BUSCAR_NOME_DE_UM_SERVICO(Codigo_Servico50 As String) As String

        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()


        Dim Quer1 As String = "SELECT Designacao FROM tb011Servicos WHERE CodigoServico = ?"
        Coman1.CommandText = Quer1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1
        Coman1.Parameters.AddWithValue("@CodigoServico", If(Codigo_Servico50, ""))

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Leitor.Read()

        Dim Servico_Nome As String = Leitor.GetString(0)

        CoNex1.Close()

        Return Servico_Nome
    End Function


    ''' <summary>
    ''' Returns the names of every row, soft-deleted ones included, in whatever order the provider
    ''' returns them.
    ''' </summary>
    Function LISTAR_TODOS_NOMES_DO_SERVICOS() As List(Of String)
        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()


        Dim Quer1 As String = "SELECT Designacao FROM tb011Servicos"
        Coman1.CommandText = Quer1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Dim ListadeCodigoS = New List(Of String)
        Dim Contador As Integer = 1
        While (Leitor.Read())

            Dim Codigo_de_produto88 As String = Leitor.GetString(0)
            ListadeCodigoS.Add(Codigo_de_produto88)

        End While
        CoNex1.Close()
        Return ListadeCodigoS

    End Function
    ''' <summary>
    ''' Returns the codes of every row, soft-deleted ones included, in provider order.
    ''' </summary>
    Function LISTAR_TODOS_CODIGOS_DOS_SERVICOS() As List(Of String)
        Dim CoNex1 As New OleDbConnection
        Dim Coman1 As New OleDbCommand
        CoNex1.ConnectionString = String_de_conexao_local80
        CoNex1.Open()

        Dim Quer1 As String = "SELECT CodigoServico FROM tb011Servicos"
        Coman1.CommandText = Quer1
        Coman1.CommandType = CommandType.Text
        Coman1.Connection = CoNex1

        Dim Leitor As OleDbDataReader = Coman1.ExecuteReader
        Dim ListadeCodigoS = New List(Of String)
        Dim Contador As Integer = 1
        While (Leitor.Read())

            Dim Codigo_de_produto88 As String = Leitor.GetString(0)
            ListadeCodigoS.Add(Codigo_de_produto88)

        End While
        CoNex1.Close()
        Return ListadeCodigoS

    End Function
End Class
