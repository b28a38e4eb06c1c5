' Gathers identifiers of the local machine. MAC addresses come from the .NET network-information
' API, and the disk, motherboard, UUID, processor and BIOS values come from WMI queries. Every
' method is static and stands alone, with no shared state, so calls can happen in any order. When
' nothing is found, each method returns a fixed text such as "Vazio" rather than Nothing, so
' callers must compare against those texts.
Imports System.Net.NetworkInformation
Imports System.Management

Public Class Computador2

    ' Retorna o endereço MAC de Rede Ethernet
    Public Shared Function BUSCAR_ENDERECO_MAC_ETHERNET_DESTE_COMPUTADOR() As String
        ' Exceptions from the adapter scan are returned as an "Erro: " string instead of
        ' propagating, so callers can tell them from a real address only by the text.
        Try
            For Each netInterface As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                ' Only the interface type is checked, not whether the adapter is up, so a
                ' disconnected Ethernet card still qualifies. The first one with a non-empty
                ' address wins.
                If netInterface.NetworkInterfaceType = NetworkInterfaceType.Ethernet Then
                    ' The raw address is hex digits with no separators. For example, 001A2B3C4D5E
                    ' becomes 00:1A:2B:3C:4D:5E after the join below.
                    Dim macAddress = netInterface.GetPhysicalAddress().ToString()
                    If Not String.IsNullOrEmpty(macAddress) Then
                        ' Formatar o MAC Address (colocar ":" entre cada par de números)
                        Return String.Join(":", Enumerable.Range(0, macAddress.Length \ 2).Select(Function(i) macAddress.Substring(i * 2, 2)))
                    End If
                End If
            Next
            Return "MAC Ethernet não encontrado"
        Catch ex As Exception
            Return "Erro: " & ex.Message
        End Try
    End Function


    ' Retorna o endereço MAC de Rede Ativa
    Public Shared Function BUSCAR_ENDERECO_MAC_DESTE_COMPUTADOR() As String
        Try
            Dim macAddress As String = String.Empty
            For Each adaptadorDeRede As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                ' Any adapter type counts here, wireless included, as long as it is up and not
                ' loopback. Enumeration order decides which one is returned.
                If adaptadorDeRede.OperationalStatus = OperationalStatus.Up AndAlso Not adaptadorDeRede.NetworkInterfaceType = NetworkInterfaceType.Loopback Then
                    macAddress = adaptadorDeRede.GetPhysicalAddress().ToString()
                    If Not String.IsNullOrEmpty(macAddress) Then
                        ' Formatar o MAC Address (colocar ":" entre cada par de números)
                        Return String.Join(":", Enumerable.Range(0, macAddress.Length \ 2).Select(Function(i) macAddress.Substring(i * 2, 2)))
                    End If
                End If
            Next
            Return "MAC não encontrado"
        Catch ex As Exception
            Return "Erro: " & ex.Message
        End Try
    End Function


    ' Retorna o número de Serie do HD
    Public Shared Function BUSCAR_SERIAL_DO_HD() As String
        Dim search As New ManagementObjectSearcher("SELECT * FROM Win32_PhysicalMedia")
        ' Entries with a missing or whitespace-only serial are skipped, so the first disk with a
        ' real value is returned. There is no Try here, so WMI failures reach the caller.
        For Each info As Management.ManagementObject In search.Get
            Dim serial = info("SerialNumber")
            If serial IsNot Nothing Then
                Dim newserial = serial.ToString.Trim()
                If Not newserial = "" Then
                    Return newserial
                End If
            End If
        Next
        Return "Vazio"
    End Function

    ' Retorna o nome deste computador
    Public Shared Function BUSCAR_NOME_DO_COMPUTADOR() As String
        Return Environment.MachineName
    End Function

    ' Retorna o serial da placa mãe deste computador
    Public Shared Function BUSCAR_SERIAL_DA_PLACA_MAE() As String
        Dim search As New ManagementObjectSearcher("SELECT * FROM Win32_BaseBoard")
        ' Only the first instance is read, because the loop returns on its first pass. "Vazio" is
        ' reached only when the query yields no instance.
        For Each info As Management.ManagementObject In search.Get
            Return info("SerialNumber").ToString().Trim()
        Next
        Return "Vazio"
    End Function

    ' Retorna o UUID
    Public Shared Function BUSCAR_UUID() As String
        Dim search As New ManagementObjectSearcher("SELECT * FROM Win32_ComputerSystemProduct")
        For Each info As Management.ManagementObject In search.Get
            Return info("UUID").ToString().Trim()
        Next
        Return "Vazio"
    End Function

    ' Retorna o ID do processador
    Public Shared Function BUSCAR_ID_DO_PROCESSADOR() As String
        Dim search As New ManagementObjectSearcher("SELECT * FROM Win32_Processor")
        For Each info As Management.ManagementObject In search.Get
            Return info("ProcessorId").ToString().Trim()
        Next
        Return "Vazio"
    End Function

    ' Retorna o Serial da Bios
    Public Shared Function BUSCAR_SERIAL_DA_BIOS() As String
        Dim search As New ManagementObjectSearcher("SELECT * FROM Win32_BIOS")
        For Each info As Management.ManagementObject In search.Get
            Return info("SerialNumber").ToString().Trim()
        Next
        Return "Vazio"
    End Function


End Class
