' Stand-in for WMI's System.Management, which this machine lacks: Mono's throws NotImplementedException.
' It holds only the members clsCrypto calls and answers its queries from this machine; a value the
' machine doesn't have comes back as Nothing, as WMI's would.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text.RegularExpressions

Namespace System.Management

    Public Class ManagementObjectSearcher
        Private ReadOnly queryString As String

        Public Sub New(ByVal queryString As String)
            Me.queryString = queryString
        End Sub

        ''' <summary>
        ''' One object for each disk, operating system, processor or network adapter of this machine
        ''' that the query's class names.
        ''' </summary>
        Public Function [Get]() As List(Of ManagementObject)
            Dim Result As New List(Of ManagementObject)
            Select Case Regex.Match(queryString, "FROM\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value.ToLowerInvariant()
                Case "win32_diskdrive"
                    For Each Device As String In Directory.GetDirectories("/sys/block")
                        Result.Add(New ManagementObject("Model", ReadValue(Path.Combine(Device, "device/model"))))
                    Next
                Case "win32_operatingsystem"
                    Result.Add(New ManagementObject("SerialNumber", ReadValue("/etc/machine-id")))
                Case "win32_processor"
                    Result.Add(New ManagementObject("ProcessorId", ProcessorSignature()))
                Case "win32_networkadapter"
                    For Each Adapter As String In Directory.GetDirectories("/sys/class/net")
                        If Path.GetFileName(Adapter) <> "lo" Then
                            Result.Add(New ManagementObject("MACAddress", ReadValue(Path.Combine(Adapter, "address"))?.ToUpperInvariant()))
                        End If
                    Next
            End Select
            Return Result
        End Function

        ''' <summary>
        ''' The processor's signature as CPUID leaf 1 gives it in EAX, from /proc/cpuinfo's family,
        ''' model and stepping.
        ''' </summary>
        Private Shared Function ProcessorSignature() As String
            Dim Info As String = File.ReadAllText("/proc/cpuinfo")
            Dim Family, Model, Stepping As Integer
            If Not (Integer.TryParse(CpuField(Info, "cpu family"), Family) AndAlso Integer.TryParse(CpuField(Info, "model"), Model) _
                    AndAlso Integer.TryParse(CpuField(Info, "stepping"), Stepping)) Then Return Nothing
            Return (Stepping Or (Model And &HF) << 4 Or Math.Min(Family, 15) << 8 Or (Model >> 4) << 16 _
                    Or Math.Max(Family - 15, 0) << 20).ToString("X8")
        End Function

        Private Shared Function CpuField(ByVal info As String, ByVal name As String) As String
            Return Regex.Match(info, "^" & name & "\s*:\s*(\d+)", RegexOptions.Multiline).Groups(1).Value
        End Function

        Private Shared Function ReadValue(ByVal fileName As String) As String
            If Not File.Exists(fileName) Then Return Nothing
            Dim Value As String = File.ReadAllText(fileName).Trim()
            Return If(Value = "", Nothing, Value)
        End Function
    End Class

    Public Class ManagementObject
        Private ReadOnly Properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>
        ''' path names one logical disk, as Win32_LogicalDisk="C:"; its volume serial number is the
        ''' id of the root file system, its two words in the order stat -f prints them.
        ''' </summary>
        Public Sub New(ByVal path As String)
            Dim Fs As Mono.Unix.Native.Statvfs
            If path.StartsWith("Win32_LogicalDisk=", StringComparison.OrdinalIgnoreCase) AndAlso _
                    Mono.Unix.Native.Syscall.statvfs("/", Fs) = 0 Then
                Properties("VolumeSerialNumber") = (Fs.f_fsid << 32 Or Fs.f_fsid >> 32).ToString("X8")
            End If
        End Sub

        Friend Sub New(ByVal name As String, ByVal value As Object)
            Properties(name) = value
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Dim Value As Object = Nothing
                Properties.TryGetValue(propertyName, Value)
                Return Value
            End Get
        End Property
    End Class

End Namespace
