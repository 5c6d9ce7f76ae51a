' Stand-in for WMI (Windows Management Instrumentation), which can't be had off Windows.
' It holds only the members that Form1 calls, and answers win32_processor from /proc/cpuinfo.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.IO

Public Class ManagementClass
    Private ReadOnly path As String

    ' The flags of CPUID leaf 1's EDX register, by bit, as /proc/cpuinfo names them.
    Private Shared ReadOnly EdxFlags As String() = {"fpu", "vme", "de", "pse", "tsc", "msr", "pae", "mce", "cx8", "apic", "", "sep", "mtrr", "pge", "mca", "cmov", _
        "pat", "pse36", "pn", "clflush", "", "dts", "acpi", "mmx", "fxsr", "sse", "sse2", "ss", "ht", "tm", "ia64", "pbe"}

    Public Sub New(ByVal path As String)
        Me.path = path
    End Sub

    Public Function GetInstances() As ManagementObjectCollection
        ' Any class but win32_processor throws NotSupportedException here, whereas WMI would
        ' return the instances of that class.
        If Not String.Equals(path, "win32_processor", StringComparison.OrdinalIgnoreCase) Then
            Throw New NotSupportedException("This stand-in answers win32_processor only, not " & path)
        End If
        Dim processors As New List(Of ManagementObject)
        For Each entry As String In File.ReadAllText("/proc/cpuinfo").Split({vbLf & vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim fields As New Dictionary(Of String, String)
            For Each line As String In entry.Split(ChrW(10))
                Dim colon As Integer = line.IndexOf(":"c)
                If colon > 0 Then fields(line.Substring(0, colon).Trim()) = line.Substring(colon + 1).Trim()
            Next
            If fields.ContainsKey("processor") Then processors.Add(New ManagementObject(ProcessorId(fields)))
        Next
        Return New ManagementObjectCollection(processors)
    End Function

    ' x86: CPUID leaf 1's EDX (feature flags) then EAX (signature), as WMI shows them; Arm: the Main ID Register.
    Private Shared Function ProcessorId(ByVal fields As Dictionary(Of String, String)) As String
        If fields.ContainsKey("CPU implementer") Then
            Dim midr As Long = Number(fields("CPU implementer")) << 24 Or Number(fields("CPU variant")) << 20 Or &HF0000L _
                Or Number(fields("CPU part")) << 4 Or Number(fields("CPU revision"))
            Return midr.ToString("X16")
        End If
        Dim family As Integer = CInt(fields("cpu family"))
        Dim model As Integer = CInt(fields("model"))
        Dim eax As Long = CInt(fields("stepping")) Or (model And &HF) << 4 Or Math.Min(family, 15) << 8 _
            Or (model >> 4) << 16 Or Math.Max(family - 15, 0) << 20
        Dim flags As String() = fields("flags").Split(" "c)
        Dim edx As Long = 0
        For bit As Integer = 0 To 31
            If Array.IndexOf(flags, EdxFlags(bit)) >= 0 Then edx = edx Or 1L << bit
        Next
        Return edx.ToString("X8") & eax.ToString("X8")
    End Function

    Private Shared Function Number(ByVal text As String) As Long
        Return If(text.StartsWith("0x"), Convert.ToInt64(text.Substring(2), 16), Long.Parse(text))
    End Function
End Class

Public Class ManagementObjectCollection
    Inherits ReadOnlyCollection(Of ManagementObject)

    Friend Sub New(ByVal instances As IList(Of ManagementObject))
        MyBase.New(instances)
    End Sub
End Class

Public Class ManagementObject
    ' WMI matches property names without regard to case.
    Private ReadOnly values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

    Friend Sub New(ByVal processorId As String)
        values("ProcessorId") = processorId
    End Sub

    Public ReadOnly Property Properties(ByVal name As String) As PropertyData
        Get
            ' Only ProcessorId is held, so any other name throws KeyNotFoundException in this
            ' stub; WMI gives every Win32_Processor property and throws ManagementException for an
            ' unknown name.
            Return New PropertyData(values(name))
        End Get
    End Property
End Class

Public Class PropertyData
    Public ReadOnly Property Value As Object

    Friend Sub New(ByVal value As Object)
        Me.Value = value
    End Sub
End Class
