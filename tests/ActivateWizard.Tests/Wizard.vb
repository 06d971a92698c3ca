Imports System.Collections.Generic
Imports System.Reflection

''' <summary>
''' What the tests share: the wizard opened as the program opens it, on its licence folder, and ways
''' to click its links, call its private steps and answer its message boxes.
''' </summary>
Module Wizard

    Public ReadOnly LicFolder As String = getLICPath("Sample Product")
    Public ReadOnly PolyFile As String = Path.Combine(LicFolder, "poly.dll")

    ''' <summary>
    ''' Shows a new frmMain on a licence folder without rs.ini, holding poly.dll only when settings
    ''' are given. The quit that an earlier test's Application.Exit left waiting is taken first.
    ''' </summary>
    Function Open(Optional ByVal settings As clsSettings = Nothing) As frmMain
        Application.DoEvents()
        File.Delete(PolyFile)
        File.Delete(Path.Combine(LicFolder, "rs.ini"))
        If settings IsNot Nothing Then
            Dim MyManager As New clsManager
            MyManager.Save(settings, PolyFile)
        End If
        Dim Form As New frmMain
        Form.Show()
        Return Form
    End Function

    Function Licence(ByVal s2 As String, ByVal s3 As String, ByVal d1 As String) As clsSettings
        Return New clsSettings With {.ProductName = "Sample Product", .S2 = s2, .S3 = s3, .D1 = d1}
    End Function

    ''' <summary>
    ''' Runs action, closing each message box it opens; gives back their texts.
    ''' </summary>
    Function Messages(ByVal action As Action) As List(Of String)
        Dim Texts As New List(Of String)
        Dim Closer As New Timer With {.Interval = 200}
        AddHandler Closer.Tick,
            Sub()
                For Each Box As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
                    If Box.GetType().Name = "MessageBoxForm" Then
                        Texts.Add(CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
                        Box.Close()
                    End If
                Next
            End Sub
        Closer.Start()
        Try
            action()
        Finally
            Closer.Dispose()
        End Try
        Return Texts
    End Function

    Sub ClickLink(ByVal link As LinkLabel)
        CallPrivate(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

    Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim Method As MethodInfo = target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance)
        Return Method.Invoke(target, args)
    End Function

End Module
