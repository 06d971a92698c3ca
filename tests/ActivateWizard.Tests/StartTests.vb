Imports System.Collections.Generic

Public Class StartTests

    ''' <summary>
    ''' Opens the wizard while fileName is missing beside the program; gives back the messages it showed.
    ''' </summary>
    Private Shared Function OpenWithout(ByVal fileName As String, ByRef form As frmMain) As List(Of String)
        Dim Missing As String = Path.Combine(Application.StartupPath, fileName)
        Dim Opened As frmMain = Nothing
        ' The file is renamed rather than deleted, and Finally moves it back even when opening
        ' throws, so later tests still find it.
        File.Move(Missing, Missing & ".away")
        Try
            OpenWithout = Messages(Sub() Opened = Open())
        Finally
            File.Move(Missing & ".away", Missing)
            ' form gets whatever Open returned, which is Nothing if Open threw.
            form = Opened
        End Try
    End Function

    <Fact>
    Public Sub OpensOnPageOneWithTheProductAndTheLicenceFolder()
        Using Form As frmMain = Open()
            Assert.True(Form.Page1.Visible)
            Assert.False(Form.Page2.Visible Or Form.Page3.Visible Or Form.Page4.Visible)
            Assert.Equal("Sample Product", Form.Page1_ProgName.Text)
            Assert.Equal("Demo Days Left:", Form.Label5.Text)
            Assert.False(Form.Label27.Visible)
            ' The window title must end with the licence folder in parentheses.
            Assert.EndsWith("(" & LicFolder & ")", Form.Text)
            ' With no argument, the licence folder is the product's name under the user's
            ' application data, as getLICPath builds it.
            Assert.Equal(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Sample Product"), LicFolder)
        End Using
    End Sub

    ''' <summary>
    ''' Started as a product starts it, with the licence folder quoted: the window's title (xwininfo) names the folder.
    ''' </summary>
    <Fact>
    Public Sub QuotedLicenceFolderIsTheFolder()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "Licence Folder")
        Dim Shown As Boolean
        ' The wizard runs as its own mono process with the quoted folder as its one argument,
        ' because Command() in this test process is empty.
        Dim Start As New ProcessStartInfo("mono", """" & Path.Combine(Application.StartupPath, "ActivateWizard.exe") & """ """ & Folder & """") With {.UseShellExecute = False}
        Using Wizard As Process = Process.Start(Start)
            ' Looks through the X window tree up to 50 times, 200 ms apart (about ten seconds),
            ' for a title that names the folder; the wizard is killed whether or not it is found.
            For Tries As Integer = 1 To 50
                Using Windows As Process = Process.Start(New ProcessStartInfo("xwininfo", "-root -tree") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Shown = Windows.StandardOutput.ReadToEnd().Contains("""Activation Wizard (" & Folder & ")""")
                End Using
                If Shown Then Exit For
                Threading.Thread.Sleep(200)
            Next
            Wizard.Kill()
        End Using
        Assert.True(Shown)
    End Sub

    <Fact>
    Public Sub UnreadableRsIniShowsAMessageAndFinished()
        Dim Form As frmMain = Nothing
        Dim Shown As List(Of String) = OpenWithout("rs.ini", Form)
        Using Form
            ' Without rs.ini exactly one message appears and the wizard stays open, with Button1
            ' reading Finished and Button2 disabled.
            Assert.StartsWith("The required file rs.ini could not be read.", Assert.Single(Shown))
            Assert.Equal("Finished", Form.Button1.Text)
            Assert.False(Form.Button2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub MissingPdIniShowsAMessageAndEnds()
        Dim Form As frmMain = Nothing
        Dim Shown As List(Of String) = OpenWithout("pd.ini", Form)
        ' Without pd.ini two messages appear in this order and the wizard disposes itself, so Form
        ' needs no Using.
        Assert.StartsWith("The required file pd.ini could not be read.", Shown(0))
        Assert.Equal("Activate Wizard failed to launch check your application configurations.", Shown(1))
        Assert.True(Form.IsDisposed)
    End Sub

End Class
