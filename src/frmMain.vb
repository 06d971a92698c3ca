Option Explicit On
Imports System.IO.Path

Public Class frmMain

    ''' <summary>
    ''' Page number 1 to 4 that the Next and Back handlers switch on; 4 is the final state, where
    ''' Next exits the application.
    ''' </summary>
    Dim CurrentPage As Integer
    ''' <summary>
    ''' Read from pd.ini during Load; it is sent to the web service and mixed into every locally
    ''' derived key, so it must be set before any key is computed.
    ''' </summary>
    Dim TheProductName As String
    ''' <summary>
    ''' The 16-character key that SaveRegInfoLocal writes to S2; it is set by ProcessActivation,
    ''' Button5, Button7 and btnGO before each save.
    ''' </summary>
    Dim TheBigKey As String
    ''' <summary>
    ''' Zero means a permanent license, and SaveRegInfoLocal then clears both dates; any other value
    ''' is added to today to get the stored expiry.
    ''' </summary>
    Dim TempDaysToUse As Double
    ''' <summary>
    ''' Filled only when Load finds an existing activation, and used by Button7 to ask the server
    ''' for the current status.
    ''' </summary>
    Dim thePurchaseCode As String

    ''' <summary>
    ''' Button2 acts as Cancel on page 1 and as Back afterwards; its caption decides which.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Button2.Text = "Cancel" Then
            Application.Exit()
            Exit Sub
        End If
        Select Case CurrentPage
            ' Going back to page 1 restores the first-page state: the Cancel caption, the hidden
            ' Button3 and the hidden phone sub-panel.
            Case 2
                Page1.Visible = True
                Page2.Visible = False
                Page3.Visible = False
                subPage2.Visible = False
                Label9.Visible = True
                Button2.Text = "Cancel"
                Button3.Visible = False
                Button1.Enabled = True
                CurrentPage = 1
            Case 3
                Page1.Visible = False
                Page2.Visible = True
                Page3.Visible = False
                ' Next is re-enabled because page 3 disables it when no licenses remain.
                Button1.Enabled = True
                CurrentPage = 2
            Case 4
                Page1.Visible = False
                Page2.Visible = False
                Page3.Visible = True
                Page4.Visible = False
                Button1.Enabled = True
                CurrentPage = 3
        End Select
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim LicValid As String
        Dim MySettings As clsSettings
        Dim ExpDate As String
        Dim MyFile As System.IO.FileInfo
        Dim LiDate As Date
        Dim liDays As Integer

        ' The quoted command-line argument is the folder that holds poly.dll and rs.ini. When
        ' there is none, the stored path for this product is used instead.
        gCommandParams = Command().Trim(""""c)
        If gCommandParams = "" Then
            gCommandParams = getLICPath(getProductName)
        End If
        ' With no folder at all nothing can be read or saved, so the form is disposed and the
        ' application exits.
        If gCommandParams = "" Then
            MsgBox("Activate Wizard failed to launch check your application configurations.")
            Me.Dispose()
            Application.Exit()
            Exit Sub
        End If
        ' poly.dll is the settings file that clsManager loads and saves.
        gPolyPath = Combine(gCommandParams, "poly.dll")
        gRsIniPath = Combine(gCommandParams, "rs.ini")

        Dim MyManager As New clsManager

        MyFile = New System.IO.FileInfo(gPolyPath)

        ' Runs before any early exit, so the pages are always stacked and sized even when the
        ' wizard stops at once.
        Init_frmMain()
        TheServerAddr = getRemoteServerURL()
        ' An unreadable rs.ini leaves page 1 showing but sets CurrentPage to 4 with only Button1
        ' active, so the next click exits.
        If TheServerAddr = "err" Then
            Button3.Enabled = False
            Button2.Enabled = False
            Button1.Text = "Finished"
            CurrentPage = 4
            Exit Sub
        End If

        TheProductName = getProductName()
        ' getProductName has already shown the error message, so the application just quits.
        If TheProductName = "err" Then
            Application.Exit()
            Exit Sub
        End If
        Page1_ProgName.Text = TheProductName
        Page2_ProgName.Text = TheProductName
        Page3_ProgName.Text = TheProductName
        Page4_ProgName.Text = TheProductName

        lblCompName.Text = System.Windows.Forms.SystemInformation.ComputerName


        If MyFile.Exists = True Then
            MySettings = MyManager.Load(gPolyPath)
            ' An empty S2 means no key is stored yet, so the wizard starts at page 1 and shows the
            ' days left from D1.
            If MySettings.S2 = "" Then
                Label6.Visible = False
                Label27.Visible = False
                Label9.Visible = True
                ' D1 of "|" is taken as today, which gives 0 days; any other value is converted to
                ' a date implicitly.
                If MySettings.D1 = "|" Then
                    LiDate = Today
                Else
                    LiDate = MySettings.D1
                End If
                ' DateDiff counts whole days from now to the date; a date 10 days ahead shows 10,
                ' and a past date would go negative, so it is shown as 0.
                liDays = DateDiff(DateInterval.Day, Now, LiDate)
                If liDays < 0 Then
                    lblDaysLeft.Text = 0
                Else
                    lblDaysLeft.Text = DateDiff(DateInterval.Day, Now, LiDate)
                End If
                CurrentPage = 1
            Else
                Label2.Font = New Font("Arial", 14)
                Label2.ForeColor = Color.DarkBlue
                Label2.Text = "This workstation is already activated!"
                Label5.Visible = False
                lblDaysLeft.Visible = False
                LinkLabel1.Visible = False
                Label6.Visible = True
                ' The stored purchase code is copied into txtPurchaseCode because getExpireDate
                ' and Button7 read it from that text box.
                Label6.Text = "Purchase Code:  " & MySettings.S3
                thePurchaseCode = MySettings.S3
                txtPurchaseCode.Text = MySettings.S3
                Label27.Visible = True
                ExpDate = getExpireDate()
                If ExpDate = "err" Then
                    Label27.Text = "Software Update Expiration: (no internet)"
                Else
                    Label27.Text = "Software Update Expiration: " & ExpDate
                End If

                'Run the temp checker to see if it's temp or permanent
                LicValid = DetectTemp(MySettings.S2)
                ' A stored key equal to this machine's temporary key counts as temporary. That
                ' reveals the make-permanent button and shows the days left, using D1 decoded from
                ' its letter form by DecryptDate.
                If LicValid = "T" Then
                    btnMakePerma.Visible = True
                    Label28.Visible = True
                    Label5.Visible = True
                    Label5.Text = "Temp Days Left:"
                    LiDate = DecryptDate(MySettings.D1)
                    lblDaysLeft.Visible = True
                    lblDaysLeft.Text = DateDiff(DateInterval.Day, Now, LiDate)
                End If

                ' An activated machine always ends on page 4 with Back and Cancel disabled, so
                ' Next only closes the wizard.
                Button3.Enabled = False
                Button2.Enabled = False
                Button1.Text = "Finished"
                CurrentPage = 4
            End If
        Else
            ' No settings file means a fresh machine, shown with 0 days left.
            Label6.Visible = False
            Label27.Visible = False
            Label9.Visible = True
            lblDaysLeft.Text = 0
            CurrentPage = 1
        End If

        ' Each picture box image is copied into a Bitmap, and the colour of pixel (1,1) becomes
        ' transparent, so that corner colour is treated as the background; each box must hold an
        ' image at this point.
        Dim myImage As New Bitmap(Me.PictureBox1.Image)
        myImage.MakeTransparent(myImage.GetPixel(1, 1))
        PictureBox1.Image = myImage

        Dim myImage2 As New Bitmap(Me.PictureBox2.Image)
        myImage2.MakeTransparent(myImage2.GetPixel(1, 1))
        PictureBox2.Image = myImage2

        Dim myImage3 As New Bitmap(Me.PictureBox3.Image)
        myImage3.MakeTransparent(myImage3.GetPixel(1, 1))
        PictureBox3.Image = myImage3

        Dim myImage4 As New Bitmap(Me.PictureBox4.Image)
        myImage4.MakeTransparent(myImage4.GetPixel(1, 1))
        PictureBox4.Image = myImage4

        MySettings = Nothing
        MyManager = Nothing

        ' The title shows which folder the wizard is working on.
        Me.Text = Me.Text & " (" & gCommandParams & ")"
    End Sub

    Private Sub Init_frmMain()
        'The pages lie apart on the design surface: stack them at the top left, page 1 on show
        For Each Page As Panel In New Panel() {Page1, Page2, Page3, Page4}
            Page.Location = New Point(0, 0)
            Page.Visible = Page Is Page1
        Next
        ' The client area matches the page width and ends 5 pixels below Button1, which sits under
        ' the stacked pages.
        Me.ClientSize = New Size(Page1.Width, Button1.Bottom + 5)
    End Sub

    ''' <summary>
    ''' Button1 is Next; CurrentPage selects the step, and each step sets the page that the next
    ''' click handles.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Select Case CurrentPage
            Case 1 'Page one is active
                Page1.Visible = False
                Page2.Visible = True
                Page3.Visible = False
                Page4.Visible = False
                Label9.Visible = False
                Button2.Text = "Back"
                Button3.Visible = True
                CurrentPage = 2
                ' Refresh paints page 2 before the purchase-code controls are shown and focused.
                Me.Refresh()
                Label10.Visible = True
                txtPurchaseCode.Visible = True
                Button4.Visible = True
                Label15.Visible = True
                Label14.Visible = True
                Label16.Visible = True
                txtPurchaseCode.Focus()

                'Here we're activating with the purchase code
                'It's in page 2

            Case 2 'Page two is active

                ' Refresh forces "Searching..." onto the screen before the web calls block the UI
                ' thread.
                Label16.Text = "Searching..."
                Me.Refresh()

                If txtPurchaseCode.Text = "" Then
                    Label16.Text = "Required!"
                    Exit Sub
                Else
                    Cursor = Cursors.WaitCursor
                    ' The two server checks run in order, code exists and then code fits this
                    ' product; either failure resets the cursor and stays on page 2.
                    If CheckForPurchaseCode() = False Then
                        Label16.Text = "Purchase Code Not Found!"
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                    If CheckForValidProduct() = False Then
                        Label16.Text = "Purchase Code not registered for this product!"
                        Cursor = Cursors.Default
                        Exit Sub
                    Else
                        Cursor = Cursors.Default
                        Label16.Text = ""
                        lblCustomerName.Text = getCustomerName()

                        ' Used is derived from the two server counts; for example, 10 purchased
                        ' with 3 remaining shows 7 used.
                        Dim purchValue As Integer = LicPurchased()
                        Dim targetValue As Integer = LicRemain()
                        lblPurchased.Text = purchValue
                        lblUsed.Text = purchValue - targetValue
                        lblRemain.Text = targetValue
                        lblExpire.Text = getExpireDate()

                        Page1.Visible = False
                        Page2.Visible = False
                        Page3.Visible = True
                        Page4.Visible = False

                        ' With no license remaining, Next is disabled so activation cannot start;
                        ' Back re-enables it.
                        If targetValue > 0 Then
                            lblActivateMessage.Text = "Click Next to Activate"
                        Else
                            'No more licenses remaining!
                            lblActivateMessage.Text = "No License Remaining. Contact Vendor to Purchase."
                            Button1.Enabled = False
                        End If

                        CurrentPage = 3

                    End If
                End If

            Case 3 'Page three is active
                ' Page 4 is shown before the activation call, and its labels are then changed to
                ' the error text if activation fails.
                Page1.Visible = False
                Page2.Visible = False
                Page3.Visible = False
                Page4.Visible = True

                Dim RetVal As String

                ' Any result other than "err" leads to saving the key and dates locally.
                RetVal = ProcessActivation()
                If RetVal = "err" Then
                    Label17.Text = "An error occured while activating."
                    Label35.Text = "Please contact the vendor or try again."
                Else
                    SaveRegInfoLocal()
                End If

                ' Success or failure, the wizard ends on page 4 with only Finished available.
                Button2.Enabled = False
                Button3.Enabled = False
                Button1.Text = "Finished"
                Label17.Visible = True
                Label35.Visible = True
                CurrentPage = 4
            Case 4
                Application.Exit()
        End Select

    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' A web-service exception is shown as a connection error and treated as not found, so the
    ''' caller also shows its own failure text.
    ''' </summary>
    Private Function CheckForValidProduct() As Boolean
        Dim MyWeb As New WebRegister.WebRegister
        Dim WasFound As Boolean

        Try
            WasFound = MyWeb.IsProductValid(txtPurchaseCode.Text, TheProductName)
        Catch ex As Exception
            MsgBox("Connection to the Seltanor Activation server can not be estibished.", MsgBoxStyle.Critical, "Activation Wizard")
            WasFound = False
        End Try


        Return WasFound
    End Function

    ''' <summary>
    ''' The same error handling as CheckForValidProduct: any exception is reported and counted as a
    ''' code that was not found.
    ''' </summary>
    Private Function CheckForPurchaseCode() As Boolean
        Dim MyWeb As New WebRegister.WebRegister
        Dim WasFound As Boolean
        Try
            WasFound = MyWeb.LocateCustomer(txtPurchaseCode.Text)
        Catch ex As Exception
            MsgBox("Connection to the Seltanor Activation server can not be estibished.", MsgBoxStyle.Critical, "Activation Wizard")
            WasFound = False

        End Try


        Return WasFound
    End Function
    ''' <summary>
    ''' Asks the service for the customer name that belongs to the typed purchase code.
    ''' </summary>
    Private Function getCustomerName() As String
        Dim MyWeb As New WebRegister.WebRegister
        Dim RetVal As String

        RetVal = MyWeb.CustomerName(txtPurchaseCode.Text)

        Return RetVal
    End Function
    ''' <summary>
    ''' "err" is the failure sentinel; Load shows it as "(no internet)", while page 3 shows it as it
    ''' is.
    ''' </summary>
    Private Function getExpireDate() As String
        Dim MyWeb As New WebRegister.WebRegister
        Dim RetVal As String
        Try
            RetVal = MyWeb.GetExpiration(txtPurchaseCode.Text)
        Catch ex As Exception
            RetVal = "err"
        End Try


        Return RetVal
    End Function

    ''' <summary>
    ''' Number of licenses bought under the typed purchase code, as the service reports it.
    ''' </summary>
    Private Function LicPurchased() As Integer
        Dim MyWeb As New WebRegister.WebRegister
        Dim RetVal As Integer

        RetVal = MyWeb.LicensePurchased(txtPurchaseCode.Text)

        Return RetVal
    End Function


    ''' <summary>
    ''' Number of licenses still free under the typed purchase code; zero blocks activation on page
    ''' 3.
    ''' </summary>
    Private Function LicRemain() As Integer
        Dim MyWeb As New WebRegister.WebRegister
        Dim RetVal As Integer

        RetVal = MyWeb.LicenseRemaining(txtPurchaseCode.Text)

        Return RetVal
    End Function


    ''' <summary>
    ''' Registers this machine online. The server status decides the flow: "T" and "P" record the
    ''' registration, and only an "ok" reply leads to fetching the key from Register_T or Register.
    ''' "X" gives "err".
    ''' </summary>
    Private Function ProcessActivation() As String
        Dim MyWeb As New WebRegister.WebRegister
        Dim MyCrypto As New clsCrypto
        Dim OSCode As String
        Dim TheBigCode As String
        Dim CurStatus As String
        Dim BigKey As String
        Dim tReturnValue As String = ""

        ' The machine code is the trimmed hard-disk serial, or, when that is empty, the OS serial
        ' minus its first 10 characters. Every method derives it the same way, so keys computed in
        ' different places match.
        OSCode = Trim(MyCrypto.getHDSerial())
        If OSCode = "" Then
            OSCode = Mid(MyCrypto.getOSSerial, 11)
        End If

        CurStatus = MyWeb.CheckStatus(txtPurchaseCode.Text)

        Select Case CurStatus
            Case "T"
                'Poly temp license

                TempDaysToUse = MyWeb.HowManyTempDays(txtPurchaseCode.Text)
                BigKey = MyWeb.SaveRegistationInfo(txtPurchaseCode.Text, System.Windows.Forms.SystemInformation.ComputerName, OSCode, "T")
                If BigKey = "ok" Then
                    TheBigCode = MyWeb.Register_T(OSCode, TheProductName) 'This will generate the temp license
                    ' Key normalization shared by every key source: the first 16 characters,
                    ' upper-cased, then "/" to Z, "\" to A and "+" to P. For example, "a+b/c\d"
                    ' becomes "APBZCAD". Substring throws if the reply is shorter than 16
                    ' characters.
                    TheBigKey = TheBigCode.Substring(0, 16)
                    TheBigKey = TheBigKey.ToUpper
                    TheBigKey = TheBigKey.Replace("/", "Z")
                    TheBigKey = TheBigKey.Replace("\", "A")
                    TheBigKey = TheBigKey.Replace("+", "P")
                    tReturnValue = "ok"
                Else
                    tReturnValue = "err"
                End If
            Case "P"
                'Poly perma license

                TempDaysToUse = 0
                BigKey = MyWeb.SaveRegistationInfo(txtPurchaseCode.Text, System.Windows.Forms.SystemInformation.ComputerName, OSCode, "P")

                If BigKey = "ok" Then
                    TheBigCode = MyWeb.Register(OSCode, TheProductName)
                    TheBigKey = TheBigCode.Substring(0, 16)
                    TheBigKey = TheBigKey.ToUpper
                    TheBigKey = TheBigKey.Replace("/", "Z")
                    TheBigKey = TheBigKey.Replace("\", "A")
                    TheBigKey = TheBigKey.Replace("+", "P")
                    tReturnValue = "ok"
                Else
                    tReturnValue = "err"
                End If
            Case "X"
                tReturnValue = "err"
        End Select

        Return tReturnValue

    End Function

    ''' <summary>
    ''' Builds the settings from form state and saves them to gPolyPath: S1 holds the machine code,
    ''' S2 TheBigKey and S3 the purchase code from txtPurchaseCode, so every caller sets those
    ''' first.
    ''' </summary>
    Private Sub SaveRegInfoLocal()
        Dim MyManager As New clsManager
        Dim MySettings As New clsSettings
        Dim MyCrypto As New clsCrypto
        Dim OSCode As String
        Dim MyEncyptedDate As String
        OSCode = Trim(MyCrypto.getHDSerial())
        If OSCode = "" Then
            OSCode = Mid(MyCrypto.getOSSerial, 11)
        End If

        MySettings.ProductName = TheProductName
        MySettings.S1 = OSCode
        MySettings.S2 = TheBigKey
        MySettings.S3 = txtPurchaseCode.Text
        ' When temporary, D1 holds the expiry in letter form and D2 today's short date; when
        ' permanent, both are empty.
        If TempDaysToUse = 0 Then
            MySettings.D1 = ""
            MySettings.D2 = ""
        Else
            MyEncyptedDate = encryptDate(Today.AddDays(TempDaysToUse))
            MySettings.D1 = MyEncyptedDate
            MySettings.D2 = Today.ToShortDateString
        End If

        MySettings.ServerAddr = TheServerAddr
        MyManager.Save(MySettings, gPolyPath)

        MySettings = Nothing
        MyManager = Nothing
    End Sub

    ''' <summary>
    ''' Parses the string back into a Date, formats it as MMddyyyy, always eight digits, and swaps
    ''' each digit for the letter at that index in MyArray, 0 to A through 9 to J; month 12, for
    ''' example, becomes "BC".
    ''' </summary>
    Private Function encryptDate(ByVal Thedate As String) As String
        Dim MyCode As String = ""
        Dim MyArray(9) As String
        Dim DateToEncrypt As Date
        Dim strDateToEncrypt As String
        MyArray(0) = "A"
        MyArray(1) = "B"
        MyArray(2) = "C"
        MyArray(3) = "D"
        MyArray(4) = "E"
        MyArray(5) = "F"
        MyArray(6) = "G"
        MyArray(7) = "H"
        MyArray(8) = "I"
        MyArray(9) = "J"

        DateToEncrypt = Thedate
        strDateToEncrypt = DateToEncrypt.ToString("MMddyyyy")

        For i As Integer = 1 To Len(strDateToEncrypt)
            ' Mid returns a one-digit string, which is converted implicitly to the array index.
            MyCode += MyArray(Mid(strDateToEncrypt, i, 1))
        Next
        Return MyCode
    End Function

    ''' <summary>
    ''' Reverses encryptDate: letters A to J become digits 0 to 9, and any other character is
    ''' skipped.
    ''' </summary>
    Private Function DecryptDate(ByVal Thedate As String) As String
        Dim MyArray(9) As String
        Dim MyCode As String = ""
        Dim ReturnedDate As String

        MyArray(0) = "A"
        MyArray(1) = "B"
        MyArray(2) = "C"
        MyArray(3) = "D"
        MyArray(4) = "E"
        MyArray(5) = "F"
        MyArray(6) = "G"
        MyArray(7) = "H"
        MyArray(8) = "I"
        MyArray(9) = "J"

        For i As Integer = 1 To Len(Thedate)
            Select Case Mid(Thedate, i, 1)
                Case "A"
                    MyCode += "0"
                Case "B"
                    MyCode += "1"
                Case "C"
                    MyCode += "2"
                Case "D"
                    MyCode += "3"
                Case "E"
                    MyCode += "4"
                Case "F"
                    MyCode += "5"
                Case "G"
                    MyCode += "6"
                Case "H"
                    MyCode += "7"
                Case "I"
                    MyCode += "8"
                Case "J"
                    MyCode += "9"
            End Select
        Next
        ' encryptDate always writes eight letters, so its output takes case 8 and gives
        ' MM/dd/yyyy; any length other than 6, 7 or 8 is returned without slashes.
        Select Case Len(MyCode)
            Case 6 'Single digit month and single digit day
                MyCode = Mid(MyCode, 1, 1) & "/" & Mid(MyCode, 2, 1) & "/" & Mid(MyCode, 3, 4)
            Case 7 'Single digit month but double digit day
                MyCode = Mid(MyCode, 1, 1) & "/" & Mid(MyCode, 2, 2) & "/" & Mid(MyCode, 4, 4)
            Case 8 'Double digit month and double digit day
                MyCode = Mid(MyCode, 1, 2) & "/" & Mid(MyCode, 3, 2) & "/" & Mid(MyCode, 5, 4)
        End Select


        ReturnedDate = MyCode


        Return ReturnedDate
    End Function

    ''' <summary>
    ''' The first line of rs.ini is the server address. The copy in the command folder wins, and the
    ''' one beside the executable is the fallback; a read failure shows a message and returns "err".
    ''' </summary>
    Private Function getRemoteServerURL() As String
        Dim MyFileStream As System.IO.StreamReader
        Dim RetVal As String
        Dim theIniFile As String
        Try
            theIniFile = gRsIniPath
            If Not System.IO.File.Exists(theIniFile) Then
                theIniFile = Application.StartupPath & "\rs.ini"
            End If

            MyFileStream = New System.IO.StreamReader(theIniFile)
            RetVal = MyFileStream.ReadLine()
            MyFileStream.Close()
            Return RetVal
        Catch ex As Exception
            MsgBox("The required file rs.ini could not be read." & vbCr & vbCr & ex.Message, MsgBoxStyle.Critical, "Activation Wizard")
            RetVal = "err"
            Return RetVal
        End Try
    End Function

    ''' <summary>
    ''' The first line of pd.ini beside the executable is the product name; a read failure shows a
    ''' message and returns "err".
    ''' </summary>
    Private Function getProductName() As String
        Dim MyFileStream As System.IO.StreamReader
        Dim RetVal As String
        Try
            MyFileStream = New System.IO.StreamReader(Application.StartupPath & "\pd.ini") 'Name of the program
            RetVal = MyFileStream.ReadLine()
            MyFileStream.Close()
            Return RetVal
        Catch ex As Exception
            MsgBox("The required file pd.ini could not be read." & vbCr & vbCr & ex.Message, MsgBoxStyle.Critical, "Activation Wizard")
            RetVal = "err"
            Return RetVal
        End Try
    End Function
    ''' <summary>
    ''' Opens frmSetAddr modally, and Activate runs only after it closes.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim MyForm As New frmSetAddr
        MyForm.ShowDialog()
        MyForm.Activate()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim MyCrypto As New clsCrypto
        Dim sCode As String
        Cursor = Cursors.WaitCursor

        subPage2.Visible = True
        'Current status of page two will be activate by phone so we need to
        'hide purchase code stuff and show sys code and make visible the 
        'phone activate button and a few other label more.
        sCode = Trim(MyCrypto.getHDSerial())
        If sCode = "" Then
            sCode = Mid(MyCrypto.getOSSerial, 11)
        End If
        txtSystemCode.Text = "System Code:  " & sCode
        lblPCName.Text = "PC Name:  " & SystemInformation.ComputerName
        MyCrypto = Nothing
        Label10.Visible = False
        txtPurchaseCode.Visible = False
        Button4.Visible = False
        Label15.Visible = False
        Label14.Visible = False
        Label16.Visible = False
        ' Next is disabled on the phone path; that path completes through Button5 instead.
        Button1.Enabled = False
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Phone activation derives the permanent and temporary keys locally, by encrypting machine
    ''' code plus product name under two fixed key strings with the shared normalization, and
    ''' compares them with the four typed sections.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim MyCrypto As New clsCrypto
        Dim OSCode As String = Trim(MyCrypto.getHDSerial())
        Dim BigCode As String
        Dim TempBig As String
        If OSCode = "" Then
            OSCode = Mid(MyCrypto.getOSSerial, 11)
        End If
        Dim KeyToUse As String
        'Use the Get Key function to generate the permanent license for both perma and temp lics
        KeyToUse = MyCrypto.Encrypt(OSCode + TheProductName, "YOUR_PERMANENT_LICENSE_KEY")
        BigCode = KeyToUse.Substring(0, 16)
        BigCode = BigCode.ToUpper
        BigCode = BigCode.Replace("/", "Z")
        BigCode = BigCode.Replace("\", "A")
        BigCode = BigCode.Replace("+", "P")
        'Next we use the Get Key fuction one more time to generate the temp license
        'This only applies if the license is temp however the call still gets made
        KeyToUse = MyCrypto.Encrypt(OSCode + TheProductName, "YOUR_TEMP_LICENSE_KEY")
        TempBig = KeyToUse.Substring(0, 16)
        TempBig = TempBig.ToUpper
        TempBig = TempBig.Replace("/", "Z")
        TempBig = TempBig.Replace("\", "A")
        TempBig = TempBig.Replace("+", "P")

        Dim TypedInBigKey As String = Section1.Text & Section2.Text & Section3.Text & Section4.Text

        ' The cases are tested in order, so a typed key equal to the permanent key is always
        ' treated as permanent.
        Select Case TypedInBigKey
            Case BigCode
                TempDaysToUse = 0
                TheBigKey = BigCode
                ' The purchase code read out by phone is copied into txtPurchaseCode because
                ' SaveRegInfoLocal stores S3 from there.
                txtPurchaseCode.Text = PurchaseCodeByPhone.Text
                subPage2.Visible = False
                Page1.Visible = False
                Page2.Visible = False
                Page3.Visible = False
                Page4.Visible = True
                SaveRegInfoLocal()
                Button2.Enabled = False
                Button3.Enabled = False
                Button1.Enabled = True
                Button1.Text = "Finished"
                Label17.Visible = True
                Label35.Visible = True
                CurrentPage = 4
            Case TempBig
                ' A temporary key matched offline always gets a fixed 120 days.
                TempDaysToUse = 120
                TheBigKey = TempBig
                txtPurchaseCode.Text = PurchaseCodeByPhone.Text
                subPage2.Visible = False
                Page1.Visible = False
                Page2.Visible = False
                Page3.Visible = False
                Page4.Visible = True
                SaveRegInfoLocal()
                Button2.Enabled = False
                Button3.Enabled = False
                Button1.Enabled = True
                Button1.Text = "Finished"
                Label17.Visible = True
                Label35.Visible = True
                CurrentPage = 4
            Case Else
                MsgBox("Activation code error please repeat the process!", MsgBoxStyle.Critical, "Activation Wizard")
        End Select

    End Sub

    ''' <summary>
    ''' Recomputes this machine's temporary key and compares it with the stored one; any other
    ''' value, including a server-issued permanent key, counts as "P". Mid, unlike Substring, does
    ''' not throw on a short string.
    ''' </summary>
    Private Function DetectTemp(ByVal CurLic As String) As String
        Dim MyCrypto As New clsCrypto
        Dim OSCode As String = Trim(MyCrypto.getHDSerial())
        Dim TempLic As String
        If OSCode = "" Then
            OSCode = Mid(MyCrypto.getOSSerial, 11)
        End If

        TempLic = MyCrypto.Encrypt(OSCode + TheProductName, "YOUR_TEMP_LICENSE_KEY")
        TempLic = Mid(TempLic, 1, 16)
        TempLic = TempLic.ToUpper
        TempLic = TempLic.Replace("/", "Z")
        TempLic = TempLic.Replace("\", "A")
        TempLic = TempLic.Replace("+", "P")
        If CurLic = TempLic Then
            Return "T"
        Else
            Return "P"
        End If

    End Function

    ''' <summary>
    ''' Reveals the two panels that offer the online upgrade (Button7) and the typed-key upgrade
    ''' (btnGO).
    ''' </summary>
    Private Sub btnMakePerma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMakePerma.Click
        pnl1.Visible = True
        pnl2.Visible = True
    End Sub

    ''' <summary>
    ''' Online upgrade from temporary to permanent. The status comes from the purchase code found at
    ''' load; only a "P" status and an "ok" reply from UpdateStatusInfo lead to saving the new key
    ''' with TempDaysToUse 0 and hiding the temporary controls.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim MyManager As New clsManager
        Dim MyWeb As New WebRegister.WebRegister
        Dim MyCrypto As New clsCrypto
        Dim OSCode As String
        Dim theBigCode As String
        Dim CurStatus As String
        Dim UpdateState As String
        ' Label29 is the busy indicator; Refresh paints it before the blocking web calls.
        Label29.Visible = True
        Me.Refresh()
        CurStatus = MyWeb.CheckStatus(thePurchaseCode)
        Select Case CurStatus
            Case "T"
                MsgBox("Your account is still in a temporary status. Please contact your sales representative or Seltanor Technologies at 555-555-0100.", MsgBoxStyle.OkOnly, "Activation Wizard")
                Label29.Visible = False
            Case "P"
                OSCode = Trim(MyCrypto.getHDSerial())
                If OSCode = "" Then
                    OSCode = Mid(MyCrypto.getOSSerial, 11)
                End If
                theBigCode = MyWeb.Register(OSCode, TheProductName)
                TheBigKey = theBigCode.Substring(0, 16)
                TheBigKey = TheBigKey.ToUpper
                TheBigKey = TheBigKey.Replace("/", "Z")
                TheBigKey = TheBigKey.Replace("\", "A")
                TheBigKey = TheBigKey.Replace("+", "P")

                ' txtPurchaseCode holds the same stored code here because Load copied S3 into it.
                UpdateState = MyWeb.UpdateStatusInfo(txtPurchaseCode.Text, OSCode, "P")
                If UpdateState <> "ok" Then
                    MsgBox("An error occured while trying to make your license permanent. Please contact your sales representative or Seltanor Technologies at 555-555-0100.", MsgBoxStyle.OkOnly, "Activation Wizard")
                    Label29.Visible = False
                Else
                    TempDaysToUse = 0
                    SaveRegInfoLocal()
                    MsgBox("The license for this workstation is now permanent!", MsgBoxStyle.OkOnly, "Activation Wizard")
                    Label29.Visible = False
                    btnMakePerma.Visible = False
                    Label28.Visible = False
                    Label5.Visible = False
                    lblDaysLeft.Visible = False
                    pnl1.Visible = False
                    pnl2.Visible = False

                End If

            Case Else
                Label29.Visible = False
        End Select

    End Sub

    ''' <summary>
    ''' Removes dashes from the clipboard text and splits it into four 4-character boxes, so
    ''' "ABCD-EFGH-IJKL-MNOP" fills Box1 to Box4 in order. Mid past the end gives short or empty
    ''' strings, and text of 4 characters or fewer goes only into Box1.
    ''' </summary>
    Private Sub LinkPaste_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkPaste.LinkClicked
        If Clipboard.GetDataObject?.GetDataPresent(DataFormats.Text) Then
            Dim ClipText As String
            ClipText = Clipboard.GetDataObject.GetData(DataFormats.Text).ToString
            ClipText = ClipText.Replace("-", "")
            If Len(ClipText) > 4 Then
                Try
                    Box1.Text = Mid(ClipText, 1, 4)
                    Box2.Text = Mid(ClipText, 5, 4)
                    Box3.Text = Mid(ClipText, 9, 4)
                    Box4.Text = Mid(ClipText, 13, 4)
                    btnGO.Focus()
                Catch ex As Exception
                    'Nothing need do here
                End Try
            Else
                Box1.Text = ClipText
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same paste logic as LinkPaste, but it fills the Section boxes that Button5 reads.
    ''' </summary>
    Private Sub LinkPaste2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkPaste2.LinkClicked
        If Clipboard.GetDataObject?.GetDataPresent(DataFormats.Text) Then
            Dim ClipText As String
            ClipText = Clipboard.GetDataObject.GetData(DataFormats.Text).ToString
            ClipText = ClipText.Replace("-", "")
            If Len(ClipText) > 4 Then
                Try
                    Section1.Text = Mid(ClipText, 1, 4)
                    Section2.Text = Mid(ClipText, 5, 4)
                    Section3.Text = Mid(ClipText, 9, 4)
                    Section4.Text = Mid(ClipText, 13, 4)
                    Button5.Focus()
                Catch ex As Exception
                    'Nothing need do here
                End Try
            Else
                Section1.Text = ClipText
            End If
        End If
    End Sub

    ''' <summary>
    ''' Offline upgrade: the four typed boxes must equal the permanent key derived locally for this
    ''' machine, and only a match saves the license as permanent.
    ''' </summary>
    Private Sub btnGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGO.Click
        Dim MyCrypto As New clsCrypto
        Dim OSCode As String
        Dim BigCode As String

        Label29.Visible = True
        Me.Refresh()

        ' Every box must be filled before any key is derived.
        If Box1.Text = "" Or Box2.Text = "" Or Box3.Text = "" Or Box4.Text = "" Then
            MsgBox("Please enter a valid licenase key!", MsgBoxStyle.Critical, "Activation Wizard")
            Label29.Visible = False
            Exit Sub
        End If

        ' TheBigKey is set from the typed text before the check, but it is saved only when the
        ' check passes.
        TheBigKey = Box1.Text & Box2.Text & Box3.Text & Box4.Text

        OSCode = Trim(MyCrypto.getHDSerial())
        If OSCode = "" Then
            OSCode = Mid(MyCrypto.getOSSerial, 11)
        End If
        Dim KeyToUse As String
        'Use the Get Key function to generate the permanent license for both perma and temp lics
        KeyToUse = MyCrypto.Encrypt(OSCode + TheProductName, "YOUR_PERMANENT_LICENSE_KEY")
        BigCode = KeyToUse.Substring(0, 16)
        BigCode = BigCode.ToUpper
        BigCode = BigCode.Replace("/", "Z")
        BigCode = BigCode.Replace("\", "A")
        BigCode = BigCode.Replace("+", "P")
        If BigCode = TheBigKey Then
            'All temp status so far is removed. All lics are permanent by default now.
            TempDaysToUse = 0
            SaveRegInfoLocal()
            MsgBox("The license for this workstation is now permanent!", MsgBoxStyle.OkOnly, "Activation Wizard")
            Label29.Visible = False
            btnMakePerma.Visible = False
            Label28.Visible = False
            Label5.Visible = False
            lblDaysLeft.Visible = False
            pnl1.Visible = False
            pnl2.Visible = False
        Else
            MsgBox("Activation code error please repeat the process!", MsgBoxStyle.Critical, "Activation Wizard")
            Label29.Visible = False
            Exit Sub
        End If
    End Sub
End Class
