''' <summary>
''' Drives the page buttons: Button1 moves from page one to page two, and Button2 turns from Cancel
''' into Back and returns to page one.
''' </summary>
Public Class NavigationTests

    <Fact>
    Public Sub NextShowsPageTwoAndBackReturnsToPageOne()
        Using Form As frmMain = Open()
            Form.Button1.PerformClick()
            Assert.True(Form.Page2.Visible And Form.txtPurchaseCode.Visible)
            Assert.False(Form.Page1.Visible)
            Assert.Equal("Back", Form.Button2.Text)
            Form.Button2.PerformClick()
            Assert.True(Form.Page1.Visible)
            Assert.False(Form.Page2.Visible)
            Assert.Equal("Cancel", Form.Button2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CancelEndsTheWizard()
        Using Form As frmMain = Open()
            Form.Button2.PerformClick()
            Assert.False(Form.Visible)
        End Using
        Using Form As frmMain = Open()
            Form.Button1.PerformClick()
            ' On page two, Button3 ends the wizard just as Button2 does on page one.
            Form.Button3.PerformClick()
            Assert.False(Form.Visible)
        End Using
    End Sub

End Class
