''' <summary>
''' Checks what frmMain makes of a saved licence in poly.dll: the trial days left from D1, the
''' temporary-licence date code and its reverse, and that a bad permanent key is refused and leaves
''' poly.dll untouched.
''' </summary>
Public Class LicenceTests

    Private Shared Function DaysLeftShown(ByVal d1 As String) As String
        Using Form As frmMain = Open(Licence("", "", d1))
            Return Form.lblDaysLeft.Text
        End Using
    End Function

    <Fact>
    Public Sub TrialShowsTheDaysLeftAndNoneWhenPast()
        ' Ten days ahead may show 10 or 9, depending on how the form counts the part of today
        ' already gone; a past date and the unparsable "|" both show 0.
        Assert.Contains(DaysLeftShown(Today.AddDays(10).ToShortDateString()), {"10", "9"})
        Assert.Equal("0", DaysLeftShown(Today.AddDays(-5).ToShortDateString()))
        Assert.Equal("0", DaysLeftShown("|"))
    End Sub

    <Fact>
    Public Sub TemporaryLicenceDatesComeBackFromTheirCode()
        Using Form As frmMain = Open()
            ' Both date steps are private and are reached by reflection; the code must turn back
            ' into the same date.
            Dim Code As String = CStr(CallPrivate(Form, "encryptDate", #1/5/2027#.ToShortDateString()))
            Assert.Equal("ABAFCACH", Code)
            Assert.Equal(#1/5/2027#, CDate(CallPrivate(Form, "DecryptDate", Code)))
        End Using
    End Sub

    <Fact>
    Public Sub MakePermanentRefusesWithoutAValidKey()
        Using Form As frmMain = Open(Licence("ABCDEFGHIJKLMNOP", "PC-1234", ""))
            Dim Saved As String = File.ReadAllText(PolyFile)
            Form.btnMakePerma.Visible = True
            Form.btnMakePerma.PerformClick()
            ' Empty boxes are rejected as an invalid key, while four filled boxes that match
            ' nothing give the activation error.
            Assert.Equal("Please enter a valid licenase key!", Assert.Single(Messages(Sub() Form.btnGO.PerformClick())))
            Form.Box1.Text = "AAAA" : Form.Box2.Text = "BBBB" : Form.Box3.Text = "CCCC" : Form.Box4.Text = "DDDD"
            Assert.Equal("Activation code error please repeat the process!", Assert.Single(Messages(Sub() Form.btnGO.PerformClick())))
            Assert.False(Form.Label29.Visible)
            Assert.Empty(Messages(Sub() Form.Button7.PerformClick()))
            Assert.False(Form.Label29.Visible)
            ' poly.dll must be unchanged after both refusals, and the make-permanent button must
            ' still be offered.
            Assert.Equal(Saved, File.ReadAllText(PolyFile))
            Assert.True(Form.btnMakePerma.Visible)
        End Using
    End Sub

End Class
