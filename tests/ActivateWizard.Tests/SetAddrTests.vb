''' <summary>
''' Opens frmSetAddr over a wizard and checks that it shows the default address, then saves another
''' address and checks that rs.ini's first line and the wizard's getRemoteServerURL both give it
''' back.
''' </summary>
Public Class SetAddrTests

    <Fact>
    Public Sub OkWritesTheAddressThatTheWizardReadsBack()
        Using Form As frmMain = Open()
            Using Dialog As New frmSetAddr
                Dialog.Show()
                Assert.Equal("http://localhost:8731/WebRegister.asmx", Dialog.txtServerAddr.Text)
                Dialog.txtServerAddr.Text = "http://localhost:9999/WebRegister.asmx"
                Dialog.btnOK.PerformClick()
            End Using
            Assert.Equal("http://localhost:9999/WebRegister.asmx", File.ReadAllLines(gRsIniPath)(0))
            Assert.Equal("http://localhost:9999/WebRegister.asmx", CallPrivate(Form, "getRemoteServerURL"))
        End Using
    End Sub

End Class
