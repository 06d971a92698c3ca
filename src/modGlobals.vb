Imports System.IO

Module modGlobals

    Public gCommandParams As String 'The licence folder
    Public gPolyPath As String
    Public gRsIniPath As String
    Public TheServerAddr As String

    ''' <summary>
    ''' The product's licence folder: a folder named after the product under the user's application
    ''' data, made when missing. Empty when pd.ini could not give the product's name.
    ''' </summary>
    Public Function getLICPath(ByVal productName As String) As String
        If productName = "err" Then
            Return ""
        End If
        Dim MyManager As New clsManager
        getLICPath = Path.Combine(MyManager.GetSpecialFolder("ApplicationData"), productName)
        Directory.CreateDirectory(getLICPath)
    End Function

End Module
