' Saves a clsSettings object as XML and reads it back, and turns Environment.SpecialFolder names
' into folder paths. Save and Load build the serializer for the same type, so a file written by
' Save loads back with the same property values. Load turns any failure into Nothing, while Save
' and GetSpecialFolder let exceptions reach the caller.
Imports System
Imports System.IO
Imports System.Environment
Imports System.Xml.Serialization

<ComClass(clsManager.ClassId, clsManager.InterfaceId, clsManager.EventsId)> _
Public Class clsManager

#Region "COM GUIDs"
    Public Const ClassId As String = "231FD31B-3D06-4664-A76F-35CA80F61EA3"
    Public Const InterfaceId As String = "55011D1F-AA65-4654-9B22-B5C9123B1FBD"
    Public Const EventsId As String = "00C004DD-5F0D-47E4-A2F6-2980149321D3"
#End Region

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub Save(ByVal Settings As clsSettings, ByVal fileName As String)
         Dim s As XmlSerializer = New XmlSerializer(GetType(clsSettings))
         ' Create a new file stream to write the serialized object to a file
         Dim writer As Stream = File.Open(fileName, FileMode.Create, FileAccess.Write)
         ' FileMode.Create above replaces any existing file's contents; if Serialize throws, Close
         ' is not reached and the exception goes to the caller.
         s.Serialize(writer, Settings)
         writer.Close()
      End Sub

    Public Function Load(ByVal fileName As String) As clsSettings

        Try
            Dim s As XmlSerializer = New XmlSerializer(GetType(clsSettings))
            ' A FileStream is needed to read the XML document.
            Using reader As Stream = File.Open(fileName, FileMode.Open, FileAccess.Read)
                ' Use the Deserialize method to restore the object's state.
                Return CType(s.Deserialize(reader), clsSettings)
            End Using
        Catch ex As Exception
            ' A missing file, unreadable XML or a root element other than clsLicProperty all end
            ' here, so callers must check the result for Nothing.
            Return Nothing
        End Try

    End Function

    Public Function GetSpecialFolder(ByVal folderID As String) As String
        ' folderID must match a SpecialFolder member name exactly, case included, for example
        ' "ApplicationData"; an unknown name makes Enum.Parse throw to the caller.
        Dim folder As Environment.SpecialFolder = _
             [Enum].Parse(GetType(Environment.SpecialFolder), folderID)

        Return Environment.GetFolderPath(folder)
    End Function

End Class
