' Builds a Base64 SHA-1 digest of a text joined with a salt, and reads machine identifiers through
' WMI: disk model, operating-system serial, the C: volume serial, processor ID and a network
' adapter's MAC address. Each reader runs its own query, shares no state with the others and can
' be called in any order. Each reader catches every exception and returns a string instead of
' throwing, so callers must treat an empty result as "not available".
Imports System.Management
Imports System.Text
Imports System.Security.Cryptography

<ComClass(clsCrypto.ClassId, clsCrypto.InterfaceId, clsCrypto.EventsId)> _
Public Class clsCrypto

#Region "COM GUIDs"
    Public Const ClassId As String = "6629D8CA-2116-464A-A1C6-13224A335DE5"
    Public Const InterfaceId As String = "CF65857B-FD20-4060-A90E-B09521AAE994"
    Public Const EventsId As String = "227C78DA-31D6-46EE-A356-0CD8CD1946E1"
#End Region

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Salt is appended after the text before hashing, so ("abc","x") and ("ab","cx") hash the same
    ''' UTF-8 bytes; the 20-byte SHA-1 digest always encodes to a 28-character Base64 string.
    ''' </summary>
    Public Function Encrypt(ByVal TextToHash As String, ByVal Salt As String) As String
        Dim bytValue(), bytHash() As Byte
        Dim sha As New  SHA1CryptoServiceProvider

        bytValue = Text.Encoding.UTF8.GetBytes(TextToHash & Salt)
        bytHash = sha.ComputeHash(bytValue)
        ' Clear releases the provider's resources once ComputeHash has produced the digest that is
        ' returned below.
        sha.Clear()
        Return Convert.ToBase64String(bytHash)
    End Function
    Public Function getDiskModel() As String
        Dim strResult As String = ""
        Try
            Dim HDModel As Management.ManagementObject
            Dim collectionOfHds As Management.ManagementObjectSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")
            For Each HDModel In collectionOfHds.Get()
                ' The first drive whose Model is non-empty wins; drives with an empty or missing
                ' Model are skipped, and if none qualify or WMI fails the result stays "".
                If HDModel("Model") <> "" Then
                    strResult = HDModel("Model").ToString
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try
        Return strResult
    End Function
    Public Function getOSSerial() As String
        Dim strResult As String = ""
        Try
            Dim OSSerial As Management.ManagementObject
            Dim collectionOfSECNUM As Management.ManagementObjectSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_OperatingSystem")
            For Each OSSerial In collectionOfSECNUM.Get()
                If OSSerial("SerialNumber") <> "" Then
                    strResult = OSSerial("SerialNumber").ToString
                    Exit For
                End If
            Next
        Catch ex As Exception
            ' Unlike the other readers, which return "" on failure, this one returns a fixed
            ' literal when the query throws, so callers cannot detect failure by checking for
            ' emptiness.
            strResult = "999999999012"
        End Try
        Return strResult
    End Function
    Public Function getHDSerial() As String
        Dim strResult As String = ""
        Try
            Dim Disk As String = "C"
            ' Binds directly to the keyed object Win32_LogicalDisk="C:" rather than enumerating,
            ' so a missing drive or property ends in the Catch with no loop involved.
            Dim disk0 As Management.ManagementObject = New ManagementObject("Win32_LogicalDisk=" & Chr(34) + Disk + ":" & Chr(34))
            strResult = disk0("VolumeSerialNumber")
        Catch ex As Exception
        End Try
        Return strResult
    End Function
    Public Function getProcessorID() As String
        Dim strResult As String = ""
        Try
            Dim PrcID As Management.ManagementObject
            Dim collectionOfPrcids As Management.ManagementObjectSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_Processor")
            For Each PrcID In collectionOfPrcids.Get()
                If PrcID("ProcessorId") <> "" Then
                    strResult = PrcID("ProcessorId").ToString
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try
        Return strResult
    End Function
    Public Function getMACID() As String
        Dim strResult As String = ""
        Try
            Dim macid As Management.ManagementObject
            ' Only adapters that match the AdapterTypeId=0 filter are examined.
            Dim collectionOfMacs As Management.ManagementObjectSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_NetworkAdapter WHERE AdapterTypeId=0")
            For Each macid In collectionOfMacs.Get()
                If macid("MACAddress") <> "" Then
                    strResult = macid("MACAddress").ToString
                    Exit For
                Else
                    ' Setting "err" does not stop the loop, so "err" is returned only when every
                    ' matched adapter lacks a MAC; a query that matches no adapters leaves "".
                    strResult = "err"
                End If
            Next
        Catch ex As Exception
        End Try
        Return strResult
    End Function
End Class
