' Reads, lists, creates, completes and deletes billing notes in table tb100NotasDeCobranca over
' OLE DB, and totals one note's detail lines from tb100NotasDeCobrancaDetalhes. Each method opens
' its own connection from the string given to the constructor, and each note it builds receives
' that same string, so a returned object can run queries too. ADD_INICIALIZADO inserts a note with
' placeholder values and EmitidoMesmo False, and ACTUALIZAR later fills it in and sets
' EmitidoMesmo True. Note codes are sent as positional ? parameters, so their order must match the
' order of the markers in the SQL text.
Imports System.Data.OleDb
Public Class NotaDeCobranca
    ''' <summary>
    ''' Only LISTAR_NOTAS_DE_COBRANCA sets this, from the row's position counted from 1;
    ''' BUSCAR_UMA_NOTA leaves it Nothing.
    ''' </summary>
    Public Property NumeroOrdem As String
    ''' <summary>
    ''' Holds CodigoNotaCobranca, the key that every filtered query in this class matches on.
    ''' </summary>
    Public Property CodigoRecibo As String 'Id
    Public Property CodigoNotaCobrancaAGT As String


    Public Property CodigoTipoDocumento As String
    ''' <summary>
    ''' Holds ValorDaNota, while Valor_desconto below holds DescontoFinanceiro.
    ''' </summary>
    Public Property Valor_recibo As Double
    Public Property Valor_desconto As Double  'Novo

    Public Property DataRegisto As DateTime
    Public Property Username As String
    Public Property AnoFiscal As Integer


    ''' <summary>
    ''' Only BUSCAR_UMA_NOTA fills the client fields; the listing leaves them Nothing.
    ''' </summary>
    Public Property CodigoDoCliente As String
    Public Property NomeDoDoCliente As String
    Public Property NifDoCliente As String
    Public Property TelefoneDoCliente As String

    'Novos
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Stores the connection string that every query method uses; no connection is opened here.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns the note whose CodigoNotaCobranca equals IdNota50, or Nothing when no row matches; a
    ''' Nothing id is sent as an empty string.
    ''' </summary>
    Public Function BUSCAR_UMA_NOTA(ByVal IdNota50 As String, ByVal TopVendasNoMenu50 As Integer) As NotaDeCobranca
        Dim CAMPOS As String
        Dim CAMPOS1 As String
        Dim CAMPOS2 As String
        Dim CamposFinal As String
        Dim comdstring As String

        Dim Conexao As New OleDbConnection
        Dim comd As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim TopVendasNoMenu As Integer
        Dim NotanCobranca As NotaDeCobranca
        Dim procurar_nota_por_Id_Venda As String
        Dim reader As OleDbDataReader


        ' The Finally closes the connection on both return paths and when the read throws.
        Try
        TopVendasNoMenu = TopVendasNoMenu50


        ' The reader indexes below follow this column order, from 0 for the note code to 11 for
        ' the phone, so adding or moving a column here shifts every index.
        CAMPOS = "CodigoNotaCobranca, CodigoNotaCobrancaAGT, CodigoTipoDocumento, ValorDaNota, DescontoFinanceiro,"
        CAMPOS1 = "DataRegistoDiario, Username, AnoFiscal, CodigoCliente, NomeCliente, NifCliente, TelefoneCliente"
        CAMPOS2 = ""
        CamposFinal = CAMPOS & CAMPOS1 & CAMPOS2

        procurar_nota_por_Id_Venda = " where CodigoNotaCobranca = ?"
        comdstring = "SELECT " & CamposFinal & " FROM tb100NotasDeCobranca" & procurar_nota_por_Id_Venda & ""
        comd.CommandText = comdstring
        comd.CommandType = CommandType.Text
        comd.Connection = Conexao
        comd.Parameters.AddWithValue("?", If(IdNota50, ""))
        reader = comd.ExecuteReader()

        ' Only the first matching row is read, so any further rows with the same code are ignored.
        If Not reader.Read() Then
            Return Nothing
        End If
        ' The result is a new object that carries this instance's connection string, not this
        ' instance itself.
        NotanCobranca = New NotaDeCobranca(String_de_conexao_local80)

        NotanCobranca.CodigoRecibo = reader(0)
        NotanCobranca.CodigoNotaCobrancaAGT = reader(1)
        NotanCobranca.CodigoTipoDocumento = reader(2)
        NotanCobranca.Valor_recibo = reader(3)
        NotanCobranca.Valor_desconto = reader(4)

        NotanCobranca.DataRegisto = reader(5)
        NotanCobranca.Username = reader(6)
        NotanCobranca.AnoFiscal = reader(7)

        NotanCobranca.CodigoDoCliente = reader(8)
        NotanCobranca.NomeDoDoCliente = reader(9)
        NotanCobranca.NifDoCliente = reader(10)
        NotanCobranca.TelefoneDoCliente = reader(11)

        Return NotanCobranca
        Finally
            Conexao.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns up to TopVendasNoMenu50 notes in the order the provider returns them, since no ORDER
    ''' BY is given; an empty table gives an empty list, not Nothing.
    ''' </summary>
    Public Function LISTAR_NOTAS_DE_COBRANCA(ByVal TopVendasNoMenu50 As Integer) As List(Of NotaDeCobranca)
        Dim CAMPOS As String
        Dim CAMPOS1 As String
        Dim CAMPOS2 As String
        Dim CamposFinal As String
        Dim comdstring As String

        Dim Conexao As New OleDbConnection
        Dim comd As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim TopVendasNoMenu As Integer
        Dim NotanCobranca As NotaDeCobranca
        Dim procurar_nota_por_Id_Venda As String
        Dim reader As OleDbDataReader

        TopVendasNoMenu = TopVendasNoMenu50


        ' This column order drives reader indexes 0 to 6 below; the AGT code and client columns
        ' are not selected, so those properties stay Nothing.
        CAMPOS = "CodigoNotaCobranca, CodigoTipoDocumento, ValorDaNota, DescontoFinanceiro,"
        CAMPOS1 = "DataRegistoDiario, Username, AnoFiscal,"
        CAMPOS2 = "Username"
        CamposFinal = CAMPOS & CAMPOS1 & CAMPOS2

        procurar_nota_por_Id_Venda = ""
        ' The count is concatenated into the text, so 10 gives "SELECT TOP 10 CodigoNotaCobranca,
        ' ...".
        comdstring = "SELECT TOP " & TopVendasNoMenu & " " & CamposFinal & " FROM tb100NotasDeCobranca"
        comd.CommandText = comdstring
        comd.CommandType = CommandType.Text
        comd.Connection = Conexao
        reader = comd.ExecuteReader()

        Dim Valor_da_linha_de_desconto As Double = 0
        Dim _NOTAS_DE_COBRANCA As New List(Of NotaDeCobranca)

        Dim t As Integer = 0


        While reader.Read()

            NotanCobranca = New NotaDeCobranca(String_de_conexao_local80)

            ' t is 1 for the first row and is passed with a length of 2 to the converter to form
            ' NumeroOrdem.
            t += 1

            NotanCobranca.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(t, 2)
            NotanCobranca.CodigoRecibo = reader(0)
            NotanCobranca.CodigoTipoDocumento = reader(1)
            NotanCobranca.Valor_recibo = reader(2)
            NotanCobranca.Valor_desconto = reader(3)

            NotanCobranca.DataRegisto = reader(4)
            NotanCobranca.Username = reader(5)
            NotanCobranca.AnoFiscal = reader(6)

            _NOTAS_DE_COBRANCA.Add(NotanCobranca)


        End While
        Conexao.Close()

        Return _NOTAS_DE_COBRANCA
    End Function

    ''' <summary>
    ''' Inserts a placeholder note for the given cash register, year and client, and returns its
    ''' code. The number comes from BUSCAR_NOVA_NUMERACAO on the Numeracao column, and the code is
    ''' "00" followed by that number, so 7 gives "007" and 123 gives "00123". Client name, NIF and
    ''' phone are copied from the Cliente record when the note is created.
    ''' </summary>
    Public Function ADD_INICIALIZADO(ByVal CodigoCaixa50 As String, ByVal Ano50 As Integer, ByVal Codigo_Cliente50 As String, ByVal Username50 As String, ByVal UsuarioMesmo50 As String) As String
        Dim Cliente_Escolhido As New Cliente(String_de_conexao_local80, "Cliente")
        Dim Pesquisador As New Cliente(String_de_conexao_local80, "Cliente")
        ' This result is used below without a check, so the client code must resolve to a record.
        Cliente_Escolhido = Pesquisador.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", Codigo_Cliente50)

        Dim telefone As String

        ' The two phone fields are combined with + into the single TelefoneCliente value.
        telefone = Cliente_Escolhido.Telefone1 + Cliente_Escolhido.Telefone2

        Dim jaEmitido As Boolean
        Dim Concluido As Boolean

        jaEmitido = False
        Concluido = False


        'Vai ter campos e valores:
        '*A ORDEM TEM QUE CORRESPONDER A ORDEM DE ESTADO*
        Dim CamposTotais As String
        Dim CampoE1 As String
        Dim CampoE2 As String
        Dim CampoE3 As String
        Dim CampoE4 As String
        Dim CampoE5 As String


        Dim ValoresTotais As String
        Dim ValoresV1 As String
        Dim ValoresV2 As String
        Dim ValoresV3 As String
        Dim ValoresV4 As String
        Dim ValoresV5 As String
        Dim ValorZero As Double


        Dim Numeracao1 As Integer
        Dim Codigo1 As String
        Dim Num2 As String
        Dim Num3 As String
        Dim comandoSql As String

        Dim CampoEstado As String
        Dim CampoDATATEMPO As String
        Dim CAMPOMOTIVO As String
        Dim CAMPO4digitos As String

        CAMPO4digitos = "Bpcd"
        CampoDATATEMPO = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)
        CampoEstado = "Normal"
        CAMPOMOTIVO = "Inicialização da venda"

        ' The number is obtained before the insert connection is opened, and Numeracao1 is written
        ' both to the Numeracao column and into the code.
        Numeracao1 = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb100NotasDeCobranca", "Numeracao")
        Codigo1 = "00" & Numeracao1

        Num2 = "AC"

        Dim conexao1 As New OleDbConnection
        Dim comd1 As New OleDbCommand
        conexao1.ConnectionString = String_de_conexao_local80
        conexao1.Open()
        Try

        Num3 = "0"
        ValorZero = 0

        'Campos*
        CampoE1 = "Numeracao, CodigoNotaCobranca, CodigoNotaCobrancaAGT, CodigoCaixa,CodigoTipoDocumento,"
        CampoE2 = " ValorDaNota,DescontoFinanceiro, DataRegistoDiario, Username,"
        CampoE3 = " AnoFiscal,EstadoDoDocumento, DataHoraEstadoDoc, MotivoDaAlteracao,"
        CampoE4 = " QuatroDigitosDoHash,FormasDePagamento, EmitidoMesmo, IdentificacaoTransacao,"
        CampoE5 = " OrigemDoDocumento, CodigoCliente, NomeCliente, NifCliente, TelefoneCliente,UsuarioMesmo"

        'Valores*
        ValoresV1 = "" & Numeracao1 & ", '" & Codigo1 & "', 'Vazio', ?,"
        ValoresV2 = "'" & Num2 & "', '0',"
        ' Today's date and Ano50 are written straight into the text, and the username goes into
        ' the ? between them.
        ValoresV3 = "'0', '" & Now.Date.Date & "', ?, " & Ano50 & ","
        ValoresV4 = "'A', '" & CampoDATATEMPO & "', 'Registo inicial', '1234',"
        ValoresV5 = "'Vazio', False, 'Vazio', 'Vazio', ?, ?, ?, ?, ?"

        CamposTotais = CampoE1 & CampoE2 & CampoE3 & CampoE4 & CampoE5
        ValoresTotais = ValoresV1 & ValoresV2 & ValoresV3 & ValoresV4 & ValoresV5
        comandoSql = "INSERT INTO tb100NotasDeCobranca (" & CamposTotais & ") VALUES (" & ValoresTotais & ")"

        comd1.CommandText = comandoSql
        comd1.CommandType = CommandType.Text
        comd1.Connection = conexao1
        ' OLE DB matches ? markers by position, so these seven values must stay in the order cash
        ' register, username, client code, name, NIF, phone, UsuarioMesmo.
        comd1.Parameters.AddWithValue("?", If(CodigoCaixa50, ""))
        comd1.Parameters.AddWithValue("?", If(Username50, ""))
        comd1.Parameters.AddWithValue("?", If(Codigo_Cliente50, ""))
        comd1.Parameters.AddWithValue("?", If(Cliente_Escolhido.Nome_Cliente, ""))
        comd1.Parameters.AddWithValue("?", If(Cliente_Escolhido.Contribuinte, ""))
        comd1.Parameters.AddWithValue("?", If(telefone, ""))
        comd1.Parameters.AddWithValue("?", If(UsuarioMesmo50, ""))

        Dim reader As OleDbDataReader
        reader = comd1.ExecuteReader()
        Finally
            conexao1.Close()
        End Try

        ' The code is returned only after the Finally has closed the connection; if the insert
        ' throws, no code is returned.
        Return Codigo1
    End Function

    ''' <summary>
    ''' Completes a note by setting its AGT code, value and discount, EstadoDoDocumento "N",
    ''' FormasDePagamento "Vazio" and EmitidoMesmo True. It returns True only when exactly one row
    ''' changed, so an unknown code gives False.
    ''' </summary>
    Public Function ACTUALIZAR(ByVal Codigo_Recibo50 As String, ByVal Valor50 As Double, ByVal Desconto50 As Double, ByVal CodigoAGT50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim comd As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim FatorLigador As Double
        Dim comandoSql As String

        Dim campo_e_valor152 As String
        Dim campo_e_valor252 As String
        Dim campo_e_valor352 As String
        Dim campo_e_valor452 As String
        Dim campo_e_valor552 As String

        FatorLigador = 0
        Dim EstadoD As String

        EstadoD = "N" '* O estado da normal é "N"

        ' Value and discount are written into the SQL text; only the AGT code and the WHERE code
        ' are parameters.
        campo_e_valor152 = "CodigoNotaCobrancaAGT = ?, ValorDaNota = '" & Valor50 & "',"
        campo_e_valor252 = "DescontoFinanceiro = '" & Desconto50 & "', EstadoDoDocumento = '" & EstadoD & "',"
        campo_e_valor352 = "FormasDePagamento = 'Vazio',"
        campo_e_valor452 = "EmitidoMesmo = True"
        campo_e_valor552 = ""

        Dim condicao_do_post_da_criptografia52 As String
        Dim condicao_do_post_da_criptografia152 As String
        Dim condicao_do_post_da_criptografia_total As String

        condicao_do_post_da_criptografia152 = " WHERE CodigoNotaCobranca = ?"

        condicao_do_post_da_criptografia52 = ""

        condicao_do_post_da_criptografia_total = condicao_do_post_da_criptografia152 & condicao_do_post_da_criptografia52

        Dim vAlores_finais_de_nota52 As String
        vAlores_finais_de_nota52 = campo_e_valor152 & campo_e_valor252 & campo_e_valor352 & campo_e_valor452 & campo_e_valor552

        comandoSql = "UPDATE tb100NotasDeCobranca SET " & vAlores_finais_de_nota52 & "" & condicao_do_post_da_criptografia_total & ""
        comd.CommandText = comandoSql
        comd.CommandType = CommandType.Text
        comd.Connection = Conexao
        ' Parameter order follows the ? markers: first the AGT code in SET, then the note code in
        ' WHERE.
        comd.Parameters.AddWithValue("?", If(CodigoAGT50, ""))
        comd.Parameters.AddWithValue("?", If(Codigo_Recibo50, ""))

        Dim reader As OleDbDataReader
        reader = comd.ExecuteReader()

        Dim Actualizadas As Integer

        ' RecordsAffected gives the number of rows the UPDATE changed, and that count decides the
        ' Boolean result.
        Actualizadas = reader.RecordsAffected
        Conexao.Close()

        If Actualizadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes a note only while EmitidoMesmo is False, which means before ACTUALIZAR has run on
    ''' it. An emitted or unknown code deletes nothing and returns False.
    ''' </summary>
    Public Function APAGAR_MESMO(ByVal Codigo_Recibo50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim comd As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim comandoSql As String

        Dim condicao_do_post_da_criptografia152 As String

        condicao_do_post_da_criptografia152 = " WHERE CodigoNotaCobranca = ? and EmitidoMesmo = False"

        comandoSql = "DELETE FROM tb100NotasDeCobranca" & condicao_do_post_da_criptografia152 & ""
        comd.CommandText = comandoSql
        comd.CommandType = CommandType.Text
        comd.Connection = Conexao
        comd.Parameters.AddWithValue("?", If(Codigo_Recibo50, ""))

        Dim reader As OleDbDataReader
        reader = comd.ExecuteReader()

        Dim Actualizadas As Integer

        Actualizadas = reader.RecordsAffected
        Conexao.Close()

        If Actualizadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
End Class


''' <summary>
''' Totals the detail lines of one billing note when it is constructed: the line count, total debt,
''' total discount and the amount still to settle.
''' </summary>
Public Class NotaCobrancaDetalheResumo

    Public Property Valor_desconto As Double
    Public Property Valor_da_Divida As Double
    Public Property Valor_Por_Liquidar As Double
    Public Property Numero_de_facturas As Integer


    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' The query runs inside the constructor, so creating this object always reads the database; a
    ''' Nothing code is sent as an empty string.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String, ByVal Codigo_nOTA_cOBRANCA50 As String)
        String_de_conexao_local80 = String_de_conexao_local50

        Dim CamposTotais As String
        Dim CampoE1 As String

        Dim NUmero_facturas80 As Integer


        Dim comandoSql As String
        Dim condicao_do_post_da_criptografia As String

        Dim Conexao As New OleDbConnection
        Dim comd As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()


        'Busca de resumo
        CampoE1 = "ValorDaDivida, DescontoFinanceiro"

        condicao_do_post_da_criptografia = " where CodigoNotaCobranca = ?"

        CamposTotais = CampoE1

        Dim reader As OleDbDataReader
        comandoSql = "SELECT " & CamposTotais & " FROM tb100NotasDeCobrancaDetalhes" & condicao_do_post_da_criptografia & ""
        comd.CommandText = comandoSql
        comd.CommandType = CommandType.Text
        comd.Connection = Conexao
        comd.Parameters.AddWithValue("?", If(Codigo_nOTA_cOBRANCA50, ""))
        reader = comd.ExecuteReader()
        '*************************
        Dim Divida_total As Double
        Dim Divida_da_linha As Double
        Dim Valor_da_linha_de_desconto As Double
        Dim Desconto_da_linha As Double


        Divida_total = 0
        Valor_da_linha_de_desconto = 0
        NUmero_facturas80 = 0
        ' Each detail row counts as one invoice. For example, rows (100, 10) and (50, 0) give 2
        ' invoices, debt 150, discount 10 and 140 to settle; no rows leaves all four at 0.
        While reader.Read()
            NUmero_facturas80 += 1
            Divida_da_linha = reader(0)
            Desconto_da_linha = reader(1)


            Valor_da_linha_de_desconto += Desconto_da_linha


            Divida_total += Divida_da_linha

        End While

        Conexao.Close()

        Numero_de_facturas = NUmero_facturas80
        Valor_da_Divida = Divida_total

        Valor_desconto = Valor_da_linha_de_desconto
        ' This is computed after both totals are set, as debt minus discount.
        Valor_Por_Liquidar = Valor_da_Divida - Valor_desconto

    End Sub
    '*FIM DO SUB NEW*
End Class
