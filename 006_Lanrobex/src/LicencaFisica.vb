' Reads this machine's physical network adapter addresses and hardware identifiers, and stores,
' lists and matches them against the tb00MacRegistos table through OleDb. EnderecoMAC holds one
' address row with its hardware fields. Each of its shared database methods opens its own
' connection from the connection string passed in and closes it before returning. LicencaFisica
' builds a fingerprint in one of two ways: live, from Computador2 calls, or stored, from
' preferences and table rows. ACTUALIZAR_DADOS_DA_MAQUI_NA_BD reads live values, saves them as
' preferences, then inserts one table row per local address, and those rows are what
' ESTE_ENDERCO_MAC_ESTA_REGISTADO_NA_LICENCA later matches.
Imports System.Data.OleDb
Imports System.Net.NetworkInformation

Public Class EnderecoMAC

    ''' <summary>
    ''' Raw address as PhysicalAddress.ToString gives it: hex digits with no separators, e.g.
    ''' "001A2B3C4D5E".
    ''' </summary>
    Property EnderecoBruto As String
    ''' <summary>
    ''' Colon-separated uppercase form produced by FormatarMAC, e.g. "00:1A:2B:3C:4D:5E".
    ''' </summary>
    Property EnderecoFormatado As String
    Property MatherBoard As String
    Property HdID As String
    Property BiosId As String
    Property PcNameId As String
    Property DataRegisto As String


    ''' <summary>
    ''' Inserts one row. OleDb binds "?" placeholders by position, so the seven AddWithValue calls
    ''' must stay in the same order as the column list. Null arguments are sent as empty strings. A
    ''' failed insert throws rather than returning False.
    ''' </summary>
    Public Shared Function ADICIONAR_UM(St50 As String, Mac50 As String, MacFormatado50 As String, Placa50 As String, Hd50 As String, Bios50 As String, PcName50 As String) As Boolean
        Dim CmdD As String
        Dim ValoaresInicial As String
        Dim Data = Now
        Dim conexao As New OleDbConnection
        Dim comando As New OleDbCommand
        conexao.ConnectionString = St50
        conexao.Open()
        ' The column pieces are concatenated with no separator, so the trailing comma in OrbR1 is
        ' what splits MatherBoard from HdID; seven columns result.
        Dim OrbR1 = "MacAddress, MacFormatadoAddress, MatherBoard,"
        Dim OrbR2 = "HdID, BiosId, PcNameId, DataRegisto"
        Dim OrbR3 = ""
        Dim TabelaOrigem As String
        Dim linha As OleDbDataReader

        Dim PedacoTresAcoma As String
        Dim PedacoUnoAcome As String
        Dim PedacoDoisAcoma As String

        ' Joined, these give seven placeholders, "?, ?, ?,?, ?, ?,?", one per column above.
        PedacoUnoAcome = "?, ?, ?,"
        PedacoDoisAcoma = "?, ?, ?,"
        PedacoTresAcoma = "?"


        TabelaOrigem = OrbR1 & OrbR2 & OrbR3
        ValoaresInicial = PedacoUnoAcome & PedacoDoisAcoma & PedacoTresAcoma

        CmdD = "INSERT INTO tb00MacRegistos (" & TabelaOrigem & ") VALUES (" & ValoaresInicial & ")"
        comando.CommandText = CmdD
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("?", If(Mac50, ""))
        comando.Parameters.AddWithValue("?", If(MacFormatado50, ""))
        comando.Parameters.AddWithValue("?", If(Placa50, ""))
        comando.Parameters.AddWithValue("?", If(Hd50, ""))
        comando.Parameters.AddWithValue("?", If(Bios50, ""))
        comando.Parameters.AddWithValue("?", If(PcName50, ""))
        ' The timestamp is stored as text in the current culture's date format.
        comando.Parameters.AddWithValue("?", CStr(Data))


        linha = comando.ExecuteReader

        conexao.Close()
        Return True

    End Function


    ''' <summary>
    ''' Writes one row per address, repeating the same hardware fields on each. Returns True only
    ''' when every insert counted; an empty list gives 0 = 0, so True. Because ADICIONAR_UM throws
    ''' on failure, a failing row stops the loop and rows already inserted stay.
    ''' </summary>
    Public Shared Function ADICIONAR_VARIOS(St50 As String, ListaDeEnderecos50 As List(Of EnderecoMAC), Placa50 As String, Hd50 As String, Bios50 As String, PcName50 As String) As Boolean

        Dim Quantos = ListaDeEnderecos50.Count
        Dim ContadorDeSucessos As Integer

        ContadorDeSucessos = 0
        For Each Item In ListaDeEnderecos50
            Dim Tentir = ADICIONAR_UM(St50, Item.EnderecoBruto, Item.EnderecoFormatado, Placa50, Hd50, Bios50, PcName50)
            If Tentir = True Then
                ContadorDeSucessos += 1
            End If
        Next

        Return ContadorDeSucessos = Quantos

    End Function

    ''' <summary>
    ''' Returns every row in the table, with no filter by machine. NULL text columns become "Vazio",
    ''' and a NULL DataRegisto becomes today's date as text.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_MAC_DA_BASE_DE_DADOS(Conexao50 As String) As List(Of EnderecoMAC)

        Dim Cmd As String
        Dim Campos As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = Conexao50
        Conexao.Open()

        Campos = "MacAddress, MacFormatadoAddress, MatherBoard, HdID, BiosId, PcNameId, DataRegisto"
        

        Cmd = "SELECT " & Campos & " FROM tb00MacRegistos"

        Cmd += ""


        Comando.CommandText = Cmd
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao

        Dim Linha As OleDbDataReader = Comando.ExecuteReader
        Dim Resultado As New List(Of EnderecoMAC)

        While Linha.Read = True
            Dim Itm As New EnderecoMAC
            Itm.EnderecoBruto = If(IsDBNull(Linha.Item("MacAddress")), "Vazio", Linha.Item("MacAddress").ToString)
            Itm.EnderecoFormatado = If(IsDBNull(Linha.Item("MacFormatadoAddress")), "Vazio", Linha.Item("MacFormatadoAddress").ToString)
            Itm.MatherBoard = If(IsDBNull(Linha.Item("MatherBoard")), "Vazio", Linha.Item("MatherBoard").ToString)
            Itm.HdID = If(IsDBNull(Linha.Item("HdID")), "Vazio", Linha.Item("HdID").ToString)
            Itm.BiosId = If(IsDBNull(Linha.Item("BiosId")), "Vazio", Linha.Item("BiosId").ToString)
            Itm.PcNameId = If(IsDBNull(Linha.Item("PcNameId")), "Vazio", Linha.Item("PcNameId").ToString)
            Itm.DataRegisto = If(IsDBNull(Linha.Item("DataRegisto")), Now.Date, Linha.Item("DataRegisto").ToString)
            
            Resultado.Add(Itm)
        End While
        Conexao.Close()

        Return Resultado

    End Function



    ''' <summary>
    ''' Counts rows whose raw column equals the raw address or whose formatted column equals the
    ''' formatted one. So "001A2B3C4D5E" matches a row storing only "00:1A:2B:3C:4D:5E" in the
    ''' formatted column if both forms are passed.
    ''' </summary>
    Private Shared Function ESTE_ENDERECO_MAC_EXISTE(St50 As String, MacBruto50 As String, MacFormatado50 As String) As Boolean
        Dim Cmd As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = St50
        Conexao.Open()

        Dim Filtro As String

        Filtro = " WHERE MacAddress = ? OR MacFormatadoAddress = ?"

        Cmd = "SELECT COUNT(MacAddress) FROM tb00MacRegistos" & Filtro & ""

        Comando.CommandText = Cmd
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(MacBruto50, ""))
        Comando.Parameters.AddWithValue("?", If(MacFormatado50, ""))
        Dim Linha As OleDbDataReader = Comando.ExecuteReader
        ' COUNT yields exactly one row, so a single Read is enough before reading column 0.
        Linha.Read()
        Dim X As Integer
        X = Linha.Item(0)

        Conexao.Close()

        Return X > 0


    End Function


    ''' <summary>
    ''' True when at least one adapter of this machine is found in the table. If no qualifying
    ''' adapter is found (or enumeration failed), the list is empty and the result is False. Every
    ''' address is checked even after a match.
    ''' </summary>
    Public Shared Function ESTE_ENDERCO_MAC_ESTA_REGISTADO_NA_LICENCA(St50 As String) As Boolean


        Dim Lista As New List(Of EnderecoMAC)
        Dim ContadorDeTrues As Integer

        Lista = LISTAR_TODOS_ENDERECOS_MAC_DESTE_COMPUTADOR()

        ContadorDeTrues = 0

        For Each Item In Lista
            Dim Tent = ESTE_ENDERECO_MAC_EXISTE(St50, Item.EnderecoBruto, Item.EnderecoFormatado)
            If Tent = True Then
                ContadorDeTrues += 1
            End If
        Next


        Return ContadorDeTrues > 0

    End Function

    ''' <summary>
    ''' Strips colons and hyphens. A result not exactly 12 characters long comes back unchanged,
    ''' without grouping or uppercasing. Example: "001a2b3c4d5e" becomes "00:1A:2B:3C:4D:5E"; null
    ''' or blank becomes "".
    ''' </summary>
    Private Shared Function FormatarMAC(ByVal mac As String) As String
        If String.IsNullOrWhiteSpace(mac) Then Return ""
        mac = mac.Replace(":", "").Replace("-", "").Trim()
        If mac.Length <> 12 Then Return mac
        Return String.Join(":", Enumerable.Range(0, 6).Select(Function(i) mac.Substring(i * 2, 2))).ToUpper()
    End Function
    ''' <summary>
    ''' Skips adapters with an empty or all-zero address, types other than Ethernet or Wi-Fi, and
    ''' descriptions containing the listed keywords, matched case-insensitively through ToLower.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_ENDERECOS_MAC_DESTE_COMPUTADOR() As List(Of EnderecoMAC)
        Dim listaEnderecos As New List(Of EnderecoMAC)
        Try
            Dim interfaces = NetworkInterface.GetAllNetworkInterfaces()
            For Each nic As NetworkInterface In interfaces
                Dim macBruto = nic.GetPhysicalAddress().ToString()
                If String.IsNullOrWhiteSpace(macBruto) OrElse macBruto = "000000000000" Then Continue For
                ' Pega apenas interfaces físicas e reais
                If nic.NetworkInterfaceType <> NetworkInterfaceType.Ethernet AndAlso
                        nic.NetworkInterfaceType <> NetworkInterfaceType.Wireless80211 Then Continue For
                Dim desc = nic.Description.ToLower()
                If desc.Contains("virtual") OrElse
                        desc.Contains("vmware") OrElse
                        desc.Contains("hyper-v") OrElse
                        desc.Contains("vpn") OrElse
                        desc.Contains("loopback") Then Continue For
                Dim item As New EnderecoMAC
                item.EnderecoBruto = macBruto
                item.EnderecoFormatado = FormatarMAC(macBruto)
                listaEnderecos.Add(item)
            Next
        Catch ex As Exception
            ' Silencia a exceção
        End Try
        Return listaEnderecos
    End Function

End Class
''' <summary>
''' Hardware fingerprint plus adapter addresses, filled either from the live machine or from stored
''' preferences and table rows.
''' </summary>
Public Class LicencaFisica
    Property UUID As String
    Property SerialPlacaMae As String
    Property SerialHD As String
    Property SerialBIOS As String
    Property SerialProcessado As String
    Property NomeComputador As String
    Property EnderecosMAC As List(Of EnderecoMAC)

    ''' <summary>
    ''' Live fingerprint: every field comes from Computador2 and the current adapters.
    ''' </summary>
    Public Sub New()
        UUID = Computador2.BUSCAR_UUID()
        SerialPlacaMae = Computador2.BUSCAR_SERIAL_DA_PLACA_MAE()
        SerialHD = Computador2.BUSCAR_SERIAL_DO_HD()
        SerialBIOS = Computador2.BUSCAR_SERIAL_DA_BIOS()
        SerialProcessado = Computador2.BUSCAR_ID_DO_PROCESSADOR()
        NomeComputador = Computador2.BUSCAR_NOME_DO_COMPUTADOR()

        Dim ListaDeEnderecos As New List(Of EnderecoMAC)
        EnderecosMAC = EnderecoMAC.LISTAR_TODOS_ENDERECOS_MAC_DESTE_COMPUTADOR()
    End Sub

    ''' <summary>
    ''' Stored fingerprint: the preference keys here must match those written by
    ''' ACTUALIZAR_DADOS_DA_MAQUI_NA_BD. EnderecosMAC receives all table rows, not only this
    ''' machine's.
    ''' </summary>
    Public Sub New(St50 As String)
        Dim Proc As New ProcuradorDePreferencias(St50)

        UUID = Proc.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("UUID")
        SerialPlacaMae = Proc.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("MotherBoardID")
        SerialHD = Proc.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("HdID")
        SerialBIOS = Proc.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("BiosID")
        SerialProcessado = Proc.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("CpuID")
        NomeComputador = Proc.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("PcNameID")

        Dim ListaDeEnderecos As New List(Of EnderecoMAC)
        EnderecosMAC = EnderecoMAC.LISTAR_TODOS_MAC_DA_BASE_DE_DADOS(St50)

    End Sub

    ''' <summary>
    ''' Has no declared return type, so it returns a Boolean boxed as Object. Each call inserts a
    ''' fresh row per current address without checking for existing ones.
    ''' </summary>
    Public Function ACTUALIZAR_DADOS_DA_MAQUI_NA_BD(St50 As String)
        Dim Proc As New ProcuradorDePreferencias(St50)

        UUID = Computador2.BUSCAR_UUID()
        SerialPlacaMae = Computador2.BUSCAR_SERIAL_DA_PLACA_MAE()
        SerialHD = Computador2.BUSCAR_SERIAL_DO_HD()
        SerialBIOS = Computador2.BUSCAR_SERIAL_DA_BIOS()
        SerialProcessado = Computador2.BUSCAR_ID_DO_PROCESSADOR()
        NomeComputador = Computador2.BUSCAR_NOME_DO_COMPUTADOR()

        Dim ListaDeEnderecos As New List(Of EnderecoMAC)
        EnderecosMAC = EnderecoMAC.LISTAR_TODOS_ENDERECOS_MAC_DESTE_COMPUTADOR()

        Dim Tent1 = Proc.ACTUALIZAR_PREFERENCIA_STRING("UUID", UUID)
        Dim Tent2 = Proc.ACTUALIZAR_PREFERENCIA_STRING("MotherBoardID", SerialPlacaMae)
        Dim Tent3 = Proc.ACTUALIZAR_PREFERENCIA_STRING("HdID", SerialHD)
        Dim Tent4 = Proc.ACTUALIZAR_PREFERENCIA_STRING("BiosID", SerialBIOS)
        Dim Tent5 = Proc.ACTUALIZAR_PREFERENCIA_STRING("CpuID", SerialProcessado)
        Dim Tent6 = Proc.ACTUALIZAR_PREFERENCIA_STRING("PcNameID", NomeComputador)
        Dim Tent7 = Proc.ACTUALIZAR_PREFERENCIA_booleana("EnderecoMacFoiRegistado", True)

        Dim Tent8 As Boolean
        Dim Tent9 As Boolean
        ' The combined result covers the six string preference writes. VB's And on Booleans
        ' evaluates both sides, but all values are computed above anyway.
        Dim Tent10 = Tent1 And Tent2 And Tent3 And Tent4 And Tent4 And Tent5 And Tent6
        Tent8 = EnderecoMAC.ADICIONAR_VARIOS(St50, EnderecosMAC, SerialPlacaMae, SerialHD, SerialBIOS, NomeComputador)

        ' True only when the preference writes and every address insert succeeded.
        Tent9 = Tent10 And Tent8
        Return Tent9

    End Function

End Class
