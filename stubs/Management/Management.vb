' Stand-in for System.Management (WMI), whose Mono build throws NotImplementedException. It answers
' the WMI classes the suite asks for with this machine's own identifiers, read from Linux
' (/sys/class/dmi/id, /sys/block, /proc/cpuinfo, /etc/machine-id). A class whose source is absent
' here returns no instances, as WMI does when it finds none.
Imports System.IO
Imports System.Text.RegularExpressions

Namespace System.Management

    Public Class ManagementObject
        Private ReadOnly _propriedades As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(nome As String, valor As Object)
            _propriedades(nome) = valor
        End Sub

        Default Public ReadOnly Property Item(nomePropriedade As String) As Object
            Get
                Dim valor As Object = Nothing
                ' An unknown property name gives Nothing here, where the real indexer throws
                ' ManagementException.
                _propriedades.TryGetValue(nomePropriedade, valor)
                Return valor
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    ''' <summary>Runs "SELECT * FROM Win32_…" over the machine's identifiers.</summary>
    Public Class ManagementObjectSearcher
        Private ReadOnly _classe As String

        Public Sub New(consulta As String)
            ' Only the class name after FROM is kept, so a WHERE clause or a column list is
            ' ignored, unlike real WMI, which applies them.
            _classe = Regex.Match(consulta, "FROM\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim resultado As New ManagementObjectCollection
            ' A class not listed below gives an empty collection here, where real WMI throws
            ' ManagementException for an invalid class.
            Select Case _classe.ToUpperInvariant()
                Case "WIN32_BASEBOARD"
                    ACRESCENTAR(resultado, "SerialNumber", LER("/sys/class/dmi/id/board_serial"))
                Case "WIN32_BIOS"
                    ACRESCENTAR(resultado, "SerialNumber", LER("/sys/class/dmi/id/product_serial"))
                Case "WIN32_COMPUTERSYSTEMPRODUCT"
                    ACRESCENTAR(resultado, "UUID", If(LER("/sys/class/dmi/id/product_uuid"), UUID_DA_MAQUINA()))
                Case "WIN32_PROCESSOR"
                    ACRESCENTAR(resultado, "ProcessorId", ID_DO_PROCESSADOR())
                Case "WIN32_PHYSICALMEDIA"
                    If Directory.Exists("/sys/block") Then
                        For Each disco In Directory.GetDirectories("/sys/block").OrderBy(Function(d) d)
                            If Not Regex.IsMatch(Path.GetFileName(disco), "^(loop|ram|zram|dm-)") Then
                                resultado.Add(New ManagementObject("SerialNumber", If(LER(disco & "/serial"), If(LER(disco & "/device/serial"), ""))))
                            End If
                        Next
                    End If
            End Select
            Return resultado
        End Function

        Private Shared Sub ACRESCENTAR(lista As ManagementObjectCollection, nome As String, valor As String)
            If valor IsNot Nothing Then lista.Add(New ManagementObject(nome, valor))
        End Sub

        ' The file's trimmed text, or Nothing when it is absent or unreadable.
        Private Shared Function LER(caminho As String) As String
            Try
                Return File.ReadAllText(caminho).Trim()
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                Return Nothing
            End Try
        End Function

        ' /etc/machine-id written as WMI writes a UUID.
        Private Shared Function UUID_DA_MAQUINA() As String
            Dim id = LER("/etc/machine-id")
            If id Is Nothing OrElse id.Length <> 32 Then Return Nothing
            Return New Guid(id).ToString().ToUpperInvariant()
        End Function

        ' As Windows writes it: CPUID leaf 1's EDX (feature flags) then EAX (signature), in hex.
        Private Shared Function ID_DO_PROCESSADOR() As String
            Dim info = LER("/proc/cpuinfo")
            If info Is Nothing Then Return Nothing
            Dim campo = Function(nome As String) Regex.Match(info, "^" & nome & "\s*:\s*(.*)$", RegexOptions.Multiline).Groups(1).Value.Trim()
            Dim familia, modelo, passo As Integer
            If Not Integer.TryParse(campo("cpu family"), familia) OrElse Not Integer.TryParse(campo("model"), modelo) OrElse Not Integer.TryParse(campo("stepping"), passo) Then
                Dim serie = campo("Serial")
                Return If(serie = "", Nothing, serie.ToUpperInvariant())
            End If
            Dim eax As UInteger = CUInt(passo And &HF) Or CUInt((modelo And &HF) << 4) Or CUInt(Math.Min(familia, &HF) << 8) Or CUInt((modelo >> 4) << 16)
            If familia > &HF Then eax = eax Or CUInt((familia - &HF) << 20)
            Dim bits = {"fpu", "vme", "de", "pse", "tsc", "msr", "pae", "mce", "cx8", "apic", "", "sep", "mtrr", "pge", "mca", "cmov",
                        "pat", "pse36", "pn", "clflush", "", "dts", "acpi", "mmx", "fxsr", "sse", "sse2", "ss", "ht", "tm", "ia64", "pbe"}
            Dim bandeiras = campo("flags").Split(" "c)
            Dim edx As UInteger = 0
            For i = 0 To bits.Length - 1
                If bits(i) <> "" AndAlso bandeiras.Contains(bits(i)) Then edx = edx Or (1UI << i)
            Next
            Return edx.ToString("X8") & eax.ToString("X8")
        End Function
    End Class

End Namespace
