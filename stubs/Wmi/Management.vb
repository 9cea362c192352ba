' Stand-in for WMI (System.Management), a Windows service that is not to be had here: Mono's own
' System.Management throws NotImplementedException. It holds only what Form3.register() calls and
' reads this machine: Win32_Processor's ProcessorID is built as Windows builds it, from the CPUID
' signature and feature flags that /proc/cpuinfo describes, and Win32_LogicalDisk's
' VolumeSerialNumber from the id of the file system that the path names (statvfs).
Imports System.Runtime.InteropServices

Namespace System.Management

    Public Class ManagementObjectSearcher
        Private ReadOnly query As String

        Public Sub New(ByVal queryString As String)
            query = queryString
        End Sub

        ''' <summary>Answers "Select * From Win32_Processor": one object for each processor.</summary>
        Public Function [Get]() As ManagementObjectCollection
            If query.IndexOf("Win32_Processor", StringComparison.OrdinalIgnoreCase) < 0 Then
                Throw New NotSupportedException(query)
            End If
            Dim found As New List(Of ManagementObject)
            For Each block As String In File.ReadAllText("/proc/cpuinfo").Split(New String() {vbLf & vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim fields As New Dictionary(Of String, String)
                For Each line As String In block.Split(CChar(vbLf))
                    Dim colon As Integer = line.IndexOf(":"c)
                    If colon > 0 Then fields(line.Substring(0, colon).Trim()) = line.Substring(colon + 1).Trim()
                Next
                Dim cpu As New ManagementObject("Win32_Processor")
                cpu.Properties("ProcessorId") = New PropertyData(ProcessorId(fields))
                found.Add(cpu)
            Next
            Return New ManagementObjectCollection(found)
        End Function

        ' CPUID leaf 1: the EDX feature bits named as /proc/cpuinfo names them ("" for a reserved bit).
        Private Shared ReadOnly EdxFlags As String() = {"fpu", "vme", "de", "pse", "tsc", "msr", "pae", "mce", "cx8", "apic", "", "sep", "mtrr", "pge", "mca", "cmov", "pat", "pse36", "pn", "clflush", "", "dts", "acpi", "mmx", "fxsr", "sse", "sse2", "ss", "ht", "tm", "ia64", "pbe"}

        ''' <summary>EDX then EAX of CPUID leaf 1, each as 8 upper-case hex digits.</summary>
        Private Shared Function ProcessorId(ByVal fields As Dictionary(Of String, String)) As String
            Dim value As String = Nothing
            Dim flags As String() = If(fields.TryGetValue("flags", value), value.Split(" "c), New String() {})
            Dim edx As UInteger = 0
            For bit As Integer = 0 To 31
                If EdxFlags(bit) <> "" AndAlso flags.Contains(EdxFlags(bit)) Then edx = edx Or (1UI << bit)
            Next
            Dim family As Integer = Number(fields, "cpu family")
            Dim model As Integer = Number(fields, "model")
            Dim eax As Integer = (Number(fields, "stepping") And &HF) Or ((model And &HF) << 4) Or (Math.Min(family, 15) << 8) Or
                                 ((model >> 4) << 16) Or (Math.Max(family - 15, 0) << 20)
            Return edx.ToString("X8") & eax.ToString("X8")
        End Function

        Private Shared Function Number(ByVal fields As Dictionary(Of String, String), ByVal name As String) As Integer
            Dim value As String = Nothing
            Dim result As Integer = 0
            If fields.TryGetValue(name, value) Then Integer.TryParse(value, result)
            Return result
        End Function
    End Class

    Public Class ManagementObjectCollection
        Inherits ObjectModel.ReadOnlyCollection(Of ManagementObject)

        Friend Sub New(ByVal items As IList(Of ManagementObject))
            MyBase.New(items)
        End Sub
    End Class

    Public Class ManagementObject
        Implements IDisposable

        Private ReadOnly path As String

        Public ReadOnly Property Properties As New PropertyDataCollection

        ''' <summary>path names the object, for example Win32_logicaldisk='C:'.</summary>
        Public Sub New(ByVal path As String)
            Me.path = path
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return Properties(propertyName).Value
            End Get
        End Property

        ''' <summary>Binds a Win32_LogicalDisk: its VolumeSerialNumber is 8 upper-case hex digits.</summary>
        Public Sub [Get]()
            Dim root As String = path.Split("'"c)(1)
            Dim buffer(255) As Byte
            If statvfs(root, buffer) <> 0 Then Throw New IOException("statvfs failed for " & root)
            ' struct statvfs on 64-bit Linux: f_fsid follows eight 8-byte fields.
            Dim fsid As ULong = BitConverter.ToUInt64(buffer, 64)
            Properties("VolumeSerialNumber") = New PropertyData(((fsid Xor (fsid >> 32)) And &HFFFFFFFFUL).ToString("X8"))
        End Sub

        <DllImport("libc", SetLastError:=True)>
        Private Shared Function statvfs(ByVal path As String, ByVal buffer As Byte()) As Integer
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class PropertyDataCollection
        Inherits Dictionary(Of String, PropertyData)

        Public Sub New()
            MyBase.New(StringComparer.OrdinalIgnoreCase)
        End Sub
    End Class

    Public Class PropertyData
        Public ReadOnly Property Value As Object

        Public Sub New(ByVal value As Object)
            Me.Value = value
        End Sub
    End Class

End Namespace
