' Manages the item rows of an asset exit in tb06ImobilizadoSaidaDetalhes, each linked to its
' header through CodigoSaidaImobilizadoNasSaidas, the code INICIALIZAR_SAIDA returns.
' ADICIONAR_NOVO_ITEM inserts one item and then lowers the asset's stock through
' Imobilizado.ACTUALIZAR_REDUCAO_ESTOQUE, and LISTAR_DETALHES_DA_SAIDA reads items back joined
' with their header. The shared methods take the connection string as an argument. The instance
' methods read it from String_de_conexao_local80 and work on tb011DetalheServicosRealizados,
' counting rows and setting MarcadoParaNc.
Imports System.Data
Imports System.Data.OleDb

Public Class VendaImobilizadoDetalhe7


    Public Property CodigoDetalhe As String
    Public Property CodigoSaida As String
    Public Property NomeImobilizado As String
    Public Property Quantidade As Double
    Public Property Estadotecnico As String
    ''' <summary>
    ''' Connection string the instance methods use in place of a parameter.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Inserts one item under exit IdSaida50 and returns its CodigoSaidaImobilizadoDetalhe, the
    ''' length-3 text of the new numbering value. Quantidade50 is written as quoted text in the
    ''' current culture's number format. The stock call runs only after the insert returned without
    ''' error. An exception from either step propagates after Finally closes the reader and the
    ''' connection.
    ''' </summary>
    Public Shared Function ADICIONAR_NOVO_ITEM(ByVal St50 As String, ByVal IdImob50 As String,
                                               ByVal IdSaida50 As String, ByVal IdDepartamento50 As String, ByVal User50 As String, ByVal Quantidade50 As Double) As String

        Dim Numeracao50 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(St50, "tb06ImobilizadoSaidaDetalhes", "Numeracao")
        Dim Quantidade_de_itens50 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numeracao50, 3)


        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        con.ConnectionString = St50
        con.Open()
        Dim leitor As OleDb.OleDbDataReader = Nothing

        Dim Cmp1, Cmp2, Cmp3, Cmp4, vcmp1, vcmp2, vcmp3, vcmp4 As String
        Dim v1, v2, v3, v4, Campos, Valores As String


        Cmp1 = "Numeracao, CodigoSaidaImobilizadoNasSaidas, CodigoDepartamentoNasSaidas,"
        Cmp2 = "UsernameEntrega, CodigoImobilizadoNosDetalhesSaida, CodigoSaidaImobilizadoDetalhe, Quantidade"
        Cmp3 = ""
        Cmp4 = ""

        Campos = Cmp1 & Cmp2 & Cmp3 & Cmp4


        Dim ValorTipo As String = "A"
        Dim ValorEstado As String = "Bom"

        ' Values follow Campos in order. The four ? fill CodigoSaidaImobilizadoNasSaidas,
        ' CodigoDepartamentoNasSaidas, UsernameEntrega and CodigoImobilizadoNosDetalhesSaida, so
        ' the AddWithValue calls below must keep that order.
        v1 = Numeracao50 & ", ?, ?,"
        v2 = "?, ?, '" & Quantidade_de_itens50 & "', '" & Quantidade50 & "'"
        v3 = ""
        v4 = ""


        Valores = v1 & v2 & v3 & v4


        Dim sql As String
        sql = "INSERT INTO tb06ImobilizadoSaidaDetalhes (" & Campos & ") VALUES (" & Valores & ")"
        cmd.CommandText = sql
        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = con
        cmd.Parameters.AddWithValue("?", If(IdSaida50, ""))
        cmd.Parameters.AddWithValue("?", If(IdDepartamento50, ""))
        cmd.Parameters.AddWithValue("?", If(User50, ""))
        cmd.Parameters.AddWithValue("?", If(IdImob50, ""))
        Try
            leitor = cmd.ExecuteReader()
            ' The stock reduction receives the same Quantidade50 that was just inserted.
            Imobilizado.ACTUALIZAR_REDUCAO_ESTOQUE(St50, IdImob50, Quantidade50)
        Finally
            If leitor IsNot Nothing Then leitor.Close()
            con.Close()
        End Try




        Return Quantidade_de_itens50

    End Function


    ''' <summary>
    ''' Returns the items of exit IdSaida50, pairing each detail with its header through the WHERE
    ''' condition, so a detail without a matching header row is left out. Only CodigoSaida,
    ''' CodigoDetalhe and Quantidade are filled. No match gives an empty list.
    ''' </summary>
    Public Shared Function LISTAR_DETALHES_DA_SAIDA(ByVal St50 As String, ByVal IdSaida50 As String) As List(Of VendaImobilizadoDetalhe7)

        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        con.ConnectionString = St50
        con.Open()
        Dim leitor As OleDb.OleDbDataReader = Nothing
        Dim Prote, proti, prots, proto, protv As String
        Dim Campos, Juncao1, Juncao2, Juncao11, Juncao22 As String

        ' The selected column order sets the indices read below: 0 is the exit code, 3 the detail
        ' code and 4 the quantity. Columns 1, 2 and 5 are selected but not copied.
        Prote = "D.CodigoSaidaImobilizadoNasSaidas, D.CodigoDepartamentoNasSaidas, D.UsernameEntrega,"
        proti = "D.CodigoSaidaImobilizadoDetalhe, D.Quantidade,"
        prots = "S.EstadoDaSaida"
        proto = ""
        protv = ""


        Campos = Prote & proti & prots & proto & protv
        Juncao1 = " WHERE D.CodigoSaidaImobilizadoNasSaidas = S.CodigoSaidaImobilizado"
        Juncao22 = " and D.CodigoSaidaImobilizadoNasSaidas = ?"


        Juncao11 = Juncao1 & Juncao22
        Dim sql As String
        sql = "SELECT " _
            & Campos _
            & " FROM tb06ImobilizadoSaidaDetalhes as D, tb06ImobilizadoSaida as S" & Juncao11 & ""

        cmd.CommandText = sql

        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = con
        cmd.Parameters.AddWithValue("?", If(IdSaida50, ""))
        Dim Lista As New List(Of VendaImobilizadoDetalhe7)
        Try
        leitor = cmd.ExecuteReader()

        Dim Dpt As VendaImobilizadoDetalhe7

        Dim Contador As Integer = 0
        While leitor.Read

            Dpt = New VendaImobilizadoDetalhe7
            Dpt.CodigoSaida = leitor.Item(0)
            Dpt.CodigoDetalhe = leitor.Item(3)
            ' Quantidade converts implicitly to Double, so a NULL value fails here.
            Dpt.Quantidade = leitor.Item(4)
            Lista.Add(Dpt)
            Contador += 1

        End While

        Finally
            If leitor IsNot Nothing Then leitor.Close()
            con.Close()
        End Try

        Return Lista
    End Function


    ''' <summary>
    ''' Counts the rows of tb011DetalheServicosRealizados with this CodigoVendaServico; COUNT gives
    ''' 0, not NULL, when none match.
    ''' </summary>
    Public Function QUANTOS_ITENS_TEM_ESTA_VENDA(ByVal Codigo_vENDA50 As String) As Integer
        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        con.ConnectionString = String_de_conexao_local80
        con.Open()
        Dim leitor As OleDb.OleDbDataReader
        Dim Prote, proti, prots, proto, protv As String
        Dim Campos, Juncao1 As String


        Juncao1 = " WHERE CodigoVendaServico = ?"


        Dim sql As String
        sql = "SELECT Count(CodigoVendaServico) FROM tb011DetalheServicosRealizados" & Juncao1 & ""
        cmd.CommandText = sql

        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = con
        cmd.Parameters.AddWithValue("?", If(Codigo_vENDA50, ""))
        leitor = cmd.ExecuteReader()
        leitor.Read()
        Dim Quantidade_de_itens As Integer
        Quantidade_de_itens = leitor.GetInt32(0)
        con.Close()
        Return Quantidade_de_itens
    End Function


    ''' <summary>
    ''' Sets MarcadoParaNc to the given value on every row of this sale not already UsadoNaNc.
    ''' Returns True when at least one row changed: three eligible rows give True, and none gives
    ''' False.
    ''' </summary>
    Public Function ASSINALAR_TUDO_PARA_EXPORTAR_NA_NOTA(ByVal Codigo_Venda50 As String, ByVal Activar_ou_Desactivar50 As Boolean) As Boolean
        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        con.ConnectionString = String_de_conexao_local80
        con.Open()
        Dim leitor As OleDb.OleDbDataReader

        Dim Cola1, Cola2 As String

        ' The Boolean is written into the SQL as the text True or False.
        Cola1 = "MarcadoParaNc = " & Activar_ou_Desactivar50 & ""

        Dim Cdt1, Sql_cond, sql As String


        Cdt1 = "UsadoNaNc = False and CodigoVendaServico = ?"
        sql = "UPDATE tb011DetalheServicosRealizados SET " _
        & Cola1 _
        & " WHERE " & Cdt1 & ""


        cmd.CommandText = sql
        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = con
        cmd.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        leitor = cmd.ExecuteReader()
        Dim Quantidade_de_Linhas_Afectadas As Integer
        Quantidade_de_Linhas_Afectadas = leitor.RecordsAffected
        con.Close()

        If Not Quantidade_de_Linhas_Afectadas < 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Applies the same marking to one item, matched by sale and CodigoItemVenda. Returns True only
    ''' when exactly one row changed.
    ''' </summary>
    Public Function ASSINALAR_PARA_EXPORTAR_NA_NOTA(ByVal Codigo_Venda50 As String, ByVal Id_Item_Venda80 As String, ByVal Activar_ou_Desactivar50 As Boolean) As Boolean
        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        con.ConnectionString = String_de_conexao_local80
        con.Open()
        Dim leitor As OleDb.OleDbDataReader

        Dim Cola1, Cola2 As String

        Cola1 = "MarcadoParaNc = " & Activar_ou_Desactivar50 & ""

        Dim Cdt1, Sql_cond, sql As String


        Cdt1 = "UsadoNaNc = False and CodigoVendaServico = ? and CodigoItemVenda = ?"
        sql = "UPDATE tb011DetalheServicosRealizados SET " _
        & Cola1 _
        & " WHERE " & Cdt1 & ""


        cmd.CommandText = sql
        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = con
        ' The sale code goes first and the item code second, matching the order of the ?
        ' placeholders in Cdt1.
        cmd.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        cmd.Parameters.AddWithValue("?", If(Id_Item_Venda80, ""))
        leitor = cmd.ExecuteReader()
        Dim Quantidade_de_Linhas_Afectadas As Integer
        Quantidade_de_Linhas_Afectadas = leitor.RecordsAffected
        con.Close()

        If Quantidade_de_Linhas_Afectadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    Public Function EXCLUIR_ITEM(ByVal Codigo_Venda50 As String, ByVal CodigoItem50 As String) As Boolean

    End Function
    Public Function EXCLUIR_TODOS_ITENS(ByVal Codigo_Venda50 As String) As Boolean

    End Function
    Public Function ACTUALIZAR_PRECOS(ByVal Id_Venda50 As String, ByVal Id_Servico50 As String,
                                       ByVal IdItem50 As String, ByVal PU50 As Double,
                                       ByVal IVA50 As Double,
                                       ByVal TaxaImposto50 As Double, ByVal QTD50 As Integer, ByVal DescontoUnitario50 As Double) As Boolean

    End Function


    Public Sub INCREMENTAR_QUANTIDADE(ByVal Id_Venda50 As String, ByVal Id_Servico50 As String, ByVal QTD50 As Integer, ByVal CMV50 As Double)


    End Sub


    Public Function ACTUALIZAR_DETALHE_DETALHADO(ByVal Id_Venda50 As String, ByVal IdDetalhe50 As String, ByVal ValorXML50 As String) As Boolean

    End Function

    Public Function JA_EXISTE_ESTE_SERVICO_NO_SEXTO(ByVal CodigoVenda50 As String, ByVal Codigo_sERVICO50 As String) As Boolean

        Return Nothing
    End Function


    Public Function QUANTOS_SERVICOS_DESTE_ESTAO_EM_USO(ByVal Codigo_sERVICO50 As String) As Integer


        Return Nothing
    End Function

    Public Function BUSCAR_DETALHE_DETALHADO_KN_DE_UMA_VENDA(ByVal CodigoVenda50 As String, ByVal CodigoDetalhe50 As String) As String


        Return Nothing
    End Function


    Public Function BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(ByVal CodigoVenda50 As String) As Double
        Return Nothing
    End Function

End Class
