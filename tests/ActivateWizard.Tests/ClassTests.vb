Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' The classes that other programs use: clsManager and clsCrypto.
''' </summary>
Public Class ClassTests

    <Fact>
    Public Sub SaveThenLoadGivesBackEverySetting()
        Dim MyManager As New clsManager
        Dim FileName As String = Path.GetTempFileName()
        ' Save must write an XML document whose root element is clsLicProperty, and Load must give
        ' back every one of the seven fields.
        MyManager.Save(New clsSettings With {.S1 = "1", .S2 = "2", .S3 = "3", .ProductName = "P", .D1 = "d1", .D2 = "d2", .ServerAddr = "addr"}, FileName)
        Assert.Equal("clsLicProperty", Xml.Linq.XDocument.Load(FileName).Root.Name.LocalName)
        Dim Loaded As clsSettings = MyManager.Load(FileName)
        Assert.Equal({"1", "2", "3", "P", "d1", "d2", "addr"}, {Loaded.S1, Loaded.S2, Loaded.S3, Loaded.ProductName, Loaded.D1, Loaded.D2, Loaded.ServerAddr})
        ' A truncated document makes Load return Nothing rather than throw, and saving over it
        ' makes the file readable again.
        File.WriteAllText(FileName, "<clsLicProperty><S1>")
        Assert.Null(MyManager.Load(FileName))
        MyManager.Save(New clsSettings With {.S2 = "again"}, FileName)
        Assert.Equal("again", MyManager.Load(FileName).S2)
        ' A missing file also makes Load return Nothing.
        File.Delete(FileName)
        Assert.Null(MyManager.Load(FileName))
    End Sub

    <Fact>
    Public Sub SpecialFolderIsTheNamedOne()
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), New clsManager().GetSpecialFolder("ApplicationData"))
    End Sub

    <Fact>
    Public Sub EncryptIsBase64OfSha1OfTextThenSalt()
        Dim MyCrypto As New clsCrypto
        Dim Hash As String = MyCrypto.Encrypt("text", "salt")
        ' The expected value is SHA-1 over the UTF-8 bytes of text followed by salt, so swapping
        ' the arguments changes it; the 20-byte digest takes 7 Base64 groups of 4, which is 28
        ' characters.
        Assert.Equal(Convert.ToBase64String(SHA1.Create().ComputeHash(Encoding.UTF8.GetBytes("textsalt"))), Hash)
        Assert.Equal(28, Hash.Length)
        Assert.NotEqual(Hash, MyCrypto.Encrypt("salt", "text"))
    End Sub

    <Fact>
    Public Sub MacIdIsAnAddressOfThisMachine()
        Dim Addresses As New Collections.Generic.List(Of String)
        For Each Adapter As String In Directory.GetDirectories("/sys/class/net")
            If Path.GetFileName(Adapter) <> "lo" Then Addresses.Add(File.ReadAllText(Path.Combine(Adapter, "address")).Trim().ToUpperInvariant())
        Next
        ' getMACID must give the upper-cased address of some adapter other than lo; with no such
        ' adapter, only an empty string passes.
        Assert.Contains(New clsCrypto().getMACID(), If(Addresses.Count = 0, {""}, Addresses.ToArray()))
    End Sub

End Class
