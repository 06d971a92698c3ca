''' <summary>
''' These need the licence-server stand-in (stubs/LicenseServer) at the address of app.config's setting.
''' </summary>
Public Class OnlineTests

    <Fact>
    Public Sub EmptyPurchaseCodeIsRequired()
        Using Form As frmMain = Open()
            Form.Button1.PerformClick()
            ' A second Button1 click with the purchase code still empty must put Required! in
            ' Label16.
            Form.Button1.PerformClick()
            Assert.Equal("Required!", Form.Label16.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RefusedPurchaseCodeIsNotFoundAndPageTwoStays()
        Using Form As frmMain = Open()
            Form.Button1.PerformClick()
            Form.txtPurchaseCode.Text = "NO-SUCH-CODE"
            ' The licence server answers LocateCustomer with false, so the form must say so in
            ' Label16, show no message box and stay on page two.
            Dim Shown = Messages(Sub() Form.Button1.PerformClick())
            Assert.Empty(Shown)
            Assert.Equal("Purchase Code Not Found!", Form.Label16.Text)
            Assert.True(Form.Page2.Visible)
            Assert.False(Form.Page3.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ActivatedWorkstationOpensOnPageFourWithThePurchaseCode()
        ' A saved key and purchase code make the wizard open on page four, with Finished on
        ' Button1 and no make-permanent button.
        Using Form As frmMain = Open(Licence("ABCDEFGHIJKLMNOP", "PC-1234", ""))
            Assert.Equal("This workstation is already activated!", Form.Label2.Text)
            Assert.Equal("Purchase Code:  PC-1234", Form.Label6.Text)
            ' With no answer about updates, the expiry reads (no internet).
            Assert.Equal("Software Update Expiration: (no internet)", Form.Label27.Text)
            Assert.Equal("Finished", Form.Button1.Text)
            Assert.False(Form.btnMakePerma.Visible)
            Form.Button1.PerformClick()
            Assert.False(Form.Visible)
        End Using
    End Sub

End Class
