' Reads and writes instalment payments of a debt in the tb08KilapiDadoPgmto table through OleDb,
' using the connection string passed to the constructor. Each method opens its own connection,
' runs one parameterised command and closes it, so calls share nothing but that string and need no
' order between them. ADICIONAR_UMA_PRESTACAO11 loads the debt through KilapiDado, inserts the
' payment row, then lowers the residual on the sale or service record (Venda or
' VendaServicoMecanico013REAL) and on the debt itself. The other methods list a sale's payments,
' mark payments cancelled by receipt codes, check whether a receipt has payments, and count or sum
' the non-cancelled payments of a debt.
Imports System.Data.OleDb
Imports System.Windows.Forms
''' <summary>
''' Each instance is both the object that runs the queries and, when built by the listing method,
''' one row of the table, with the public properties matching the table's columns.
''' </summary>
Public Class KilapiDadoPgmto
    Public Property NumeroOrdem As Integer
    Public Property CodigoKilapiDadoPgmto As String
    Public Property CodigoKilapiDado As String
    Public Property CodigoCaeNata As String
    Public Property CodigoCliente As String
    Public Property ValorDaPrestacao As Double
    Public Property DescontoDaPrestacao As Double
    Public Property DataRegistoDiario As String
    Public Property UsernameRecebe As String
    Public Property CodigoVendaOuPS As String
    Public Property CodigoDocumentoAGT As String
    Public Property NumeroDaPrestacao As Integer
    Public Property RegistoAnulado As Boolean
    ''' <summary>
    ''' Every row object built by the listing method gets this same connection string, so a returned
    ''' row can run the query methods too.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Returns every row whose CodigoVendaOuPS matches, cancelled ones included, in the order the
    ''' provider returns them because there is no ORDER BY. It returns an empty list when nothing
    ''' matches, and a null id is sent as an empty string.
    ''' </summary>
    Public Function LISTAR_PRESTACOES_DE_UM_KILAPI(Id_VendaOuPS50 As String) As List(Of KilapiDadoPgmto)
        'DADOS DO KILAPI DADO PGMTO
        Dim Conn As New OleDbConnection
        Dim Cmd_Sql As New OleDbCommand
        Dim String_sql, Campos_kilapidadopgmto1, Campos_kilapidadopgmto2, Campos_kilapidadopgmto3, _
        Campos_kilapidadopgmto4, Where_CodigoKilapiDadoPgmto As String
        Dim Ler_Tabela_tb08KilapiDadoPgmto As OleDbDataReader
        Conn.ConnectionString = String_de_conexao_local80
        ' Open sits before the Try, so if it throws there is nothing to close; once it succeeds,
        ' the Finally closes the connection on return and on any exception during reading.
        Conn.Open()
        Try
        Campos_kilapidadopgmto1 = "CodigoKilapiDadoPgmto, CodigoKilapiDado, CodigoCaeNata, CodigoCliente,"
        Campos_kilapidadopgmto2 = "ValorDaPrestacao, DescontoDaPrestacao, DataRegistoDiario, UsernameRecebe, CodigoVendaOuPS,"
        Campos_kilapidadopgmto3 = "CodigoDocumentoAGT, NumeroDaPrestacao, RegistoAnulado"
        ' The trailing commas in the first two fragments are what separate the joined pieces, and
        ' the column order here fixes the Item(0) to Item(11) indexes read below.
        Campos_kilapidadopgmto4 = Campos_kilapidadopgmto1 + Campos_kilapidadopgmto2 + Campos_kilapidadopgmto3
        Where_CodigoKilapiDadoPgmto = " WHERE CodigoVendaOuPS = ?"


        String_sql = "SELECT " + Campos_kilapidadopgmto4 + " FROM tb08KilapiDadoPgmto" + Where_CodigoKilapiDadoPgmto + ""
        Cmd_Sql.CommandText = String_sql
        Cmd_Sql.CommandType = CommandType.Text
        Cmd_Sql.Connection = Conn
        ' OleDb matches ? placeholders by position, not by name, so the name given here only
        ' labels the value.
        Cmd_Sql.Parameters.AddWithValue("@CodigoVendaOuPS", If(Id_VendaOuPS50, ""))
        Ler_Tabela_tb08KilapiDadoPgmto = Cmd_Sql.ExecuteReader
        Dim Sql_Lista_De_kilapidadopgmto As New List(Of KilapiDadoPgmto)
        Do While Ler_Tabela_tb08KilapiDadoPgmto.Read
            Dim objSql_kilapidadopgmto As New KilapiDadoPgmto(String_de_conexao_local80)
            ' NumeroOrdem is not a table column; every listed row gets 1.
            objSql_kilapidadopgmto.NumeroOrdem = 1
            objSql_kilapidadopgmto.CodigoKilapiDadoPgmto = Ler_Tabela_tb08KilapiDadoPgmto.Item(0)
            objSql_kilapidadopgmto.CodigoKilapiDado = Ler_Tabela_tb08KilapiDadoPgmto.Item(1)
            objSql_kilapidadopgmto.CodigoCaeNata = Ler_Tabela_tb08KilapiDadoPgmto.Item(2)
            objSql_kilapidadopgmto.CodigoCliente = Ler_Tabela_tb08KilapiDadoPgmto.Item(3)
            objSql_kilapidadopgmto.ValorDaPrestacao = Ler_Tabela_tb08KilapiDadoPgmto.Item(4)
            objSql_kilapidadopgmto.DescontoDaPrestacao = Ler_Tabela_tb08KilapiDadoPgmto.Item(5)
            objSql_kilapidadopgmto.DataRegistoDiario = Ler_Tabela_tb08KilapiDadoPgmto.Item(6)
            objSql_kilapidadopgmto.UsernameRecebe = Ler_Tabela_tb08KilapiDadoPgmto.Item(7)
            objSql_kilapidadopgmto.CodigoVendaOuPS = Ler_Tabela_tb08KilapiDadoPgmto.Item(8)
            objSql_kilapidadopgmto.CodigoDocumentoAGT = Ler_Tabela_tb08KilapiDadoPgmto.Item(9)
            objSql_kilapidadopgmto.NumeroDaPrestacao = Ler_Tabela_tb08KilapiDadoPgmto.Item(10)
            objSql_kilapidadopgmto.RegistoAnulado = Ler_Tabela_tb08KilapiDadoPgmto.Item(11)

            Sql_Lista_De_kilapidadopgmto.Add(objSql_kilapidadopgmto)
        Loop
        Return Sql_Lista_De_kilapidadopgmto
        Finally
        Conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns False without touching the database when Valor50 is zero or negative. Otherwise the
    ''' debtor, client, sale and AGT document codes are taken from the stored debt record, not from
    ''' the parameters, so the new payment always points at the same sale as its debt.
    ''' </summary>
    Public Function ADICIONAR_UMA_PRESTACAO11(Id_Kilapi50 As String, CodigoreciboSige50 As String, CodigoReciboAGT50 As String, TipoActividade_PS_Venda50 As String, _
                                        Valor50 As Double, Desconto50 As String, Data50 As Date, Num_Prestacao50 As Integer, Username50 As String, UsuarioMesmo50 As String) As Boolean
        Dim Dados_Kilapi As New KilapiDado(String_de_conexao_local80), Novo_Codigo_nata_E_Divida As String, _
            DividaActual As Double, CodigoCaeNata As String
        Dim Novo_Codigo_nata_E_Divida1, Id_VendaOuPS As String, Id_DocumentoAGT As String
        Dim Objkilapi_Original As New KilapiDado(String_de_conexao_local80),
            Ok_Kilapi_Dime_E_Adiciona_Os_Pontos As Boolean

        Dim Objkilapi_Venda As New Venda(String_de_conexao_local80)
        Dim Objkilapi_VendaServicoMecanico013REAL As New VendaServicoMecanico013REAL(String_de_conexao_local80, False)
        ' This lookup must happen before the updates below, because its Valor_residual_novo1 is
        ' the residual that the full-payment test compares against; read after
        ' DIMINUIR_VALOR_RESIDUAL1 it would already be lowered.
        Objkilapi_Original = Dados_Kilapi.BUSCAR_UM_KILAPI_POR_CODIGO_KILAPI(Id_Kilapi50)


        CodigoCaeNata = Objkilapi_Original.CodigoCaeNata
        Novo_Codigo_nata_E_Divida = Objkilapi_Original.CodigoCliente
        Id_VendaOuPS = Objkilapi_Original.IdVendaOuPS
        Id_DocumentoAGT = Objkilapi_Original.IdDocumentoAGT
        Ok_Kilapi_Dime_E_Adiciona_Os_Pontos = False



        If Valor50 > 0 Then
            Dim Novo_Codigo_KilapiDadoPgmto As String, ID_Num_Kildadopgmto As Integer
            ' The next Numeracao becomes both the numeric key and the text code, so number 57
            ' gives the code "Kp057".
            ID_Num_Kildadopgmto = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb08KilapiDadoPgmto", "Numeracao")
            Novo_Codigo_KilapiDadoPgmto = "Kp0" + CStr(ID_Num_Kildadopgmto)
            Dim Conn As New OleDbConnection
            Dim Cmd_sql As New OleDbCommand
            Conn.ConnectionString = String_de_conexao_local80
            Conn.Open()
            Dim Sql_command_tb08KilapiDadoPgmto, sql_valores_tb08KilapiDadoPgmto As String, Cmp_tb08KilapiDadoPgmtosql1, Cmp_tb08KilapiDadoPgmtosql2, Cmp_tb08KilapiDadoPgmtosql3, Cmp_tb08KilapiDadoPgmto As String
            Dim Valores_tb08KilapiDadoPgmto1, Valores_tb08KilapiDadoPgmto2, Valores_tb08KilapiDadoPgmto3, _
                Valores_tb08KilapiDadoPgmto As String, Dr_tb08KilapiDadoPgmto As OleDbDataReader, Motivo As String = "Sem motivo"
            Cmp_tb08KilapiDadoPgmtosql1 = "Numeracao, CodigoKilapiDadoPgmto, CodigoKilapiDado, CodigoCaeNata, CodigoCliente,"
            Cmp_tb08KilapiDadoPgmtosql2 = "ValorDaPrestacao, DescontoDaPrestacao, DataRegistoDiario, UsernameRecebe, CodigoVendaOuPS,"
            Cmp_tb08KilapiDadoPgmtosql3 = "CodigoDocumentoAGT, NumeroDaPrestacao, RegistoAnulado, UsuarioMesmo, CodigoReciboSige, CodigoReciboAGT, MotivoDaAnulacao"

            ' The four value fragments together must line up with the 17 columns in order; here
            ' they fill Numeracao and CodigoKilapiDadoPgmto with literals and leave ? for
            ' CodigoKilapiDado and CodigoCaeNata.
            Valores_tb08KilapiDadoPgmto1 = "" + CStr(ID_Num_Kildadopgmto) + ", '" + _
            Novo_Codigo_KilapiDadoPgmto + "', ?, ?,"

            'VALOR DA PRESTAC
            Valores_tb08KilapiDadoPgmto2 = "?, '" + CStr(Valor50) + "', ?,"
            'DATA, VENDEDOR,ID_VENDA_OU_PS
            Valores_tb08KilapiDadoPgmto3 = "cdate('" + CStr(Data50) + "'), ?, ?, ?, " & Num_Prestacao50 & ","
            'BoOLEANO DE ANULADO
            Valores_tb08KilapiDadoPgmto = "False, ?, ?, ?, '" + Motivo + "'"

            Cmp_tb08KilapiDadoPgmto = Cmp_tb08KilapiDadoPgmtosql1 + Cmp_tb08KilapiDadoPgmtosql2 + Cmp_tb08KilapiDadoPgmtosql3
            sql_valores_tb08KilapiDadoPgmto = Valores_tb08KilapiDadoPgmto1 + Valores_tb08KilapiDadoPgmto2 + Valores_tb08KilapiDadoPgmto3 + Valores_tb08KilapiDadoPgmto
            'COMANDO DE INSERÇÃO SQL

            Sql_command_tb08KilapiDadoPgmto = "INSERT INTO tb08KilapiDadoPgmto (" + Cmp_tb08KilapiDadoPgmto + ") VALUES (" + sql_valores_tb08KilapiDadoPgmto + ")"
            Cmd_sql.CommandText = Sql_command_tb08KilapiDadoPgmto
            Cmd_sql.CommandType = CommandType.Text
            Cmd_sql.Connection = Conn
            ' The ten AddWithValue calls must stay in the order of the ten ? marks across the
            ' fragments above, since OleDb binds by position; any null text is sent as an empty
            ' string.
            Cmd_sql.Parameters.AddWithValue("@CodigoKilapiDado", If(Id_Kilapi50, ""))
            Cmd_sql.Parameters.AddWithValue("@CodigoCaeNata", If(CodigoCaeNata, ""))
            Cmd_sql.Parameters.AddWithValue("@CodigoCliente", If(Novo_Codigo_nata_E_Divida, ""))
            Cmd_sql.Parameters.AddWithValue("@DescontoDaPrestacao", If(Desconto50, ""))
            Cmd_sql.Parameters.AddWithValue("@UsernameRecebe", If(Username50, ""))
            Cmd_sql.Parameters.AddWithValue("@CodigoVendaOuPS", If(Id_VendaOuPS, ""))
            Cmd_sql.Parameters.AddWithValue("@CodigoDocumentoAGT", If(Id_DocumentoAGT, ""))
            Cmd_sql.Parameters.AddWithValue("@UsuarioMesmo", If(UsuarioMesmo50, ""))
            Cmd_sql.Parameters.AddWithValue("@CodigoReciboSige", If(CodigoreciboSige50, ""))
            Cmd_sql.Parameters.AddWithValue("@CodigoReciboAGT", If(CodigoReciboAGT50, ""))
            Dr_tb08KilapiDadoPgmto = Cmd_sql.ExecuteReader
            'FECHANDO A CONEXAO
            Conn.Close()

            Ok_Kilapi_Dime_E_Adiciona_Os_Pontos = False
            ' This is True when the amount covers the residual read before the insert, compared
            ' to the cent. For example, with a residual of 5000, a payment of 5000 passes True and a
            ' payment of 4999.99 passes False.
            Dim Se_pagou_tudo_muda_para_nao_activa_na_venda As Boolean = (Math.Round(Objkilapi_Original.Valor_residual_novo1 - Valor50, 2) <= 0)

            ' UCase makes the test case-insensitive: "PS", "ps" or "Ps" lower the residual on
            ' VendaServicoMecanico013REAL, and any other value goes to Venda.
            If Not UCase(TipoActividade_PS_Venda50) = "PS" Then
                Ok_Kilapi_Dime_E_Adiciona_Os_Pontos = _
                Objkilapi_Venda.DIMINUIR_VALOR_RESIDUAL(Id_VendaOuPS, Valor50, Se_pagou_tudo_muda_para_nao_activa_na_venda)
            Else
                Ok_Kilapi_Dime_E_Adiciona_Os_Pontos = _
                Objkilapi_VendaServicoMecanico013REAL.DIMINUIR_VALOR_RESIDUAL(Id_VendaOuPS, Valor50, Se_pagou_tudo_muda_para_nao_activa_na_venda)
            End If

            Dim Ok_Adiciona_Os_Valores_Da_Prestac_Novo As Boolean
            ' The debt residual is lowered by the same amount whether or not the sale update
            ' succeeded, so both updates always run.
            Ok_Adiciona_Os_Valores_Da_Prestac_Novo = _
              Dados_Kilapi.DIMINUIR_VALOR_RESIDUAL1(Id_Kilapi50, Valor50)


            ' Both updates are reported to the user. The function returns the result of the debt
            ' update.
            If Ok_Kilapi_Dime_E_Adiciona_Os_Pontos = False Then
                MessageBox.Show("O valor residual da venda não foi actualizado")
            End If
            If Ok_Adiciona_Os_Valores_Da_Prestac_Novo = False Then
                MessageBox.Show("O valor residual da dívida não foi actualizado")
            End If

            ' The payment row stays inserted whatever the two updates return.
            ADICIONAR_UMA_PRESTACAO11 = Ok_Adiciona_Os_Valores_Da_Prestac_Novo
        Else
            ADICIONAR_UMA_PRESTACAO11 = False
        End If

    End Function

    ''' <summary>
    ''' Marks as cancelled every row that has both receipt codes and stores the motive with the
    ''' current local time appended, so "Erro" becomes "Erro. Na data: " followed by the date and
    ''' time. It returns True only when exactly one row changed; zero rows return False, and so do
    ''' several rows, although all of them are already updated.
    ''' </summary>
    Public Function ASSINALAR_O_ANULAMENTO_DA_PRESTACAO(CodigoReciboSige50 As String, CodigoReciboAGT50 As String, Motivo50 As String) As Boolean
        Dim Conn As New OleDbConnection, Cmd_sql As New OleDbCommand, Sql_tb08KilapiDadoPgmto, Campos_tb08KilapiDadoPgmto As String,
           String_sql, Where_tb08KilapiDadoPgmto, Val_tb08KilapiDadoPgmto As String
        Dim Dr_tb08KilapiDadoPgmto As OleDbDataReader, Num_Linhas_afectadas As Integer

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        'VALORES ACTUALIZAREMOS A NOSSA TABELA(tb08KilapiDadoPgmto) COM
        Val_tb08KilapiDadoPgmto = Motivo50 + ". Na data: " + DateTime.Now.ToString()
        'CAMPOS A ACTUALIZAR NA NOSSA TABELA (tb08KilapiDadoPgmto)
        Campos_tb08KilapiDadoPgmto = "RegistoAnulado = True, MotivoDaAnulacao = ?"
        'FILTRO == WHERE
        Where_tb08KilapiDadoPgmto = " WHERE CodigoReciboSige = ? and CodigoReciboAGT = ?"
        'COMANDO SQl PARA ACTUALIZAR OS DADOS
        Sql_tb08KilapiDadoPgmto = "UPDATE tb08KilapiDadoPgmto SET " + Campos_tb08KilapiDadoPgmto + "" + Where_tb08KilapiDadoPgmto + ""
        Cmd_sql.CommandText = Sql_tb08KilapiDadoPgmto
        Cmd_sql.CommandType = CommandType.Text
        Cmd_sql.Connection = Conn
        Cmd_sql.Parameters.AddWithValue("@MotivoDaAnulacao", Val_tb08KilapiDadoPgmto)
        Cmd_sql.Parameters.AddWithValue("@CodigoReciboSige", If(CodigoReciboSige50, ""))
        Cmd_sql.Parameters.AddWithValue("@CodigoReciboAGT", If(CodigoReciboAGT50, ""))
        'LER
        Dr_tb08KilapiDadoPgmto = Cmd_sql.ExecuteReader
        ' For an UPDATE run through ExecuteReader, RecordsAffected gives the number of rows
        ' changed.
        Num_Linhas_afectadas = Dr_tb08KilapiDadoPgmto.RecordsAffected
        Conn.Close()

        If Num_Linhas_afectadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' True when at least one row carries both receipt codes; there is no RegistoAnulado filter, so
    ''' cancelled payments count as well.
    ''' </summary>
    Public Function EXISTE_PRESTACAO_PAGA_DESTE_DOCUMENTO(IdReciboSige50 As String, IdReciboAGT50 As String) As Boolean
        Dim Conn As New OleDbConnection, Cmd_sql As New OleDbCommand, Num_de_prestacoes_pagas As Integer,
            Sql_tb08KilapiDadoPgmto, String_sql, Where_tb08KilapiDadoPgmto As String
        Dim Dr_tb08KilapiDadoPgmto As OleDbDataReader

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        'FILTRO == WHERE
        Where_tb08KilapiDadoPgmto = " WHERE CodigoReciboSige = ? and CodigoReciboAGT = ?"
        'COMANDO SQl PARA CONTAR AS PRESTACOES
        Sql_tb08KilapiDadoPgmto = "SELECT COUNT(CodigoKilapiDado) FROM tb08KilapiDadoPgmto" + Where_tb08KilapiDadoPgmto + ""

        Cmd_sql.CommandText = Sql_tb08KilapiDadoPgmto
        Cmd_sql.CommandType = CommandType.Text
        Cmd_sql.Connection = Conn
        Cmd_sql.Parameters.AddWithValue("@CodigoReciboSige", If(IdReciboSige50, ""))
        Cmd_sql.Parameters.AddWithValue("@CodigoReciboAGT", If(IdReciboAGT50, ""))

        'LER
        Dr_tb08KilapiDadoPgmto = Cmd_sql.ExecuteReader
        ' COUNT always yields one row, so this Read succeeds even when nothing matches and the
        ' count is then 0.
        Dr_tb08KilapiDadoPgmto.Read()
        Num_de_prestacoes_pagas = Dr_tb08KilapiDadoPgmto.GetInt32(0)

        Conn.Close()

        If Num_de_prestacoes_pagas > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Counts the non-cancelled payments of one debt, returning 0 when it has none.
    ''' </summary>
    Public Function Quantas_prestacoe_ja_foram_pagas(IdKilapi50 As String) As Integer
        Dim Conn As New OleDbConnection, Cmd_sql As New OleDbCommand, Num_de_prestacoes_pagas As Integer,
            Sql_tb08KilapiDadoPgmto, String_sql, Where_tb08KilapiDadoPgmto As String
        Dim Dr_tb08KilapiDadoPgmto As OleDbDataReader

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        'FILTRO == WHERE
        Where_tb08KilapiDadoPgmto = "CodigoKilapiDado = ? and RegistoAnulado = False"
        'COMANDO SQl PARA CONTAR AS PRESTACOES
        Sql_tb08KilapiDadoPgmto = "SELECT COUNT(CodigoKilapiDado) FROM tb08KilapiDadoPgmto WHERE " + Where_tb08KilapiDadoPgmto + ""

        Cmd_sql.CommandText = Sql_tb08KilapiDadoPgmto
        Cmd_sql.CommandType = CommandType.Text
        Cmd_sql.Connection = Conn
        Cmd_sql.Parameters.AddWithValue("@CodigoKilapiDado", If(IdKilapi50, ""))

        'LER
        Dr_tb08KilapiDadoPgmto = Cmd_sql.ExecuteReader
        ' COUNT returns a single row even when no payment matches, so the Read here is safe to do
        ' without checking its result.
        Dr_tb08KilapiDadoPgmto.Read()
        Num_de_prestacoes_pagas = Dr_tb08KilapiDadoPgmto.GetInt32(0)

        Conn.Close()

        Return Num_de_prestacoes_pagas
    End Function


    ''' <summary>
    ''' Sums ValorDaPrestacao over the non-cancelled payments of one debt. With payments of 2000 and
    ''' 3000 plus a cancelled one of 1000, it returns 5000.
    ''' </summary>
    Public Function QUANTO_JA_FOI_PAGO_DETA_DIVIDA(IdKilapi50 As String) As Double
        Dim Conn As New OleDbConnection, Cmd_sql As New OleDbCommand, Quanto_ja_foi_pago As Double,
            Sql_tb08KilapiDadoPgmto, String_sql, Where_tb08KilapiDadoPgmto As String
        Dim Dr_tb08KilapiDadoPgmto As OleDbDataReader

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        'FILTRO == WHERE
        Where_tb08KilapiDadoPgmto = "CodigoKilapiDado = ? and RegistoAnulado = False"
        'COMANDO SQl PARA SOMAR AS PRESTACOES
        Sql_tb08KilapiDadoPgmto = "SELECT sum(ValorDaPrestacao) FROM tb08KilapiDadoPgmto WHERE " + Where_tb08KilapiDadoPgmto + ""

        Cmd_sql.CommandText = Sql_tb08KilapiDadoPgmto
        Cmd_sql.CommandType = CommandType.Text
        Cmd_sql.Connection = Conn
        Cmd_sql.Parameters.AddWithValue("@CodigoKilapiDado", If(IdKilapi50, ""))

        'LER
        Dr_tb08KilapiDadoPgmto = Cmd_sql.ExecuteReader
        Dr_tb08KilapiDadoPgmto.Read()
        Quanto_ja_foi_pago = 0
        ' SUM over no matching rows gives NULL rather than 0, so that case is turned into 0 here.
        If IsDBNull(Dr_tb08KilapiDadoPgmto.Item(0)) Then
            Quanto_ja_foi_pago = 0
        Else
            Quanto_ja_foi_pago = Dr_tb08KilapiDadoPgmto.Item(0)
        End If


        Conn.Close()

        Return Quanto_ja_foi_pago
    End Function

End Class
