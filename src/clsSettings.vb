' Data holder that clsManager writes to XML and reads back, with root element clsLicProperty and
' each public property stored as a child element of the same name. All fields start as "", so a
' property missing from a loaded file reads as "" rather than Nothing.
Imports System.Xml.Serialization


''' <summary>
''' XmlSerializer does not use this attribute; it relies on the implicit public parameterless
''' constructor and the public read/write properties below.
''' </summary>
<Serializable()> _
<XmlRoot("clsLicProperty")> _
 Public Class clsSettings

#Region "COM GUIDs"
    Public Const ClassId As String = "E60B0885-4B4E-4498-8058-97C1FE5C54E5"
    Public Const InterfaceId As String = "FE2A6C2F-AB32-4AF5-ADC9-906C82850AB9"
    Public Const EventsId As String = "452B7CD4-AC61-46AA-8E92-6B8445937285"
#End Region

    ''' <summary>
    ''' Each backing field starts as "", so a new instance writes every element as empty text
    ''' instead of leaving it out.
    ''' </summary>
    Dim _S1 As String = ""
    Dim _S2 As String = ""
    Dim _S3 As String = ""
    Dim _ProductName As String = ""
    Dim _D1 As String = ""
    Dim _D2 As String = ""
    Dim _ServerAddr As String = ""

    Public Property S1() As String
        Get
            Return _S1
        End Get
        Set(ByVal Value As String)
            _S1 = Value
        End Set
    End Property

    Public Property S2() As String
        Get
            Return _S2
        End Get
        Set(ByVal Value As String)
            _S2 = Value
        End Set
    End Property

    Public Property S3() As String
        Get
            Return _S3
        End Get
        Set(ByVal Value As String)
            _S3 = Value
        End Set
    End Property

    Public Property ProductName() As String
        Get
            Return _ProductName
        End Get
        Set(ByVal Value As String)
            _ProductName = Value
        End Set
    End Property
    Public Property D1() As String
        Get
            Return _D1
        End Get
        Set(ByVal Value As String)
            _D1 = Value
        End Set
    End Property
    Public Property D2() As String
        Get
            Return _D2
        End Get
        Set(ByVal Value As String)
            _D2 = Value
        End Set
    End Property

    ''' <summary>
    ''' A property set to Nothing has its element left out on Save; on Load that field then keeps
    ''' its initial "".
    ''' </summary>
    Public Property ServerAddr() As String
        Get
            Return _ServerAddr
        End Get
        Set(ByVal Value As String)
            _ServerAddr = Value
        End Set
    End Property

End Class
