''' <summary>
''' Edits the licence-server address: Load shows the shared TheServerAddr, and OK writes the text as
''' the whole of rs.ini at gRsIniPath, then updates TheServerAddr and closes.
''' </summary>
Public Class frmSetAddr

    Private Sub frmSetAddr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtServerAddr.Text = TheServerAddr
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'The wizard reads the address from rs.ini's first line
        System.IO.File.WriteAllText(gRsIniPath, txtServerAddr.Text & vbCrLf)
        TheServerAddr = txtServerAddr.Text
        Me.Close()
    End Sub
End Class
