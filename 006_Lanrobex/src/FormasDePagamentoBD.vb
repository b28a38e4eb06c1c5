''' <summary>
''' Reads and updates the payment-method rows of table tb100FormasDePgmto through OleDb, with each
''' instance serving both as a row record and as the object that runs the queries. Every method
''' opens its own connection from the string given to the constructor, runs one command and closes
''' it, so no connection is kept between calls. Read methods copy columns 0 to 7 of the SELECT into
''' new instances that carry the same connection string, and derive the "Sim"/"Não" display texts
''' from the two Boolean flags. PADRONIZAR_ESTA_FORMA sets the default flag on one row only and also
''' stores that row's designation as a preference; clearing the flag on the other rows is done
''' separately by DESPADRONIZAR_TUDO.
''' </summary>
Public Class FormasDePagamentoBD
    Public Property Designacao As String

    ''' <summary>
    ''' Filled from column CodigoForma; this is the code that the update methods and
    ''' BUSCAR_NOME_POR_CODIGO use to pick the row.
    ''' </summary>
    Public Property CodigoAGT As String

    Public Property EhPadrao As Boolean

    ''' <summary>
    ''' Display text set to "Sim" or "Não" from EhPadrao by the read methods; no query reads or
    ''' writes it.
    ''' </summary>
    Public Property EhPadraoPortugues As String

    Public Property Comentario As String
    ''' <summary>
    ''' Filled from column Numeracao, the first column of every full-row SELECT here.
    ''' </summary>
    Public Property Numeracao As Integer

    ''' <summary>
    ''' Filled from column VamosUsar; LISTAR_TODAS_FORMAS and UNIFORMA_DE_PAGAMENTO filter on that
    ''' column.
    ''' </summary>
    Public Property EmUso As Boolean

    Public Property TaxaDesconto As Double

    ''' <summary>
    ''' Display text set to "Sim" or "Não" from EmUso by the read methods, like EhPadraoPortugues.
    ''' </summary>
    Public Property EmUsoPortugues As String

    ''' <summary>
    ''' Filled from column Conta.
    ''' </summary>
    Public Property ContaRelacionada As String

    ''' <summary>
    ''' Connection string shared by every method and passed on to each instance the read methods
    ''' create, so those instances can run queries too.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String)

        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    ''' <summary>
    ''' Returns one instance per row, leaving out the row whose CodigoForma is 'MF'; when
    ''' So_os_activos50 is True, only rows with VamosUsar = True are returned. An empty result gives
    ''' an empty list, not Nothing.
    ''' </summary>
    Public Function LISTAR_TODAS_FORMAS(So_os_activos50 As Boolean) As List(Of FormasDePagamentoBD)

        Dim Conexao_local50 As New OleDb.OleDbConnection

        Dim Comando_local50 As New OleDb.OleDbCommand

        Conexao_local50.ConnectionString = String_de_conexao_local80

        Conexao_local50.Open()

        Dim Campos_a_leccionar50 As String = "Numeracao, CodigoForma, Designacao, EhPadrao,"

        Dim Campos_a_leccionar51 As String = "Comentario, VamosUsar, Conta, TaxaDesconto"

        ' Joining the two parts gives "EhPadrao,Comentario" with no space, which is still a valid
        ' column list; this order fixes the reader indices 0 to 7 used below.
        Dim Campos_a_leccionar52 As String = Campos_a_leccionar50 & Campos_a_leccionar51

        Dim Condicao As String = " WHERE CodigoForma <> 'MF'"

        Dim Condicao2 As String

        If So_os_activos50 = True Then

            Condicao2 = " AND VamosUsar = True"

        Else
            Condicao2 = ""
        End If

        Dim Condicao3 As String = Condicao & Condicao2

        ' With So_os_activos50 True the text becomes "SELECT Numeracao, CodigoForma, Designacao,
        ' EhPadrao,Comentario, VamosUsar, Conta, TaxaDesconto FROM tb100FormasDePgmto WHERE
        ' CodigoForma <> 'MF' AND VamosUsar = True".
        Dim String_Comando As String = "SELECT " & Campos_a_leccionar52 & " FROM tb100FormasDePgmto" & Condicao3 & ""

        Comando_local50.CommandText = String_Comando

        Comando_local50.CommandType = CommandType.Text

        Comando_local50.Connection = Conexao_local50

        ' Open runs before the Try, so a failed Open leaves nothing to close; after it, the
        ' Finally closes the connection even when a column conversion throws.
        Try
        Dim Leitor_local As OleDb.OleDbDataReader = Comando_local50.ExecuteReader()

        Dim Lista_de_Formas_local As New List(Of FormasDePagamentoBD)

        Dim conta_tudo As Integer = 0

        While Leitor_local.Read

            conta_tudo = conta_tudo + 1

            Dim Uma_Forma_local As New FormasDePagamentoBD(String_de_conexao_local80)

            ' Values are converted implicitly to each property's type, so every selected column
            ' must hold a value of a matching type; a DBNull cannot be converted to String,
            ' Boolean, Integer or Double.
            Uma_Forma_local.Numeracao = Leitor_local(0)

            Uma_Forma_local.CodigoAGT = Leitor_local(1)

            Uma_Forma_local.Designacao = Leitor_local(2)

            Uma_Forma_local.EhPadrao = Leitor_local(3)

            Uma_Forma_local.Comentario = Leitor_local(4)

            Uma_Forma_local.EmUso = Leitor_local(5)

            Uma_Forma_local.ContaRelacionada = Leitor_local(6)

            Uma_Forma_local.TaxaDesconto = Leitor_local(7)


            ' The display texts are derived here, once per row, and are not refreshed if EmUso or
            ' EhPadrao change later.
            If Uma_Forma_local.EmUso = True Then
                Uma_Forma_local.EmUsoPortugues = "Sim"
            Else
                Uma_Forma_local.EmUsoPortugues = "Não"
            End If

            If Uma_Forma_local.EhPadrao = True Then
                Uma_Forma_local.EhPadraoPortugues = "Sim"
            Else
                Uma_Forma_local.EhPadraoPortugues = "Não"
            End If

            Lista_de_Formas_local.Add(Uma_Forma_local)

        End While

        Return Lista_de_Formas_local
        Finally
            Conexao_local50.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns every Designacao in the table, including the 'MF' row and rows not in use, in the
    ''' order the provider returns them.
    ''' </summary>
    Public Function LISTAR_NOMES() As List(Of String)

        Dim Conexao_local50 As New OleDb.OleDbConnection

        Dim Comando_local50 As New OleDb.OleDbCommand

        Conexao_local50.ConnectionString = String_de_conexao_local80

        Conexao_local50.Open()

        Dim Campos_a_leccionar50 As String = "Designacao"

        Dim Campos_a_leccionar51 As String = ""

        Dim Campos_a_leccionar52 As String = Campos_a_leccionar50 & Campos_a_leccionar51

        Dim Condicao As String = ""

        Dim String_Comando As String = "SELECT " & Campos_a_leccionar52 & " FROM tb100FormasDePgmto" & Condicao & ""

        Comando_local50.CommandText = String_Comando

        Comando_local50.CommandType = CommandType.Text

        Comando_local50.Connection = Conexao_local50

        Dim Leitor_local As OleDb.OleDbDataReader = Comando_local50.ExecuteReader()

        Dim Lista_de_Clientes_local As New List(Of String)

        While Leitor_local.Read

            ' GetString needs a non-null text value in each row's Designacao.
            Lista_de_Clientes_local.Add(Leitor_local.GetString(0))

        End While

        Conexao_local50.Close()

        Return Lista_de_Clientes_local

    End Function

    ''' <summary>
    ''' Runs the same parameterised query and mapping as BUSCAR_UMA_FORMA and returns a single
    ''' instance for the given designation.
    ''' </summary>
    Public Function BUSCAR_TIPO_DE_PAGAMENTO_EM_STRING_POR_DESIGNACAO(DESIGNACAO50 As String) As FormasDePagamentoBD

        Dim Conexao_local50 As New OleDb.OleDbConnection

        Dim Comando_local50 As New OleDb.OleDbCommand

        Conexao_local50.ConnectionString = String_de_conexao_local80

        Conexao_local50.Open()

        Dim Campos_a_leccionar50 As String = "Numeracao, CodigoForma, Designacao, EhPadrao,"

        Dim Campos_a_leccionar51 As String = "Comentario, VamosUsar, Conta, TaxaDesconto"

        Dim Campos_a_leccionar52 As String = Campos_a_leccionar50 & Campos_a_leccionar51

        Dim Condicao As String = " WHERE Designacao = ?"

        Dim String_Comando As String = "SELECT " & Campos_a_leccionar52 & " FROM tb100FormasDePgmto" & Condicao & ""

        Comando_local50.CommandText = String_Comando

        Comando_local50.CommandType = CommandType.Text

        ' OleDb binds parameters by position to each "?", so the name given here is not matched
        ' against the SQL text; a Nothing argument is sent as an empty string.
        Comando_local50.Parameters.AddWithValue("@Designacao", If(DESIGNACAO50, String.Empty))

        Comando_local50.Connection = Conexao_local50

        Try
        Dim Leitor_local As OleDb.OleDbDataReader = Comando_local50.ExecuteReader()

        ' The result of Read is ignored: with no matching row, reading column 0 throws, and the
        ' Finally still closes the connection; with several matches, only the first is used.
        Leitor_local.Read()

        Dim Uma_Forma_local As New FormasDePagamentoBD(String_de_conexao_local80)

        Uma_Forma_local.Numeracao = Leitor_local(0)

        Uma_Forma_local.CodigoAGT = Leitor_local(1)

        Uma_Forma_local.Designacao = Leitor_local(2)

        Uma_Forma_local.EhPadrao = Leitor_local(3)

        Uma_Forma_local.Comentario = Leitor_local(4)

        Uma_Forma_local.EmUso = Leitor_local(5)

        Uma_Forma_local.ContaRelacionada = Leitor_local(6)

        Uma_Forma_local.TaxaDesconto = Leitor_local(7)


        If Uma_Forma_local.EmUso = True Then
            Uma_Forma_local.EmUsoPortugues = "Sim"
        Else
            Uma_Forma_local.EmUsoPortugues = "Não"
        End If

        If Uma_Forma_local.EhPadrao = True Then
            Uma_Forma_local.EhPadraoPortugues = "Sim"
        Else
            Uma_Forma_local.EhPadraoPortugues = "Não"
        End If

        Return Uma_Forma_local
        Finally
            Conexao_local50.Close()
        End Try

    End Function

    ''' <summary>
    ''' Looks up the row whose Designacao equals the argument and maps it exactly like
    ''' LISTAR_TODAS_FORMAS maps each row, with the same rules on empty and repeated matches as
    ''' BUSCAR_TIPO_DE_PAGAMENTO_EM_STRING_POR_DESIGNACAO.
    ''' </summary>
    Public Function BUSCAR_UMA_FORMA(DESIGNACAO50 As String) As FormasDePagamentoBD

        Dim Conexao_local50 As New OleDb.OleDbConnection

        Dim Comando_local50 As New OleDb.OleDbCommand

        Conexao_local50.ConnectionString = String_de_conexao_local80

        Conexao_local50.Open()

        Dim Campos_a_leccionar50 As String = "Numeracao, CodigoForma, Designacao, EhPadrao,"

        Dim Campos_a_leccionar51 As String = "Comentario, VamosUsar, Conta, TaxaDesconto"

        Dim Campos_a_leccionar52 As String = Campos_a_leccionar50 & Campos_a_leccionar51

        Dim Condicao As String = " WHERE Designacao = ?"

        Dim String_Comando As String = "SELECT " & Campos_a_leccionar52 & " FROM tb100FormasDePgmto" & Condicao & ""

        Comando_local50.CommandText = String_Comando

        Comando_local50.CommandType = CommandType.Text

        Comando_local50.Parameters.AddWithValue("@Designacao", If(DESIGNACAO50, String.Empty))

        Comando_local50.Connection = Conexao_local50

        Try
        Dim Leitor_local As OleDb.OleDbDataReader = Comando_local50.ExecuteReader()

        Leitor_local.Read()

        Dim Uma_Forma_local As New FormasDePagamentoBD(String_de_conexao_local80)

        Uma_Forma_local.Numeracao = Leitor_local(0)

        Uma_Forma_local.CodigoAGT = Leitor_local(1)

        Uma_Forma_local.Designacao = Leitor_local(2)

        Uma_Forma_local.EhPadrao = Leitor_local(3)

        Uma_Forma_local.Comentario = Leitor_local(4)

        Uma_Forma_local.EmUso = Leitor_local(5)

        Uma_Forma_local.ContaRelacionada = Leitor_local(6)

        Uma_Forma_local.TaxaDesconto = Leitor_local(7)


        If Uma_Forma_local.EmUso = True Then
            Uma_Forma_local.EmUsoPortugues = "Sim"
        Else
            Uma_Forma_local.EmUsoPortugues = "Não"
        End If

        If Uma_Forma_local.EhPadrao = True Then
            Uma_Forma_local.EhPadraoPortugues = "Sim"
        Else
            Uma_Forma_local.EhPadraoPortugues = "Não"
        End If

        Return Uma_Forma_local
        Finally
            Conexao_local50.Close()
        End Try

    End Function

    ''' <summary>
    ''' Buscar o codigo da Forma de Pagamento pela sua designacao.
    ''' </summary>
    Public Function BUSCAR_CODIGO_POR_NOME(Nome50 As String) As String

        ' Returns CodigoForma for the first row whose Designacao equals Nome50;
        ' PADRONIZAR_ESTA_FORMA relies on the inverse lookup, BUSCAR_NOME_POR_CODIGO.
        Dim Conexao_local50 As New OleDb.OleDbConnection

        Dim Comando_local50 As New OleDb.OleDbCommand

        Conexao_local50.ConnectionString = String_de_conexao_local80

        Conexao_local50.Open()

        Dim Condicao As String = " WHERE Designacao = ?"
        Dim String_Comando As String = "SELECT CodigoForma FROM tb100FormasDePgmto" & Condicao & ""

        Comando_local50.CommandText = String_Comando

        Comando_local50.CommandType = CommandType.Text

        Comando_local50.Parameters.AddWithValue("@Designacao", If(Nome50, String.Empty))

        Comando_local50.Connection = Conexao_local50

        Try
        Dim Leitor_local As OleDb.OleDbDataReader = Comando_local50.ExecuteReader()

        Leitor_local.Read()

        ' The Object read here is converted implicitly to the String return type when returned;
        ' with no matching row, this read throws.
        Dim Valor_Extraido = Leitor_local(0)

        Return Valor_Extraido
        Finally
            Conexao_local50.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns TRUE if the System is using the Uniform Payment Mode.
    ''' </summary>
    Public Function UNIFORMA_DE_PAGAMENTO() As Boolean

        ' Counts rows with VamosUsar = True, including the 'MF' row, which LISTAR_TODAS_FORMAS
        ' leaves out.
        Dim Conexao_local50 As New OleDb.OleDbConnection

        Dim Comando_local50 As New OleDb.OleDbCommand

        Conexao_local50.ConnectionString = String_de_conexao_local80

        Conexao_local50.Open()

        Dim Condicao As String = " WHERE VamosUsar = True"
        Dim String_Comando As String = "SELECT COUNT(CodigoForma) FROM tb100FormasDePgmto" & Condicao & ""

        Comando_local50.CommandText = String_Comando

        Comando_local50.CommandType = CommandType.Text

        Comando_local50.Connection = Conexao_local50

        Dim Leitor_local As OleDb.OleDbDataReader = Comando_local50.ExecuteReader()

        Leitor_local.Read()

        ' COUNT always yields exactly one row, so this Read always finds a value, 0 when no row is
        ' in use.
        Dim Valor_Extraido As Integer = Leitor_local(0)

        Conexao_local50.Close()

        ' For example, a count of 0 or of 2 returns False; only a count of exactly 1 returns True.
        If Valor_Extraido = 1 Then ' Existe 1 e so 1 forma em Uso. Modo Uniforme de pagamento

            Return True

        Else

            Return False

        End If

    End Function

    ''' <summary>
    ''' Buscar a designacao da Forma de Pagamento pelo seu codigo.
    ''' </summary>
    Public Function BUSCAR_NOME_POR_CODIGO(Codigo50 As String) As String

        ' Returns Designacao for the first row whose CodigoForma equals Codigo50; it opens its own
        ' connection, so it can be called after another method has closed one.
        Dim Conexao_local50 As New OleDb.OleDbConnection

        Dim Comando_local50 As New OleDb.OleDbCommand

        Conexao_local50.ConnectionString = String_de_conexao_local80

        Conexao_local50.Open()

        Dim Condicao As String = " WHERE CodigoForma = ?"
        Dim String_Comando As String = "SELECT Designacao FROM tb100FormasDePgmto" & Condicao & ""

        Comando_local50.CommandText = String_Comando

        Comando_local50.CommandType = CommandType.Text

        Comando_local50.Parameters.AddWithValue("@CodigoForma", If(Codigo50, String.Empty))

        Comando_local50.Connection = Conexao_local50

        Try
        Dim Leitor_local As OleDb.OleDbDataReader = Comando_local50.ExecuteReader()

        Leitor_local.Read()

        ' With no matching row, this read throws, and the Finally closes the connection before the
        ' exception reaches the caller.
        Dim Valor_Extraido = Leitor_local(0)

        Return Valor_Extraido
        Finally
            Conexao_local50.Close()
        End Try

    End Function

    ''' <summary>
    ''' Buscar a designacao da Forma de Pagamento padrao.
    ''' </summary>
    Public Function BUSCAR_NOME_DA_FORMA_PADRAO() As String

        ' Returns Designacao for the first row found with EhPadrao = True; with no such row, the
        ' read below throws.
        Dim Conexao_local50 As New OleDb.OleDbConnection

        Dim Comando_local50 As New OleDb.OleDbCommand

        Conexao_local50.ConnectionString = String_de_conexao_local80

        Conexao_local50.Open()

        Dim Condicao As String = " WHERE EhPadrao = True"
        Dim String_Comando As String = "SELECT Designacao FROM tb100FormasDePgmto" & Condicao & ""

        Comando_local50.CommandText = String_Comando

        Comando_local50.CommandType = CommandType.Text

        Comando_local50.Connection = Conexao_local50

        Dim Leitor_local As OleDb.OleDbDataReader = Comando_local50.ExecuteReader()

        ' If several rows are flagged as default, which one is returned depends on the order the
        ' provider returns the rows in.
        Leitor_local.Read()

        Dim Valor_Extraido = Leitor_local(0)

        Conexao_local50.Close()

        Return Valor_Extraido

    End Function

    ''' <summary>
    ''' Colocar Todas as Formas de Pagamento como NAO Padrao
    ''' </summary>
    Public Function DESPADRONIZAR_TUDO() As Boolean

        ' Clears EhPadrao on every row of the table, the 'MF' row included, since the UPDATE has
        ' no WHERE clause.
        Dim Conexao_local50 As New OleDb.OleDbConnection

        Dim Comando_local50 As New OleDb.OleDbCommand

        Conexao_local50.ConnectionString = String_de_conexao_local80

        Conexao_local50.Open()

        Dim Actulizacao_local50 As String = "EhPadrao = False"

        Dim String_Comando As String = "UPDATE tb100FormasDePgmto SET " & Actulizacao_local50 & ""

        Comando_local50.CommandText = String_Comando

        Comando_local50.CommandType = CommandType.Text

        Comando_local50.Connection = Conexao_local50

        ' For an UPDATE, the reader returns no rows, and RecordsAffected gives the number of rows
        ' the statement changed.
        Dim Leitor_local As OleDb.OleDbDataReader = Comando_local50.ExecuteReader()

        Dim Numero_de_Registos_Afectados As Integer = Leitor_local.RecordsAffected

        Conexao_local50.Close()

        ' Unlike the single-row updates, any positive count counts as success, so only an empty
        ' table gives False.
        If Numero_de_Registos_Afectados > 0 Then 'Actualizou com SUCESSO

            Return True

        Else

            Return False

        End If

    End Function

    ''' <summary>
    ''' Faz um UPDATE da Taxa de Desconto da Forma de Pagamento
    ''' </summary>
    Public Function ACTUALIZAR_TAXA_DE_DESCONTO(Codigo_Forma50 As String, Valor50 As Double) As Boolean

        ' Sets TaxaDesconto on the row with the given code; the value is written into the SQL
        ' text, while the code is passed as a parameter.
        Dim Conexao_local50 As New OleDb.OleDbConnection

        Dim Comando_local50 As New OleDb.OleDbCommand

        Conexao_local50.ConnectionString = String_de_conexao_local80

        Conexao_local50.Open()

        ' The Double is converted to text by VB concatenation and quoted, so for example Valor50 =
        ' 5 gives "TaxaDesconto = '5'".
        Dim Actulizacao_local50 As String = "TaxaDesconto = '" & Valor50 & "'"

        Dim Condicao As String = " WHERE CodigoForma = ?"

        Dim String_Comando As String = "UPDATE tb100FormasDePgmto SET " & Actulizacao_local50 & "" & Condicao & ""

        Comando_local50.CommandText = String_Comando

        Comando_local50.CommandType = CommandType.Text

        Comando_local50.Parameters.AddWithValue("@CodigoForma", If(Codigo_Forma50, String.Empty))

        Comando_local50.Connection = Conexao_local50

        Dim Leitor_local As OleDb.OleDbDataReader = Comando_local50.ExecuteReader()

        Dim Numero_de_Registos_Afectados As Integer = Leitor_local.RecordsAffected

        Conexao_local50.Close()

        ' True only when exactly one row was changed; an unknown code changes 0 rows, and repeated
        ' codes change several rows, and both return False.
        If Numero_de_Registos_Afectados = 1 Then 'Actualizou com SUCESSO

            Return True

        Else

            Return False

        End If

    End Function

    ''' <summary>
    ''' Faz um UPDATE do uso da Forma de Pagamento
    ''' </summary>
    Public Function USAR_ESTA_FORMA(Codigo_Forma50 As String, USA50 As Boolean) As Boolean

        Dim Conexao_local50 As New OleDb.OleDbConnection

        Dim Comando_local50 As New OleDb.OleDbCommand

        Conexao_local50.ConnectionString = String_de_conexao_local80

        Conexao_local50.Open()

        ' VB turns the Boolean into the text True or False, so USA50 = False gives "VamosUsar =
        ' False".
        Dim Actulizacao_local50 As String = "VamosUsar = " & USA50 & ""

        Dim Condicao As String = " WHERE CodigoForma = ?"

        Dim String_Comando As String = "UPDATE tb100FormasDePgmto SET " & Actulizacao_local50 & "" & Condicao & ""

        Comando_local50.CommandText = String_Comando

        Comando_local50.CommandType = CommandType.Text

        Comando_local50.Parameters.AddWithValue("@CodigoForma", If(Codigo_Forma50, String.Empty))

        Comando_local50.Connection = Conexao_local50

        Dim Leitor_local As OleDb.OleDbDataReader = Comando_local50.ExecuteReader()

        Dim Numero_de_Registos_Afectados As Integer = Leitor_local.RecordsAffected

        Conexao_local50.Close()

        ' As in ACTUALIZAR_TAXA_DE_DESCONTO, a count other than 1 returns False, even though any
        ' rows already changed stay changed.
        If Numero_de_Registos_Afectados = 1 Then 'Actualizou com SUCESSO

            Return True

        Else

            Return False

        End If

    End Function

    ''' <summary>
    ''' Faz um UPDATE da Forma de Pagamento padrao da Empresa em Preferencias
    ''' </summary>
    Public Function PADRONIZAR_ESTA_FORMA(Codigo_Forma50 As String) As Boolean

        ' Sets EhPadrao on one row only and leaves other rows' flags as they are;
        ' DESPADRONIZAR_TUDO is the method that clears them.
        Dim Conexao_local50 As New OleDb.OleDbConnection

        Dim Comando_local50 As New OleDb.OleDbCommand

        Conexao_local50.ConnectionString = String_de_conexao_local80

        Conexao_local50.Open()

        ' The preference updater is built with the same connection string, so it works on the same
        ' database as this table.
        Dim Actulizacao_local50 As String = "EhPadrao = True"

        Dim Condicao As String = " WHERE CodigoForma = ?"

        Dim String_Comando As String = "UPDATE tb100FormasDePgmto SET " & Actulizacao_local50 & "" & Condicao & ""

        Comando_local50.CommandText = String_Comando

        Comando_local50.CommandType = CommandType.Text

        Comando_local50.Parameters.AddWithValue("@CodigoForma", If(Codigo_Forma50, String.Empty))

        Comando_local50.Connection = Conexao_local50

        Dim Leitor_local As OleDb.OleDbDataReader = Comando_local50.ExecuteReader()

        Dim Numero_de_Registos_Afectados As Integer = Leitor_local.RecordsAffected

        ''Se o padrao foi alterado, alterar em Preferencias tambem.
        Dim ProcruadorPref_local As New ProcuradorDePreferencias(String_de_conexao_local80)

        ' The connection is closed before the lookup below, which opens its own connection.
        Conexao_local50.Close()

        ' The preference is written only after exactly one row was flagged; a count other than 1
        ' returns False with the preference unchanged.
        If Numero_de_Registos_Afectados = 1 Then 'Actualizou com SUCESSO

            ' The designation is read back by code rather than passed in, so the preference gets
            ' the exact text stored in the row.
            Dim Nome_da_Forma_padrao_local As String = BUSCAR_NOME_POR_CODIGO(Codigo_Forma50)

            ' Key "EMPRESA_FormaPgmtoPadrao" receives the designation; the Boolean result of that
            ' update becomes this method's result, so True means both the row and the preference
            ' were updated.
            Dim Actualizou_com_Sucesso10_local As Boolean = ProcruadorPref_local.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_FormaPgmtoPadrao", Nome_da_Forma_padrao_local)

            If Actualizou_com_Sucesso10_local = True Then

                Return True
            Else

                Return False

            End If

        Else

            Return False

        End If

    End Function

End Class
