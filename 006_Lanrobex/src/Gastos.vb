''' <summary>
''' Reads and writes rows of the tb08Gastos table through OleDb, with each method opening its own
''' connection from the string given to the constructor and closing it in a Finally block. ADICIONAR
''' inserts a new entry. FAZER_EXTORNO reverses an entry in three steps: it loads the entry with
''' BUSCAR_UM_UM_GASTO, inserts a mirror entry of the opposite nature through ADICIONAR, and writes
''' the new code back onto the original through ACTUALIZAR_CODIGO_DO_EXTORNO. The class is also the
''' record type: the lookup and listing methods fill new instances with one row joined to its
''' category in tb00CategoriasGastos, plus a supplier or client name. The remaining methods return
''' sums or counts per category, budget or nature, and the updates report success only when exactly
''' one row changed.
''' </summary>
Public Class Gastos
    Property Numeracao As Integer
    Property Codigo_CGasto As String
    Property Codigo_Fornecedor As String
    Property Nome_Fornecedor_OU_cLIENTE As String
    Property Codigo_Categoria As String
    Property Nome_Categoria As String
    Property Apelido_Categoria As String
    Property Codigo_Caixa As String
    Property Valor As Double
    Property Valor_Caixa As Double
    Property Valor_Banco As Double
    Property Numero_Factura As String
    Property Data_Gasto As Date
    Property Descricao As String
    Property Username As String
    Property Operacao As String
    Property CodigoExtorno As String
    ''' <summary>
    ''' Set only when a row is read. It is true whenever CodigoGastoDoExtorno is anything other than
    ''' "Vazio" in any letter case, and "Vazio" is the value ADICIONAR writes into every new row.
    ''' </summary>
    Property FoiExtornado As Boolean
    Property Lancado_Manualmente As Boolean

    ''' <summary>
    ''' Shared by every query in the class, and passed on to each instance that the lookup and
    ''' listing methods create, so those instances reach the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' OleDb ignores the "?" name and binds parameters by position, so the calls must follow the
    ''' order of the ? marks in the SQL text. A Nothing value is bound as an empty string rather
    ''' than DBNull.
    ''' </summary>
    Private Sub ADICIONAR_PARAMETRO(ByVal cmd As OleDb.OleDbCommand, ByVal Valor50 As String)
        cmd.Parameters.AddWithValue("?", If(Valor50, ""))
    End Sub

    ''' <summary>
    ''' Inserts one row and returns its new code, "GT" followed by the padded numbering. Numbers,
    ''' dates and booleans are written straight into the SQL text, while the nine text values go
    ''' through positional parameters. If the insert throws, the connection is still closed, the
    ''' exception leaves the method and no code is returned.
    ''' </summary>
    Public Function ADICIONAR(ByVal Codigo_Caixa50 As String, ByVal CodigoCaixaIndividual50 As String, ByVal CodigoFornecedor50 As String, ByVal Numero_Factura50 As String, ByVal Valor_da_Compra50 As Double, ByVal Data_Registo50 As Date, ByVal Username50 As String, ByVal Valor_pago_no_Banco50 As Double, ByVal Valor_pago_na_Caixa50 As Double, ByVal Comentario50 As String, ByVal Codigo_Categoria50 As String, ByVal Operacao50 As String, ByVal Mostrar_Mensagem50 As Boolean, ByVal Lancado_Manualmente50 As Boolean, ByVal CodigoGrupoDeGastos50 As String) As String
        Dim Numeracao50 As Integer
        Dim Codigo_Gasto50 As String
        Dim sql50 As String
        Dim cntj As OleDb.OleDbConnection
        Dim cmdj As OleDb.OleDbCommand
        Dim readerj As OleDb.OleDbDataReader

        Dim FoiExtornado As Boolean = False
        Dim Campos50 As String
        Dim Campos250 As String
        Dim Os_VALORES_50 As String
        Dim Os_VALORES_250 As String
        Dim t, NOVOS_VALORES_50 As String

        ' Natureza starts as "Receita", so an Operacao50 outside both lists shows the message box
        ' and is still stored as Receita. The comparison is upper-cased, so "saída" and "Saída"
        ' both match the Despesa branch.
        Dim Natureza As String = "Receita"
        Dim Operacao50Tipo As String = UCase(Operacao50)
        ' Stored in CodigoGastoDoExtorno on every new row. The readers treat this value as meaning
        ' the entry has not been reversed.
        Dim CodigoFictricio = "Vazio"

        If Operacao50Tipo = "ENTRADA" Or Operacao50Tipo = "RECEITA" Or Operacao50Tipo = "RECEITAS" Or Operacao50Tipo = "ENTRADAS" Then
            Natureza = "Receita"
        ElseIf Operacao50Tipo = "DESPESA" Or Operacao50Tipo = "DESPEZA" Or Operacao50Tipo = "SAIDA" Or Operacao50Tipo = "SAÍDA" Then
            Natureza = "Despesa"
        Else
            MessageBox.Show("Tipo de registo não reconhecido!")
        End If

        'Pedir a ultima numeracao para gerar um Codigo Novo
        Numeracao50 = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb08Gastos", "Numeracao")

        'Formatar a numeracao para o padrão geral da nomeclatura dpreferencia 6 digitos
        Dim Numeracao50_FORMATADAS As String
        ' The six-character result is prefixed with "GT" below, so the numeric part of the code
        ' comes from the numbering read just before.
        Numeracao50_FORMATADAS = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Numeracao50, 6)

        'Gerar um novo codigo 
        Codigo_Gasto50 = "GT" & Numeracao50_FORMATADAS

        'Registar no banco
        cntj = New OleDb.OleDbConnection()
        cmdj = New OleDb.OleDbCommand()

        'conectar a Base de Dados
        cntj.ConnectionString = String_de_conexao_local80
        cntj.Open()

        Campos50 = "Numeracao, CodigoGasto, CodigoFornecedor, NumeroFactura, ValorGasto, DataRegistoDiario, Username, "
        Campos250 = "ValorCaixa, ValorBanco, Comentario, CodigoCategoriaGasto, Operacao, CodigoCaixa, LancadoManualmente, Excluido, UsuarioMesmo, Mes, AnoFiscal, CodigoGrupoDeGasto, CodigoCaixaIndividual, CodigoGastoDoExtorno"
        ' Values follow the 21 columns of Campos50 and Campos250 in order. Numeracao and the code
        ' are literals, the supplier and invoice are ?, and the amount and date are quoted text.
        Os_VALORES_50 = "" & Numeracao50 & ", '" & Codigo_Gasto50 & "', ?, ?,"
        Os_VALORES_250 = "'" & Valor_da_Compra50 & "', '" & Data_Registo50 & "', ?,"
        NOVOS_VALORES_50 = "'" & Valor_pago_na_Caixa50 & "', '" & Valor_pago_no_Banco50 & "', "
        ' Operacao receives Natureza, which is only ever "Receita" or "Despesa". Excluido receives
        ' the local FoiExtornado, which is False. Mes and AnoFiscal come from the registration
        ' date, so a date in month 3 stores Mes = 3. The last column gets the "Vazio" placeholder.
        t = "?, ?, '" & Natureza & "', ?, " & Lancado_Manualmente50 & ", " & FoiExtornado & ", ?, " & Data_Registo50.Month & ", " & Data_Registo50.Year & ", ?, ?, '" & CodigoFictricio & "'"

        Campos50 = Campos50 & Campos250
        Os_VALORES_50 = Os_VALORES_50 & Os_VALORES_250 & NOVOS_VALORES_50 & t

        sql50 = "INSERT INTO tb08Gastos (" & Campos50 & ") VALUES (" & Os_VALORES_50 & ")"

        cmdj.CommandText = sql50
        cmdj.CommandType = CommandType.Text
        cmdj.Connection = cntj
        ' These nine calls map in order to supplier, invoice, username, comment, category, cash
        ' code, UsuarioMesmo (Username again), group and individual cash code. Reordering either
        ' the SQL pieces or these calls shifts values into the wrong columns.
        ADICIONAR_PARAMETRO(cmdj, CodigoFornecedor50)
        ADICIONAR_PARAMETRO(cmdj, Numero_Factura50)
        ADICIONAR_PARAMETRO(cmdj, Username50)
        ADICIONAR_PARAMETRO(cmdj, Comentario50)
        ADICIONAR_PARAMETRO(cmdj, Codigo_Categoria50)
        ADICIONAR_PARAMETRO(cmdj, Codigo_Caixa50)
        ADICIONAR_PARAMETRO(cmdj, Username50)
        ADICIONAR_PARAMETRO(cmdj, CodigoGrupoDeGastos50)
        ADICIONAR_PARAMETRO(cmdj, CodigoCaixaIndividual50)
        Try
        ' ExecuteReader runs the INSERT. The reader that comes back is never read, and closing the
        ' connection in Finally ends it.
        readerj = cmdj.ExecuteReader()

        Finally
            cntj.Close()
        End Try

        Return Codigo_Gasto50
    End Function

    ''' <summary>
    ''' Overwrites invoice, amounts, comment and category on the row whose CodigoGasto matches. It
    ''' returns True only when exactly one row changed, so an unknown code gives False.
    ''' </summary>
    Public Function ACCTUALIZAR_VALORES(ByVal Codigo_Gasto50 As String, ByVal Numero_Factura50 As String, ByVal Valor_Total50 As Double, ByVal Valor_pago_no_Banco50 As Double, ByVal Valor_pago_na_Caixa50 As Double, ByVal Comentario50 As String, ByVal Codigo_Categoria50 As String) As Boolean
        Dim sql50 As String
        Dim cnt As New OleDb.OleDbConnection()
        Dim cmd As New OleDb.OleDbCommand()

        'conectar a Base de Dados
        cnt.ConnectionString = String_de_conexao_local80
        cnt.Open()

        Dim reader As OleDb.OleDbDataReader
        Dim RecordsAffected50 As Integer

        Dim t1, Campos50, campos250, Campos350, Campos450 As String

        t1 = "NumeroFactura = ?, "

        ' The amounts are quoted into the SQL text. The parameters then fill the remaining ? marks
        ' in order: invoice, comment, category, and last the code in the WHERE clause.
        Campos50 = "ValorGasto = '" & Valor_Total50 & "', ValorCaixa = '" & Valor_pago_na_Caixa50 & "',"
        campos250 = "ValorBanco = '" & Valor_pago_no_Banco50 & "', Comentario = ?,"
        Campos350 = "CodigoCategoriaGasto = ?"

        Campos450 = t1 & Campos50 & campos250 & Campos350

        sql50 = "UPDATE tb08Gastos SET " & Campos450 & " WHERE CodigoGasto = ?"

        cmd.CommandText = sql50
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnt
        ADICIONAR_PARAMETRO(cmd, Numero_Factura50)
        ADICIONAR_PARAMETRO(cmd, Comentario50)
        ADICIONAR_PARAMETRO(cmd, Codigo_Categoria50)
        ADICIONAR_PARAMETRO(cmd, Codigo_Gasto50)
        Try
        ' RecordsAffected on the reader holds the number of rows the UPDATE changed. If
        ' ExecuteReader throws, the count is never set and the exception leaves the method after
        ' the connection closes.
        reader = cmd.ExecuteReader()

        'Verificar se o registo foi guardado
        RecordsAffected50 = reader.RecordsAffected

        Finally
            cnt.Close()
        End Try

        If RecordsAffected50 = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Soft delete: the row stays in the table with Excluido set to True. The listing methods and
    ''' QUANTO_ENTROU_NESTA_NATUREZA skip such rows, but the per-category totals and counts still
    ''' include them.
    ''' </summary>
    Public Function EXCLUIR_PARA_RECICLAGEM(ByVal Codigo_Gasto50 As String) As Boolean
        Dim sql50 As String
        Dim cnt As New OleDb.OleDbConnection()
        Dim cmd As New OleDb.OleDbCommand()

        'conectar a Base de Dados
        cnt.ConnectionString = String_de_conexao_local80
        cnt.Open()

        Dim reader As OleDb.OleDbDataReader
        Dim RecordsAffected50 As Integer

        Dim Campos50 As String
        Campos50 = "Excluido = True"

        sql50 = "UPDATE tb08Gastos SET " & Campos50 & " WHERE CodigoGasto = ?"

        cmd.CommandText = sql50
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnt
        ADICIONAR_PARAMETRO(cmd, Codigo_Gasto50)
        Try
        reader = cmd.ExecuteReader()

        'Verificar se o registo foi guardado
        RecordsAffected50 = reader.RecordsAffected

        Finally
            cnt.Close()
        End Try

        If RecordsAffected50 = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Writes the code of the reversing entry onto the original row. The next read therefore
    ''' reports that row's FoiExtornado as true. The return value is True only when exactly one row
    ''' matched.
    ''' </summary>
    Public Function ACTUALIZAR_CODIGO_DO_EXTORNO(ByVal Codigo_Gasto50 As String, ByVal CodigoExtorno50 As String) As Boolean
        Dim sql50 As String
        Dim cnt As New OleDb.OleDbConnection()
        Dim cmd As New OleDb.OleDbCommand()

        'conectar a Base de Dados
        cnt.ConnectionString = String_de_conexao_local80
        cnt.Open()

        Dim reader As OleDb.OleDbDataReader
        Dim RecordsAffected50 As Integer

        Dim Campos50 As String
        Campos50 = "CodigoGastoDoExtorno = ?"

        sql50 = "UPDATE tb08Gastos SET " & Campos50 & " WHERE CodigoGasto = ?"

        cmd.CommandText = sql50
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnt
        ADICIONAR_PARAMETRO(cmd, CodigoExtorno50)
        ADICIONAR_PARAMETRO(cmd, Codigo_Gasto50)
        Try
        reader = cmd.ExecuteReader()

        'Verificar se o registo foi guardado
        RecordsAffected50 = reader.RecordsAffected

        Finally
            cnt.Close()
        End Try

        If RecordsAffected50 = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Reads the LancadoManualmente flag of one entry. The result of Read is not checked, so for an
    ''' unknown code, reading Item(0) raises an exception instead of returning a value.
    ''' </summary>
    Public Function ESTE_GASTO_FOI_LANCADO_MANUALMENTE(ByVal CodigoCompra50 As String) As Boolean
        Dim sql50 As String
        Dim cnt As New OleDb.OleDbConnection()
        Dim cmd As New OleDb.OleDbCommand()


        'conectar a Base de Dados
        cnt.ConnectionString = String_de_conexao_local80
        cnt.Open()

        Dim Condicao50 As String = " WHERE CodigoGasto = ?"
        sql50 = "SELECT LancadoManualmente FROM tb08Gastos" & Condicao50 & ""

        cmd.CommandText = sql50
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnt
        ADICIONAR_PARAMETRO(cmd, CodigoCompra50)

        Try
        Dim reader As OleDb.OleDbDataReader
        reader = cmd.ExecuteReader()

        reader.Read()

        Dim LancadoManualmente As Boolean = reader.Item(0)

        Return LancadoManualmente
        Finally
            cnt.Close()
        End Try
    End Function

    ''' <summary>
    ''' Creates a reversing entry dated today for CodigoCompra50 and links it back to the original.
    ''' It returns False only when ADICIONAR returns a code of length 1 or less. Failures inside the
    ''' lookup or the insert surface as exceptions.
    ''' </summary>
    Public Function FAZER_EXTORNO(ByVal IdCaixa50 As String, ByVal IdCaixaIndividual50 As String, ByVal Username50 As String, ByVal CodigoCompra50 As String, ByVal Comentario50 As String, ByVal LancamentoManual50 As Boolean) As Boolean
        Dim Data_Registo50 As Date
        Dim Natureza50 As String
        Dim Codigo_Tipo As String
        Dim Data_Transacao_Original_Em_String50 As String
        Dim Comentario50_Do_Extorno As String
        Dim Codigo_Do_Extorno As String
        Dim FoiExtornado As Boolean = False
        Dim Numero_Da_Factura50 As String
        Dim Valor_Do_Extorno_A_Ser_Feito As Double
        Dim Valor_Do_Extorno_A_Ser_Feito_PageBanco As Double
        Dim Valor_Do_Extorno_A_Ser_Feito_PageCaixa As Double

        Dim Gasto50 As New Gastos(String_de_conexao_local80)
        ' BUSCAR_UM_UM_GASTO returns a fresh instance, which replaces the one created on the line
        ' above. The lookup throws if the code or its category row is not found.
        Gasto50 = BUSCAR_UM_UM_GASTO(CodigoCompra50)

        ' The reversal copies the original's total, bank and cash split, supplier, invoice and
        ' category unchanged. It gets the opposite nature, group code "0" and the current user.
        Numero_Da_Factura50 = Gasto50.Numero_Factura
        Valor_Do_Extorno_A_Ser_Feito = Gasto50.Valor
        Valor_Do_Extorno_A_Ser_Feito_PageBanco = Gasto50.Valor_Banco
        Valor_Do_Extorno_A_Ser_Feito_PageCaixa = Gasto50.Valor_Caixa

        'Buscar a data corrente
        Data_Registo50 = Now.Date

        'Elaborar a Data e Comentario do Extorno
        Natureza50 = Gasto50.Operacao

        ' The nature is flipped: Entrada or Receita becomes Despesa, and Saida, Saída or Despesa
        ' becomes Receita. Rows written by ADICIONAR always hold one of these words. Any other
        ' value gives "Vazio", which ADICIONAR does not recognise either, so a second message
        ' appears and the reversal is stored as Receita.
        If UCase(Natureza50) = "ENTRADA" Or UCase(Natureza50) = "RECEITA" Then
            Codigo_Tipo = "Despesa"
        ElseIf UCase(Natureza50) = "SAIDA" Or UCase(Natureza50) = "SAÍDA" Or UCase(Natureza50) = "DESPESA" Then
            Codigo_Tipo = "Receita"
        Else
            MessageBox.Show("Tipo de operação inválida!")
            Codigo_Tipo = "Vazio"
        End If

        ' Left converts the date to its current-culture string and keeps the first ten characters.
        ' In a culture whose short date is ten characters long, this keeps the date and drops the
        ' time.
        Data_Transacao_Original_Em_String50 = Left(Gasto50.Data_Gasto, 10)
        Comentario50_Do_Extorno = "Extorno [REF: " & Gasto50.Codigo_CGasto & " (" & Data_Transacao_Original_Em_String50 & ")]"
        Comentario50 = " MOTIVO: " & Comentario50
        ' The final comment reads "Extorno [REF: <original code> (<date>)] MOTIVO: <reason>",
        ' which ties the reversal to the original in its text as well.
        Comentario50_Do_Extorno = Comentario50_Do_Extorno & Comentario50

        'Fazer o lancamento do extorno
        Codigo_Do_Extorno = ADICIONAR(IdCaixa50, IdCaixaIndividual50, Gasto50.Codigo_Fornecedor, Numero_Da_Factura50, Valor_Do_Extorno_A_Ser_Feito, Data_Registo50, Username50, Valor_Do_Extorno_A_Ser_Feito_PageBanco, Valor_Do_Extorno_A_Ser_Feito_PageCaixa, Comentario50_Do_Extorno, Gasto50.Codigo_Categoria, Codigo_Tipo, FoiExtornado, LancamentoManual50, "0")

        'Actualizar o lancamento que será extornado para actualizar o ID do Extorno 
        If Codigo_Do_Extorno.Length > 1 Then
            ' ADICIONAR returns "GT" plus the numbering or throws, so this branch runs whenever
            ' the insert succeeded. If the write-back fails, the user sees a message, but True is
            ' still returned and the reversal row stays in place.
            If ACTUALIZAR_CODIGO_DO_EXTORNO(CodigoCompra50, Codigo_Do_Extorno) Then
                Return True
            Else
                MessageBox.Show("Não foi possível actualizar o codigo do extorno!")
                Return True
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Loads one entry together with its category name and nickname, using a join written in the
    ''' WHERE clause. An entry whose category code has no row in tb00CategoriasGastos is therefore
    ''' not found. The result of Read is not checked, so a missing row raises an exception on the
    ''' first GetString.
    ''' </summary>
    Public Function BUSCAR_UM_UM_GASTO(ByVal CodigoCompra50 As String) As Gastos
        Dim sql50 As String
        Dim cnt As New OleDb.OleDbConnection()
        Dim cmd As New OleDb.OleDbCommand()

        'conectar a Base de Dados
        cnt.ConnectionString = String_de_conexao_local80
        cnt.Open()

        Dim Campos50 As String
        Dim Campos150 As String
        Dim Campos350 As String
        Dim Campos450 As String
        Dim CamposN50 As String
        Campos50 = "G.CodigoGasto, G.CodigoFornecedor, G.NumeroFactura, G.ValorGasto,"
        Campos150 = "G.DataRegistoDiario, G.Username, "
        Campos350 = "G.ValorCaixa, G.ValorBanco,"
        Campos450 = "G.Comentario, G.CodigoCategoriaGasto, G.Operacao,"
        Dim Campos550 As String = "G.CodigoCaixa, G.LancadoManualmente, G.CodigoGastoDoExtorno, CG.Designacao, CG.Apelido"

        CamposN50 = Campos50 & Campos150 & Campos350 & Campos450 & Campos550

        Dim Condicao50 As String = " WHERE G.CodigoCategoriaGasto = CG.CodigoCategoriaGasto and G.CodigoGasto = ?"
        sql50 = "SELECT " & CamposN50 & " FROM tb08Gastos as G, tb00CategoriasGastos as CG" & Condicao50 & ""

        cmd.CommandText = sql50
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnt
        ADICIONAR_PARAMETRO(cmd, CodigoCompra50)

        Try
        Dim reader As OleDb.OleDbDataReader
        reader = cmd.ExecuteReader()

        reader.Read()

        Dim Gasto50 As New Gastos(String_de_conexao_local80)
        ' The indexes 0 to 15 follow the SELECT list built above. GetString and GetDouble throw on
        ' DBNull, so each of these columns must hold a value in the row read.
        Gasto50.Codigo_CGasto = reader.GetString(0)
        Gasto50.Codigo_Fornecedor = reader.GetString(1)
        Gasto50.Numero_Factura = reader.GetString(2)
        Gasto50.Valor = reader.GetDouble(3)
        Gasto50.Data_Gasto = reader.GetDateTime(4)
        Gasto50.Username = reader.GetString(5)
        Gasto50.Valor_Caixa = reader.GetDouble(6)
        Gasto50.Valor_Banco = reader.GetDouble(7)
        Gasto50.Descricao = reader.GetString(8)
        Gasto50.Codigo_Categoria = reader.GetString(9)
        Gasto50.Operacao = reader.GetString(10)
        Gasto50.Codigo_Caixa = reader.GetString(11)
        Gasto50.Lancado_Manualmente = reader.Item(12)
        ' Item(13) comes back as Object and is converted to String on assignment. The FoiExtornado
        ' test on the next line compares it with the "Vazio" placeholder.
        Gasto50.CodigoExtorno = reader.Item(13)
        Gasto50.FoiExtornado = Not CBool(UCase(Gasto50.CodigoExtorno) = "VAZIO")
        Gasto50.Nome_Categoria = reader.GetString(14)
        Gasto50.Apelido_Categoria = reader.GetString(15)

        ' The name is resolved with extra queries through NOME_DO_FORNECEDOR_OU_CLIENTE after the
        ' main row is read. Failures there end in "-----" rather than an exception.
        Gasto50.Nome_Fornecedor_OU_cLIENTE = NOME_DO_FORNECEDOR_OU_CLIENTE(Gasto50.Codigo_Fornecedor)

        Return Gasto50
        Finally
            cnt.Close()
        End Try
    End Function

    ''' <summary>
    ''' Sums ValorGasto for one category within one year and month.
    ''' </summary>
    Public Function QUANTO_ENTROU_NESTA_RUBRICA_NESTE_MES(ByVal CodigoRubrica50 As String, ByVal Ano50 As Integer, ByVal Mes50 As Integer) As Double
        Dim sql17 As String
        Dim cnt As New OleDb.OleDbConnection()
        Dim cmd As New OleDb.OleDbCommand()

        'conectar a Base de Dados
        cnt.ConnectionString = String_de_conexao_local80
        cnt.Open()

        Dim Condicao_Ano As String

        ' Year and month are taken from DataRegistoDiario, not from the stored Mes and AnoFiscal
        ' columns. Here 0 and 13 are not wildcards, so Mes50 = 0 matches no rows and the result is
        ' 0.
        Condicao_Ano = " AND YEAR(DataRegistoDiario) = " & Ano50 & " AND MONTH(DataRegistoDiario) = " & Mes50 & ""

        Dim Condicao350 As String = " WHERE CodigoCategoriaGasto = ?"


        Dim Condicao50 As String
        Condicao50 = Condicao350 & Condicao_Ano

        ' SUM over no matching rows gives NULL, read below as 0. This total also counts
        ' soft-deleted entries, since it has no Excluido filter.
        sql17 = "SELECT SUM(ValorGasto) FROM tb08Gastos" & Condicao50 & ""
        cmd.CommandText = sql17
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnt
        ADICIONAR_PARAMETRO(cmd, CodigoRubrica50)

        Try
        Dim reader As OleDb.OleDbDataReader
        reader = cmd.ExecuteReader()
        reader.Read()
        Dim Valor50 As Double = If(IsDBNull(reader.Item(0)), 0, reader.Item(0))

        Return Valor50
        Finally
            cnt.Close()
        End Try
    End Function

    ''' <summary>
    ''' Sums ValorGasto for one category within one budget, identified by the CodigoOrcamento
    ''' column. ADICIONAR never writes CodigoOrcamento. As with the monthly total, soft-deleted rows
    ''' are included.
    ''' </summary>
    Public Function QUANTO_ENTROU_NESTA_RUBRICA_deste_orcamento(ByVal iDoRC50 As String, ByVal CodigoRubrica50 As String) As Double
        Dim sql17 As String
        Dim cnt As New OleDb.OleDbConnection()
        Dim cmd As New OleDb.OleDbCommand()

        'conectar a Base de Dados
        cnt.ConnectionString = String_de_conexao_local80
        cnt.Open()

        Dim Condicao350 As String = " WHERE CodigoCategoriaGasto = ? and CodigoOrcamento = ?"


        Dim Condicao50 As String
        Condicao50 = Condicao350

        sql17 = "SELECT SUM(ValorGasto) FROM tb08Gastos" & Condicao50 & ""
        cmd.CommandText = sql17
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnt
        ' The category is bound before the budget, matching the order of the two ? marks in
        ' Condicao350.
        ADICIONAR_PARAMETRO(cmd, CodigoRubrica50)
        ADICIONAR_PARAMETRO(cmd, iDoRC50)

        Try
        Dim reader As OleDb.OleDbDataReader
        reader = cmd.ExecuteReader()
        reader.Read()
        Dim Valor50 As Double = If(IsDBNull(reader.Item(0)), 0, reader.Item(0))

        Return Valor50
        Finally
            cnt.Close()
        End Try
    End Function

    ''' <summary>
    ''' Counts the entries of one category in one year and month, soft-deleted ones included. COUNT
    ''' returns 0 rather than NULL when nothing matches, so Item(0) converts directly to Integer.
    ''' </summary>
    Public Function EXISTE_ENTRADA_NESTA_RUBRICA_ESTE_MES(ByVal CodigoRubrica50 As String, ByVal Ano50 As Integer, ByVal Mes50 As Integer) As Boolean
        Dim sql17 As String
        Dim cnt As New OleDb.OleDbConnection()
        Dim cmd As New OleDb.OleDbCommand()

        'conectar a Base de Dados
        cnt.ConnectionString = String_de_conexao_local80
        cnt.Open()

        Dim Condicao_Ano As String
        Condicao_Ano = " AND YEAR(DataRegistoDiario) = " & Ano50 & " AND MONTH(DataRegistoDiario) = " & Mes50 & ""

        Dim Condicao350 As String = " WHERE CodigoCategoriaGasto = ?"


        Dim Condicao50 As String
        Condicao50 = Condicao350 & Condicao_Ano

        sql17 = "SELECT COUNT(DataRegistoDiario) FROM tb08Gastos" & Condicao50 & ""
        cmd.CommandText = sql17
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnt
        ADICIONAR_PARAMETRO(cmd, CodigoRubrica50)

        Try
        Dim reader As OleDb.OleDbDataReader
        reader = cmd.ExecuteReader()
        reader.Read()
        Dim Total_Lancamentos50 As Integer = reader.Item(0)

        Return Total_Lancamentos50 > 0
        Finally
            cnt.Close()
        End Try
    End Function

    ''' <summary>
    ''' Entrada or Receita in any case selects the income filter, and any other value selects the
    ''' expense filter. Natureza50 is also matched literally, so "Todas" still counts every Despesa,
    ''' Saída and Saida row. Soft-deleted rows are counted.
    ''' </summary>
    Public Function EXISTE_ENTRADA_NESTA_NATUREZA(ByVal Natureza50 As String, ByVal Ano50 As Integer, ByVal Mes50 As Integer) As Boolean
        Dim sql17 As String
        Dim Condicao352 As String = ""
        Dim Condicao_Ano As String
        Dim Condicao_Mes As String
        If UCase(Natureza50) = "ENTRADA" Or UCase(Natureza50) = "RECEITA" Then
            Condicao352 = " WHERE (Operacao = ? OR Operacao = 'Receita' OR Operacao = 'Entrada')"
        Else
            Condicao352 = " WHERE (Operacao = ? OR Operacao = 'Despesa' OR Operacao = 'Saída' or Operacao = 'Saida')"
        End If

        Dim cnt As New OleDb.OleDbConnection()
        Dim cmd As New OleDb.OleDbCommand()

        'conectar a Base de Dados
        cnt.ConnectionString = String_de_conexao_local80
        cnt.Open()

        Condicao_Ano = " AND YEAR(DataRegistoDiario) = " & Ano50 & ""
        Condicao_Mes = " AND MONTH(DataRegistoDiario) = " & Mes50 & ""
        ' Mes50 of 0 or 13 drops the month filter, and Ano50 of 0 drops the year filter. For
        ' example, Ano50 = 0 with Mes50 = 13 counts across all dates.
        If Mes50 = 0 Or Mes50 = 13 Then Condicao_Mes = ""
        If Ano50 = 0 Then Condicao_Ano = ""

        Dim Condicao350 As String = Condicao352
        Dim Condicao50 As String
        Condicao50 = Condicao350 & Condicao_Ano & Condicao_Mes

        sql17 = "SELECT COUNT(DataRegistoDiario) FROM tb08Gastos" & Condicao50 & ""
        cmd.CommandText = sql17
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnt
        ADICIONAR_PARAMETRO(cmd, Natureza50)

        Try
        Dim reader As OleDb.OleDbDataReader
        reader = cmd.ExecuteReader()
        reader.Read()
        Dim Total_Lancamentos50 As Integer = reader.Item(0)

        Return Total_Lancamentos50 > 0
        Finally
            cnt.Close()
        End Try
    End Function

    ''' <summary>
    ''' Sums ValorGasto where Operacao equals Natureza50 exactly, skipping soft-deleted rows.
    ''' ADICIONAR stores only "Receita" or "Despesa", so "Entrada" yields 0 for those rows. A
    ''' reversal is stored with the opposite nature: a Despesa of 100 that is reversed leaves the
    ''' Despesa total at 100 and adds 100 to Receita.
    ''' </summary>
    Public Function QUANTO_ENTROU_NESTA_NATUREZA(ByVal Natureza50 As String, ByVal Ano50 As Integer, ByVal Mes50 As Integer) As Double
        Dim sql17 As String
        Dim cnt As New OleDb.OleDbConnection()
        Dim cmd As New OleDb.OleDbCommand()

        'conectar a Base de Dados
        cnt.ConnectionString = String_de_conexao_local80
        cnt.Open()

        Dim Condicao_Ano As String = " AND YEAR(DataRegistoDiario) = " & Ano50 & ""
        Dim Condicao_Mes As String = " AND MONTH(DataRegistoDiario) = " & Mes50 & ""
        ' The same wildcards apply as in EXISTE_ENTRADA_NESTA_NATUREZA: month 0 or 13 means every
        ' month, and year 0 means every year.
        If Mes50 = 0 Or Mes50 = 13 Then Condicao_Mes = ""
        If Ano50 = 0 Then Condicao_Ano = ""

        Dim Condicao35 = " WHERE Operacao = ? And Excluido = False"

        Dim Condicao50 As String
        Condicao50 = Condicao35 & Condicao_Ano & Condicao_Mes

        sql17 = "SELECT SUM(ValorGasto) FROM tb08Gastos" & Condicao50 & ""
        cmd.CommandText = sql17
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnt
        ADICIONAR_PARAMETRO(cmd, Natureza50)

        Try
        Dim reader As OleDb.OleDbDataReader
        reader = cmd.ExecuteReader()
        reader.Read()
        Dim Valor50 As Double = If(IsDBNull(reader.Item(0)), 0, reader.Item(0))

        Return Valor50
        Finally
            cnt.Close()
        End Try
    End Function


    Public Function LISTAR_TODOS_GASTOS1(ByVal Operacao50 As String, ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As List(Of Gastos)
        Dim condicao_da_operacao = ""
        Dim Filtrar_Operacao50 As Boolean = False
        If Operacao50 <> "Todas" And Operacao50 <> "Todos" Then
            condicao_da_operacao = "AND G.Operacao = ?"
            Filtrar_Operacao50 = True
        End If

        Dim Condicao As String = "CDATE(G.DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')" & condicao_da_operacao
        Dim Data_Inicio_e_FIM_Em_String50 As String = " AND " & Condicao

        'Parte 2
        Dim sql50 As String
        Dim cnt As New OleDb.OleDbConnection()
        Dim cmd As New OleDb.OleDbCommand()

        'conectar a Base de Dados
        cnt.ConnectionString = String_de_conexao_local80
        cnt.Open()

        Dim Campos50 As String
        Dim Campos150 As String
        Dim Campos350 As String
        Dim Campos450 As String
        Dim CamposN50 As String
        Campos50 = "G.CodigoGasto, G.CodigoFornecedor, G.NumeroFactura, G.ValorGasto,"
        Campos150 = "G.DataRegistoDiario, G.Username,"
        Campos350 = "G.ValorCaixa, G.ValorBanco,"
        Campos450 = "G.Comentario, G.CodigoCategoriaGasto, G.Operacao,"
        Dim Campos550 As String = "G.CodigoCaixa, G.LancadoManualmente, G.CodigoGastoDoExtorno, CG.Designacao, CG.Apelido"

        CamposN50 = Campos50 & Campos150 & Campos350 & Campos450 & Campos550

        ' Only rows that are not soft-deleted and whose category exists in tb00CategoriasGastos
        ' are returned.
        Dim Condicao50 As String = " WHERE G.Excluido = False and G.CodigoCategoriaGasto = CG.CodigoCategoriaGasto" & Data_Inicio_e_FIM_Em_String50 & ""
        sql50 = "SELECT " & CamposN50 & " FROM tb08Gastos as G, tb00CategoriasGastos as CG" & Condicao50 & ""

        cmd.CommandText = sql50
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnt
        If Filtrar_Operacao50 Then ADICIONAR_PARAMETRO(cmd, Operacao50)

        Try
        Dim reader As OleDb.OleDbDataReader
        reader = cmd.ExecuteReader()

        Dim list_de_gastos50 As New List(Of Gastos)

        Dim j50 As Integer = 0

        While (reader.Read())
            j50 = j50 + 1

            Dim Gasto50 As New Gastos(String_de_conexao_local80)
            ' The same column-to-property mapping as in BUSCAR_UM_UM_GASTO. A DBNull in any column
            ' read with GetString or GetDouble aborts the whole listing.
            Gasto50.Codigo_CGasto = reader.GetString(0)
            Gasto50.Codigo_Fornecedor = reader.GetString(1)
            Gasto50.Numero_Factura = reader.GetString(2)
            Gasto50.Valor = reader.GetDouble(3)
            Gasto50.Data_Gasto = reader.GetDateTime(4)
            Gasto50.Username = reader.GetString(5)
            Gasto50.Valor_Caixa = reader.GetDouble(6)
            Gasto50.Valor_Banco = reader.GetDouble(7)
            Gasto50.Descricao = reader.GetString(8)
            Gasto50.Codigo_Categoria = reader.GetString(9)
            Gasto50.Operacao = reader.GetString(10)
            Gasto50.Codigo_Caixa = reader.GetString(11)
            Gasto50.Lancado_Manualmente = reader.Item(12)
            Gasto50.CodigoExtorno = reader.Item(13)

            Gasto50.FoiExtornado = Not CBool(UCase(Gasto50.CodigoExtorno) = "VAZIO")

            Gasto50.Nome_Categoria = reader.GetString(14)
            Gasto50.Apelido_Categoria = reader.GetString(15)


            ' This name lookup runs once per row, so each listed entry adds further queries.
            Gasto50.Nome_Fornecedor_OU_cLIENTE = NOME_DO_FORNECEDOR_OU_CLIENTE(Gasto50.Codigo_Fornecedor)

            list_de_gastos50.Add(Gasto50)
        End While
        Return list_de_gastos50
        Finally
            cnt.Close()
        End Try
    End Function

    ''' <summary>
    ''' Lists the non-deleted entries of one category between two dates, both ends included. The
    ''' category is given by name and turned into a code through CategoriaGasto before the query
    ''' runs.
    ''' </summary>
    Public Function LISTAR_TODOS_GASTOS_DESTA_CATEGORIA(ByVal NomeCategoria50 As String, ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As List(Of Gastos)
        Dim categoria50 As New CategoriaGasto(String_de_conexao_local80)
        Dim CodigoCategoria50 As String = categoria50.BUSCAR_CODIGO_DE_UMA_CATEGORIA_POR_NOME(NomeCategoria50)
        Dim condicoes_da_categoria50 As String = "AND G.CodigoCategoriaGasto = ?"

        Dim Condicao As String = "CDATE(G.DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')" & condicoes_da_categoria50
        Dim Data_Inicio_e_FIM_Em_String50 As String = " AND " & Condicao

        Dim sql50 As String
        Dim cnt As New OleDb.OleDbConnection()
        Dim cmd As New OleDb.OleDbCommand()

        'conectar a Base de Dados
        cnt.ConnectionString = String_de_conexao_local80
        cnt.Open()

        Dim Campos50 As String
        Dim Campos150 As String
        Dim Campos350 As String
        Dim Campos450 As String
        Dim CamposN50 As String
        Campos50 = "G.CodigoGasto, G.CodigoFornecedor, G.NumeroFactura, G.ValorGasto,"
        Campos150 = "G.DataRegistoDiario, G.Username,"
        Campos350 = "G.ValorCaixa, G.ValorBanco,"
        Campos450 = "G.Comentario, G.CodigoCategoriaGasto, G.Operacao,"
        ' CG.Apelido is not selected here, so Apelido_Categoria stays Nothing on the items this
        ' method returns.
        Dim Campos550 As String = "G.CodigoCaixa, G.LancadoManualmente, G.CodigoGastoDoExtorno, CG.Designacao"

        CamposN50 = Campos50 & Campos150 & Campos350 & Campos450 & Campos550

        Dim Condicao50 As String = " WHERE G.Excluido = False and G.CodigoCategoriaGasto = CG.CodigoCategoriaGasto" & Data_Inicio_e_FIM_Em_String50 & ""
        sql50 = "SELECT " & CamposN50 & " FROM tb08Gastos as G, tb00CategoriasGastos as CG" & Condicao50 & ""

        cmd.CommandText = sql50
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnt
        ADICIONAR_PARAMETRO(cmd, CodigoCategoria50)

        Try
        Dim reader As OleDb.OleDbDataReader
        reader = cmd.ExecuteReader()

        Dim list_de_gastos50 As New List(Of Gastos)

        Dim j50 As Integer = 0

        While (reader.Read())
            j50 = j50 + 1

            Dim Gasto50 As New Gastos(String_de_conexao_local80)
            Gasto50.Codigo_CGasto = reader.GetString(0)
            Gasto50.Codigo_Fornecedor = reader.GetString(1)
            Gasto50.Numero_Factura = reader.GetString(2)
            Gasto50.Valor = reader.GetDouble(3)
            Gasto50.Data_Gasto = reader.GetDateTime(4)
            Gasto50.Username = reader.GetString(5)
            Gasto50.Valor_Caixa = reader.GetDouble(6)
            Gasto50.Valor_Banco = reader.GetDouble(7)
            Gasto50.Descricao = reader.GetString(8)
            Gasto50.Codigo_Categoria = reader.GetString(9)
            Gasto50.Operacao = reader.GetString(10)
            Gasto50.Codigo_Caixa = reader.GetString(11)
            Gasto50.Lancado_Manualmente = reader.Item(12)
            Gasto50.CodigoExtorno = reader.Item(13)

            Gasto50.FoiExtornado = Not CBool(UCase(Gasto50.CodigoExtorno) = "VAZIO")

            Gasto50.Nome_Categoria = reader.GetString(14)

            Gasto50.Nome_Fornecedor_OU_cLIENTE = NOME_DO_FORNECEDOR_OU_CLIENTE(Gasto50.Codigo_Fornecedor)

            list_de_gastos50.Add(Gasto50)
        End While
        Return list_de_gastos50
        Finally
            cnt.Close()
        End Try
    End Function

    ''' <summary>
    ''' "Diversos" is returned as it stands, without any query. Otherwise the code is looked up
    ''' first as a Fornecedor and then, if that throws, as a Cliente. If both lookups throw, "-----"
    ''' is returned.
    ''' </summary>
    Private Function NOME_DO_FORNECEDOR_OU_CLIENTE(ByVal Codigo50 As String) As String
        If Codigo50 = "Diversos" Then
            Return Codigo50
        End If
        Try
            Return New Cliente(String_de_conexao_local80, "Fornecedor").BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(Codigo50)
        Catch ex As Exception
            Try
                Return New Cliente(String_de_conexao_local80, "Cliente").BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(Codigo50)
            Catch ex1 As Exception
                Return "-----"
            End Try
        End Try
    End Function
End Class
