Imports System.Diagnostics

Public Class PhoneTests

    ''' <summary>
    ''' The id of the root file system, as stat -f gives it: the volume serial number of drive C.
    ''' </summary>
    Private Shared Function RootFileSystemId() As ULong
        ' stat -f -c %i prints the root file system id in hex; the form's system code is expected
        ' to be this same number.
        Using Stat As Process = Process.Start(New ProcessStartInfo("stat", "-f -c %i /") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return Convert.ToUInt64(Stat.StandardOutput.ReadToEnd().Trim(), 16)
        End Using
    End Function

    <Fact>
    Public Sub ActivateByPhoneShowsThisMachinesSystemCodeAndName()
        Using Form As frmMain = Open()
            Form.Button1.PerformClick()
            ' On page two, Button4 switches to phone activation, which shows subPage2 and disables
            ' Button1.
            Form.Button4.PerformClick()
            Assert.True(Form.subPage2.Visible)
            Assert.StartsWith("System Code:  ", Form.txtSystemCode.Text)
            ' The text after the 14-character prefix "System Code:  " is parsed as hex, so leading
            ' zeros or letter case in either value don't matter.
            Assert.Equal(RootFileSystemId(), Convert.ToUInt64(Form.txtSystemCode.Text.Substring(14), 16))
            Assert.Equal("PC Name:  " & Environment.MachineName, Form.lblPCName.Text)
            Assert.False(Form.Button1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub UnmatchedActivationCodeSavesNoLicence()
        Using Form As frmMain = Open()
            Form.Button1.PerformClick()
            Form.Button4.PerformClick()
            ' Four boxes that match no activation code must raise the error, keep the form on
            ' subPage2 and leave no poly.dll behind.
            Form.Section1.Text = "AAAA" : Form.Section2.Text = "BBBB" : Form.Section3.Text = "CCCC" : Form.Section4.Text = "DDDD"
            Dim Shown = Messages(Sub() Form.Button5.PerformClick())
            Assert.Equal("Activation code error please repeat the process!", Assert.Single(Shown))
            Assert.False(File.Exists(PolyFile))
            Assert.True(Form.subPage2.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub PasteSplitsACodeIntoFourBoxes()
        Using Form As frmMain = Open()
            ' With an empty clipboard, the paste link leaves the boxes empty; a code of four
            ' dashed groups then fills one group per box.
            Clipboard.Clear()
            ClickLink(Form.LinkPaste2)
            Assert.Equal("", Form.Section1.Text)
            Clipboard.SetText("ABCD-EFGH-IJKL-MNOP")
            ClickLink(Form.LinkPaste2)
            Assert.Equal({"ABCD", "EFGH", "IJKL", "MNOP"}, {Form.Section1.Text, Form.Section2.Text, Form.Section3.Text, Form.Section4.Text})
            ' LinkPaste fills the Box1 to Box4 set the same way from the same clipboard text.
            ClickLink(Form.LinkPaste)
            Assert.Equal({"ABCD", "EFGH", "IJKL", "MNOP"}, {Form.Box1.Text, Form.Box2.Text, Form.Box3.Text, Form.Box4.Text})
        End Using
    End Sub

End Class
