' Records, annuls, reads and lists rows of the client movements table tb01MovimentosDoCliente over
' OleDb, opening and closing one connection per call. The connection string given to the
' constructor is the only state the methods share, and every query method reads it. The two CRIAR
' functions build a fresh instance from their own connection string and call ADICIONAR8888.
' ADICIONAR8888 reads the client's prior balance through SaldoCliente1, derives debit, credit and
' the new balance, takes a new number and inserts the row. LISTAR_MOVIMENTOS fetches matching
' codes and then calls BUSCAR_UM_MOVIMENTO once per code to fill each object.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Torvalor.Buscas
Imports Torvalor.Numeros

Public Class MovimentoDoCliente
    ''' <summary>
    ''' Not read from the table; LISTAR_MOVIMENTOS sets it to the row's 1-based position in its
    ''' result, and BUSCAR_UM_MOVIMENTO leaves it at 0.
    ''' </summary>
    Public Property Numero As Integer
    Public Property CodigoMovimento As String
    Public Property TipoEntidade As String
    Public Property CodigoCliente As String
    Public Property TipoMovimento As String
    Public Property CodigoTipoDocumento As String
    Public Property CodigoDocOrigem As String
    Public Property ValorMovimento As Double
    Public Property DataRegistoDiario As Date
    ''' <summary>
    ''' Held as String even though ADICIONAR8888 writes a Date into this column; BUSCAR_UM_MOVIMENTO
    ''' relies on VB's implicit conversion when it assigns the column value here.
    ''' </summary>
    Public Property DataHoraRegisto As String
    Public Property NomeDeUsuario As String
    Public Property SaldoInicial As Double
    Public Property SaldoDoMovimento As Double
    Public Property SaldoFinal As Double
    Public Property FoiAnulado As Boolean
    Public Property MotivoAnulacao As String
    ''' <summary>
    ''' Set only by the constructor and used as the connection string by every database method
    ''' below.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    ''' <summary>
    ''' Only the connection string is kept; the second argument is not stored, so TipoEntidade stays
    ''' empty until BUSCAR_UM_MOVIMENTO fills it from a row.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal Nome_Tabela_Fornecedor_ou_Cliente50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Works on a new instance built from St50, not on this instance's connection string, and
    ''' passes True as the last argument, which ADICIONAR8888 stores as the fiscal flag. The
    ''' returned code is "" when the insert failed, so callers must test for "" after the error box
    ''' is closed.
    ''' </summary>
    Function CRIAR_MOVIMENTO_FINANCEIRO_DO_CLIENTE88880(ByVal St50 As String,
                                            ByVal IdCli50 As String,
                                            ByVal TipoMovimento50 As String,
                                            ByVal IdTipoDoc50 As String,
                                            ByVal IdDocAGT50 As String,
                                            ByVal ValorVenda50 As Double,
                                            ByVal ValorAdiantamento50 As Double,
                                            ByVal Username50 As String) As String

        Dim MostrarSaldoDevedor50 As Boolean = True
        Dim Nome_Tabela_Entidade50 As String = "Cliente"
        Dim MDC50 As New MovimentoDoCliente(St50, Nome_Tabela_Entidade50)
        Dim Codigo50 As String = MDC50.ADICIONAR8888(IdCli50, Nome_Tabela_Entidade50, TipoMovimento50, IdTipoDoc50,
                                                     IdDocAGT50, ValorVenda50, ValorAdiantamento50, Username50, MostrarSaldoDevedor50)

        ' ADICIONAR8888 signals every failure by returning "", so an empty code is the only
        ' failure case checked here.
        If Codigo50 <> "" Then

            Return Codigo50
        Else
            Dim msg As String = "Falha: A operação não foi bem sucedida!" & vbNewLine &
                                      "Reveja os dado e tente novamente."
            MessageBox.Show(msg, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return Codigo50
        End If

    End Function

    ''' <summary>
    ''' Same flow as the financial variant, but with zero amounts and False for the fiscal flag, so
    ''' the row records an event without a value.
    ''' </summary>
    Function CRIAR_MOVIMENTO_GERAL_DO_CLIENTE88880(ByVal St50 As String,
                                       ByVal IdCli50 As String,
                                       ByVal TipoMovimento50 As String,
                                       ByVal IdTipoDoc50 As String,
                                       ByVal IdDocAGT50 As String,
                                       ByVal Username50 As String) As String

        Dim MostrarSaldoDevedor50 As Boolean = False
        Dim Nome_Tabela_Entidade50 As String = "Cliente"
        Dim MDC50 As New MovimentoDoCliente(St50, Nome_Tabela_Entidade50)
        Dim Valor50 As Double = 0.0
        ' Valor50 goes to the String parameter ValoMovimento50, so 0.0 is converted to text here
        ' and back to Double by CDbl inside ADICIONAR8888.
        Dim Codigo50 As String = MDC50.ADICIONAR8888(IdCli50, Nome_Tabela_Entidade50, TipoMovimento50,
                                                     IdTipoDoc50, IdDocAGT50, Valor50, Valor50, Username50, MostrarSaldoDevedor50)

        If Codigo50 <> "" Then

            Return Codigo50
        Else
            Dim msg As String = "Falha: A operação não foi bem sucedida!" & vbNewLine &
                                      "Reveja os dado e tente novamente."
            MessageBox.Show(msg, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return Codigo50
        End If

    End Function

    ''' <summary>
    ''' Inserts one movement and returns its code, "MOV" followed by the new Numeracao converted
    ''' with length 6. Any exception is caught and "" is returned instead. RelevanciaFiscal50 is
    ''' written to EsteRegistoEhFiscal.
    ''' </summary>
    Public Function ADICIONAR8888(ByVal CIdCli50 As String,
                              ByVal NomeEntidade50 As String,
                              ByVal TipoMov50 As String,
                              ByVal IdTipoDoc50 As String,
                              ByVal CodigoDocumentoAGT50 As String,
                              ByVal ValoMovimento50 As String,
                              ByVal ValorAdiantamento50 As Double,
                              ByVal Username50 As String,
                              ByVal RelevanciaFiscal50 As Boolean) As String

        Try

            ' Debit and credit both come from AnalizaDebitoCredito, given the document type, the
            ' movement amount as text and the advance amount.
            Dim AnalizaDebitoCredito50 As New AnalizaDebitoCredito(IdTipoDoc50, ValoMovimento50, ValorAdiantamento50)
            Dim debito50 As Double = AnalizaDebitoCredito50.ValorDebito
            Dim Credito50 As Double = AnalizaDebitoCredito50.ValorCrdito
            ' Example: a prior balance of 1000 with credit 0 and debit 250 gives Movimento50 =
            ' -250. SaldoNesteMovimento50 is then 1000 + (-250) = 750, stored as SaldoFinal.
            Dim Movimento50 As Double = Credito50 - debito50
            Dim Excluido50 As Boolean = False
            Dim MotivoDaAnulacao50 As String = "Nenhum motivo"

            'Declaração da variável "SaldoTransitado50" que representa o saldo do cliente
            'antes da realização desta operação:

            Dim ObjSaldoCliente50 As New SaldoCliente1(String_de_conexao_local80, CIdCli50)
            ' The balance is read before the INSERT below, so SaldoInicial holds the value from
            ' before this movement.
            Dim SaldoTransitado50 As Double = ObjSaldoCliente50.SaldoFinal
            Dim SaldoNesteMovimento50 = SaldoTransitado50 + Movimento50

            ' The same number goes into the Numeracao column and, after conversion to a length-6
            ' string, into the "MOV" code, so the two stay paired.
            Dim Numeracao50 As Integer = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb01MovimentosDoCliente", "Numeracao")
            Dim num50 As String = CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Numeracao50, 6)
            Dim Codigo_dO_Movimento50 As String = "MOV" & num50
            Dim DataRegistoDiario50 As Date = Now.Date.Date
            Dim DataHoraRegisto50 As Date = Now

            Dim Conexao50 As New OleDbConnection
            Dim Comando50 As New OleDbCommand

            Conexao50.ConnectionString = String_de_conexao_local80
            Conexao50.Open()

            Dim Campos1_50 As String = "Numeracao,"
            Dim Campos2_50 As String = "CodigoMovimento, CodigoCliente, TipoEntidade, TipoMovimento, CodigoTipoDocumento, ValorMovimento,"
            Dim Campos3_50 As String = "DataRegistoDiario, DataHoraRegisto, NomeDeUsuario, SaldoInicial, SaldoFinal, " &
                                                           "CodigoDoDocumento, Excluido, Padrao, EsteRegistoEhFiscal, ValorDebito, " &
                                                           "ValorCredito, SaldoDoMovimento, FoiAnulado, MotivoDaAnulacao"

            ' OleDb matches "?" markers by position, not by name. In order they are CodigoCliente,
            ' TipoEntidade, TipoMovimento, CodigoTipoDocumento, ValorMovimento, NomeDeUsuario and
            ' CodigoDoDocumento. The AddWithValue calls below must keep this order, and adding or
            ' moving a marker means moving its parameter as well.
            Dim Valores1_50 As String = "" & Numeracao50 & ", '" & Codigo_dO_Movimento50 & "', ?,"
            Dim Valores2_50 As String = "?, ?, ?, ?,"
            ' Date and Double values are joined in as quoted text using VB's default conversion to
            ' String, not passed as parameters.
            Dim Valores3_50 As String = "'" & DataRegistoDiario50 & "', '" & DataHoraRegisto50 & "', ?, '" & SaldoTransitado50 & "', '" &
                                     SaldoNesteMovimento50 & "',"

            ' Booleans join in as the words True or False. Excluido and Padrao are fixed to False,
            ' and Excluido50 (False) fills FoiAnulado, so a new row is never marked as annulled.
            Dim Valores4_50 As String = "?, False, False, " & RelevanciaFiscal50 & ", '" & debito50 & "', '" & Credito50 & "','" & Movimento50 &
                                          "', " & Excluido50 & ", '" & MotivoDaAnulacao50 & "'"

            Dim CamposTODOS50 As String = Campos1_50 & Campos2_50 & Campos3_50
            Dim ValoresTODOS50 As String = Valores1_50 & Valores2_50 & Valores3_50 & Valores4_50

            Dim Comando_em_SQL As String = "INSERT INTO tb01MovimentosDoCliente" & " (" & CamposTODOS50 &
                                       ") VALUES (" & ValoresTODOS50 & ")"


            Comando50.CommandText = Comando_em_SQL
            ' Each null string is replaced by "" before binding, so none of these parameters is
            ' bound as a null reference.
            Comando50.Parameters.AddWithValue("@CodigoCliente", If(CIdCli50, ""))
            Comando50.Parameters.AddWithValue("@TipoEntidade", If(NomeEntidade50, ""))
            Comando50.Parameters.AddWithValue("@TipoMovimento", If(TipoMov50, ""))
            Comando50.Parameters.AddWithValue("@CodigoTipoDocumento", If(IdTipoDoc50, ""))
            ' CDbl throws on a non-numeric string, which ends in the "" return.
            Comando50.Parameters.AddWithValue("@ValorMovimento", CDbl(ValoMovimento50))
            Comando50.Parameters.AddWithValue("@NomeDeUsuario", If(Username50, ""))
            Comando50.Parameters.AddWithValue("@CodigoDoDocumento", If(CodigoDocumentoAGT50, ""))
            Comando50.CommandType = CommandType.Text
            Comando50.Connection = Conexao50
            ' The INSERT runs through ExecuteReader; the returned reader is not read, and closing
            ' the connection ends it.
            Dim DtReader50 As OleDbDataReader = Comando50.ExecuteReader
            Conexao50.Close()

            Return Codigo_dO_Movimento50

        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Sets FoiAnulado to True and stores the comment as the reason for the movement with this
    ''' code; the row stays in the table.
    ''' </summary>
    Function ANULAR_MOVIMENTO_DO_CLIENTE(ByVal CodigoMovimento50 As String, ByVal Comentario50 As String) As Boolean

        Dim Anular50 As Boolean = True
        Dim RowsAffected50 As Integer
        Dim Conexao_da_BD As New OleDbConnection
        Dim Comando_usado_para_actualizar_BD As New OleDbCommand
        Conexao_da_BD.ConnectionString = Me.String_de_conexao_local80
        Conexao_da_BD.Open()

        Dim Aspas As String = ""
        ' Anular50 is always True here, so the SET clause always contains the literal FoiAnulado =
        ' True.
        Dim Campos04 As String = "FoiAnulado = " & Anular50 & ","
        Dim Campos05 As String = "MotivoDaAnulacao = ?"
        Dim clausula_WHERE As String = " WHERE CodigoMovimento = ?"
        Dim Campos80 As String = Aspas & Campos04 & Campos05
        Dim Comando_em_sql As String = "UPDATE tb01MovimentosDoCliente SET " & Campos80 & "" & clausula_WHERE & ""
        Comando_usado_para_actualizar_BD.CommandText = Comando_em_sql
        ' The reason parameter must come before the code parameter, matching the order of the two
        ' "?" markers in the SET and WHERE text.
        Comando_usado_para_actualizar_BD.Parameters.AddWithValue("@MotivoDaAnulacao", If(Comentario50, ""))
        Comando_usado_para_actualizar_BD.Parameters.AddWithValue("@CodigoMovimento", If(CodigoMovimento50, ""))
        Comando_usado_para_actualizar_BD.CommandType = CommandType.Text
        Comando_usado_para_actualizar_BD.Connection = Conexao_da_BD
        Dim DtReader50 As OleDbDataReader = Comando_usado_para_actualizar_BD.ExecuteReader
        ' RecordsAffected gives the number of rows the UPDATE changed; a code that matches no row
        ' gives 0.
        RowsAffected50 = DtReader50.RecordsAffected
        Conexao_da_BD.Close()

        If RowsAffected50 = 1 Then
            Return True
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Returns the client's movement of that code. The first argument is only used to build the
    ''' returned object. When no row matches, the column reads throw. A
    ''' NULL in any column also throws when it is assigned to a String, Double or Date property.
    ''' </summary>
    Function BUSCAR_UM_MOVIMENTO(ByVal NomeEntidade50 As String, ByVal Codigo_dO_Cliente50 As String, ByVal Codigo_dO_Movimento50 As String) As MovimentoDoCliente
        Dim Conexao50 As New OleDbConnection
        Dim Comando50 As New OleDbCommand

        Conexao50.ConnectionString = Me.String_de_conexao_local80
        Conexao50.Open()

        ' The column order here sets the reader indexes 0 to 14 used in the assignments below, so
        ' a change to either list has to be made in both places.
        Dim Campos01 As String = "E.CodigoMovimento, E.CodigoCliente,"
        Dim Campos02 As String = "E.TipoEntidade, E.TipoMovimento, E.CodigoTipoDocumento, E.ValorMovimento,"
        Dim Campos03 As String = "E.DataRegistoDiario, E.DataHoraRegisto, E.NomeDeUsuario, E.SaldoInicial,"
        Dim Campos04 As String = "E.SaldoFinal, E.SaldoDoMovimento, E.CodigoDoDocumento, E.FoiAnulado, E.MotivoDaAnulacao"
        Dim CamposTodos As String = Campos01 & Campos02 & Campos03 & Campos04


        Dim Aspas As String = ""

        'Cláusula WHERE 
        Dim Condicao01 As String = "E.CodigoCliente = ? AND E.CodigoMovimento = ?"

        Dim Clausula_WHERE50 As String = " WHERE " & Aspas & Condicao01 & ""

        Dim Tabelas50 As String = "tb01MovimentosDoCliente as E"
        Dim Comando_Sql_Puro As String = "SELECT " & CamposTodos & " FROM " & Tabelas50 & "" & Clausula_WHERE50 & ""

        Comando50.CommandText = Comando_Sql_Puro
        ' Both the client code and the movement code must match, so a movement code belonging to
        ' another client returns no row.
        Comando50.Parameters.AddWithValue("@CodigoCliente", If(Codigo_dO_Cliente50, ""))
        Comando50.Parameters.AddWithValue("@CodigoMovimento", If(Codigo_dO_Movimento50, ""))
        Comando50.CommandType = CommandType.Text
        Comando50.Connection = Conexao50
        Dim DataReader50 As OleDbDataReader = Comando50.ExecuteReader
        DataReader50.Read()

        Dim MovimentoDoCliente50 As New MovimentoDoCliente(Me.String_de_conexao_local80, NomeEntidade50)
        MovimentoDoCliente50.CodigoMovimento = DataReader50(0)
        MovimentoDoCliente50.CodigoCliente = DataReader50(1)
        MovimentoDoCliente50.TipoEntidade = DataReader50(2)
        MovimentoDoCliente50.TipoMovimento = DataReader50(3)
        MovimentoDoCliente50.CodigoTipoDocumento = DataReader50(4)
        MovimentoDoCliente50.ValorMovimento = DataReader50(5)
        MovimentoDoCliente50.DataRegistoDiario = DataReader50(6)
        MovimentoDoCliente50.DataHoraRegisto = DataReader50(7)
        MovimentoDoCliente50.NomeDeUsuario = DataReader50(8)
        MovimentoDoCliente50.SaldoInicial = DataReader50(9)
        MovimentoDoCliente50.SaldoFinal = DataReader50(10)
        MovimentoDoCliente50.SaldoDoMovimento = DataReader50(11)
        ' Index 12 is the CodigoDoDocumento column, stored in CodigoDocOrigem.
        MovimentoDoCliente50.CodigoDocOrigem = DataReader50(12)
        MovimentoDoCliente50.FoiAnulado = DataReader50(13)
        MovimentoDoCliente50.MotivoAnulacao = DataReader50(14)

        Conexao50.Close()
        Return MovimentoDoCliente50
    End Function

    Function LISTAR_MOVIMENTOS(ByVal NOME_DA_ENTIDADE As String, ByVal Codigo_do_Cliente50 As String) As List(Of MovimentoDoCliente)

        Dim Conexao50 As New OleDbConnection
        Dim Comando50 As New OleDbCommand

        Conexao50.ConnectionString = Me.String_de_conexao_local80
        Conexao50.Open()

        Dim Campos50 As String = "E.CodigoMovimento"
        Dim Aspas As String = ""
        ' Rows with Excluido = True are left out here, but annulled rows (FoiAnulado = True) are
        ' still listed.
        Dim Condicao01 As String = "E.CodigoCliente = ? and E.Excluido = False"
        Dim clausula_WHERE As String = " WHERE " & Aspas & Condicao01 & ""
        Dim Tabelas As String = "tb01MovimentosDoCliente as E"
        Dim Comando_Sql_Puro As String = "SELECT " & Campos50 & " FROM " & Tabelas & "" & clausula_WHERE & ""

        Comando50.CommandText = Comando_Sql_Puro
        Comando50.Parameters.AddWithValue("@CodigoCliente", If(Codigo_do_Cliente50, ""))
        Comando50.CommandType = CommandType.Text
        Comando50.Connection = Conexao50
        ' This reader stays open while each BUSCAR_UM_MOVIMENTO call below opens its own second
        ' connection, one per row.
        Dim DataReader50 As OleDbDataReader = Comando50.ExecuteReader

        Dim ListarClientes50 As New List(Of MovimentoDoCliente)
        Dim Contador As Integer = 0
        ' There is no ORDER BY, so the rows, and therefore the Numero values, follow whatever
        ' order the provider returns.
        Do While DataReader50.Read()
            Contador += 1

            Dim Cliente50 As New MovimentoDoCliente(Me.String_de_conexao_local80, NOME_DA_ENTIDADE)
            ' The object built on the line above is replaced by the fully read movement for this
            ' code. GetString throws if the code column is NULL.
            Cliente50 = BUSCAR_UM_MOVIMENTO(NOME_DA_ENTIDADE, Codigo_do_Cliente50, DataReader50.GetString(0))
            ' Example: the third row read gets Numero 3.
            Cliente50.Numero = Contador
            ListarClientes50.Add(Cliente50)
        Loop

        Conexao50.Close()

        Return ListarClientes50

    End Function

    ''' <summary>
    ''' Counts all rows for the client, including excluded and annulled ones, unlike
    ''' LISTAR_MOVIMENTOS.
    ''' </summary>
    Function EXISTE_ALGUM_MOVIMENTO_DESTE_CLIENTE(ByVal Codigo_dO_Cliente50 As String) As Boolean
        Dim Conexao50 As New OleDbConnection
        Dim Comando50 As New OleDbCommand

        Conexao50.ConnectionString = Me.String_de_conexao_local80
        Conexao50.Open()

        Dim Condicao01 As String = " WHERE CodigoCliente = ?"
        Dim Comando_Sql_Puro As String = "SELECT COUNT(CodigoMovimento) " &
            "FROM tb01MovimentosDoCliente" & Condicao01 & ""

        Comando50.CommandText = Comando_Sql_Puro
        Comando50.Parameters.AddWithValue("@CodigoCliente", If(Codigo_dO_Cliente50, ""))
        Comando50.CommandType = CommandType.Text
        Comando50.Connection = Conexao50
        Dim DataReader50 As OleDbDataReader = Comando50.ExecuteReader
        DataReader50.Read()

        ' COUNT always returns one row, so Read succeeds; the count converts implicitly to
        ' Integer, and zero gives False.
        Dim Contador50 As Integer = DataReader50(0)

        Conexao50.Close()

        Dim a As Boolean = Contador50 > 0

        Return a

    End Function

    ''' <summary>
    ''' Both the document type and the document code must match; the count includes excluded and
    ''' annulled rows.
    ''' </summary>
    Function EXISTE_ALGUM_MOVIMENTO_DESTE_DOCUMENTO(ByVal IdDocAGT50 As String, ByVal IdTipoDoc50 As String) As Boolean
        Dim Conexao50 As New OleDbConnection
        Dim Comando50 As New OleDbCommand

        Conexao50.ConnectionString = Me.String_de_conexao_local80
        Conexao50.Open()

        Dim Condicao01 As String = " WHERE CodigoTipoDocumento = ? AND CodigoDoDocumento = ?"
        Dim Comando_Sql_Puro As String = "SELECT COUNT(CodigoMovimento) " &
            "FROM tb01MovimentosDoCliente" & Condicao01 & ""

        Comando50.CommandText = Comando_Sql_Puro
        Comando50.Parameters.AddWithValue("@CodigoTipoDocumento", If(IdTipoDoc50, ""))
        Comando50.Parameters.AddWithValue("@CodigoDoDocumento", If(IdDocAGT50, ""))
        Comando50.CommandType = CommandType.Text
        Comando50.Connection = Conexao50
        Dim DataReader50 As OleDbDataReader = Comando50.ExecuteReader
        DataReader50.Read()

        Dim Contador50 As Integer = DataReader50(0)

        Conexao50.Close()

        Dim a As Boolean = Contador50 > 0

        Return a

    End Function

    ''' <summary>
    ''' Returns the code of the first matching row in provider order when several rows match.
    ''' </summary>
    Function BUSCAR_CODIGO_MOVIMENTO_DESTE_DOCUMENTO(ByVal IdDocAGT50 As String, ByVal IdTipoDoc50 As String) As String
        Dim Conexao50 As New OleDbConnection
        Dim Comando50 As New OleDbCommand

        Conexao50.ConnectionString = Me.String_de_conexao_local80
        Conexao50.Open()

        Dim Condicao01 As String = " WHERE CodigoTipoDocumento = ? AND CodigoDoDocumento = ?"
        Dim Comando_Sql_Puro As String = "SELECT CodigoMovimento" &
            " FROM tb01MovimentosDoCliente" & Condicao01 & ""

        Comando50.CommandText = Comando_Sql_Puro
        Comando50.Parameters.AddWithValue("@CodigoTipoDocumento", If(IdTipoDoc50, ""))
        Comando50.Parameters.AddWithValue("@CodigoDoDocumento", If(IdDocAGT50, ""))
        Comando50.CommandType = CommandType.Text
        Comando50.Connection = Conexao50
        Dim DataReader50 As OleDbDataReader = Comando50.ExecuteReader
        DataReader50.Read()

        ' When no row matches, Read returns False and this read throws instead of returning a
        ' value.
        Dim CodigoMovimento50 As String = DataReader50(0)

        Conexao50.Close()

        Return CodigoMovimento50

    End Function

End Class
