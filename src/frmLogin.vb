Imports System.Data.OleDb
Imports System.IO
Imports System.ComponentModel
Public Class frmLogin
    Dim strPath As String
    ''' <summary>
    ''' Validates the typed credentials against the Users table, then runs the start-of-day
    ''' opening-balance check before showing the main form. Only the user name is trimmed; the
    ''' password is compared exactly as typed, and both go in as positional OleDb parameters, so the
    ''' order of AddWithValue calls must match the two ? marks.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim BillCount As Integer
        Dim OBCount As Integer
        Try
            'Unregistering if trial limit exceeded
            If blnFromNetReg = True Then
                ' When Unregister reports the trial limit as reached, login stops here before any
                ' credential check or database query.
                If Unregister() = True Then Exit Sub
            End If
            cmd = New OleDbCommand()
            cmd.Connection = con
            cmd.CommandText = "select UserName,Name,DOB from Users WHERE UserName=? AND [Password]=?"
            cmd.Parameters.AddWithValue("@UserName", Trim(UsernameTextBox.Text))
            cmd.Parameters.AddWithValue("@Password", PasswordTextBox.Text)
            dr = cmd.ExecuteReader
            If dr.Read() Then
                ' The login summary joins the time, invoice printer, user, computer and the live
                ' database path read at load, separated by carriage returns.
                strUName = Trim(UsernameTextBox.Text)
                strLogin = "Login From : " & Date.Now.ToString & vbCr & "Inv.Printer: " & InvPrinter & vbCr & "User Name  : " & strUName & vbCr & "Computer   : " & strPC & vbCr & strPath
                ' Both counts use today's date in MM/dd/yyyy between # signs, the date literal
                ' form Access expects, so the filter matches regardless of the machine's regional
                ' format.
                BillCount = GetColumnData("Count(*)", "SalesInformation", "Date=#" & Format(Date.Today, "MM/dd/yyyy") & "#")
                OBCount = GetColumnData("Count(*)", "Expenses", "Date=#" & Format(Date.Today, "MM/dd/yyyy") & "# AND OB=1 AND Drawer='" & strPC & "'")
                ' A drawer opening balance is asked for only when there are no sales bills today
                ' and this PC's drawer has no opening-balance expense row yet today, so the prompt
                ' appears once per drawer per day.
                If BillCount = 0 And OBCount = 0 Then
                    Me.Hide()
                    ' With AutoOB set to anything but 0 in the company setup, the prompt is
                    ' skipped and no opening-balance row is written here.
                    If GetColumnData("AutoOB", "CompanySetup", "CompanyID=1") = 0 Then
                        Dim strAns As String = InputBox("Enter Opening Balance Amount", "Opening Balance of cash drawer", "0")
                        ' Val of blank, non-numeric or "0" input is 0, which closes the login form
                        ' without opening the main form.
                        If Val(strAns) = 0 Then Me.Close() : Exit Sub
                        ' Column names and values are both "~"-joined in matching order; iOB and
                        ' iCashIn are saved as 1, which is what the OB=1 filter above finds on the
                        ' next login that day.
                        SaveDetails("Expenses", "iExpNo,dDate,wTime,wDetails,cAmount,wPerson,wAccount,iOB,iCashIn,wDrawer", GetID("Expenses", "ExpNo", "") & "~" & Date.Today & "~" & FormatDateTime(TimeOfDay.ToString, vbShortTime) & "~" & "CASH DRAWER" & "~" & strAns & "~" & strUName & "~" & "OPENING BALANCE" & "~" & 1 & "~" & 1 & "~" & strPC)
                    End If
                End If
                Me.Visible = False
                mdiMain.Show()
                mdiMain.lblLoginName.Text = dr.Item(1).ToString
                Dim wBday As Date
                ' DOB is text read as day/month/year under the en-GB culture; when it is empty
                ' wBday keeps Date.MinValue, which the next check excludes.
                If dr.Item(2).ToString <> "" Then wBday = Convert.ToDateTime(dr.Item(2).ToString.Trim(), New System.Globalization.CultureInfo("en-GB"))
                ' Only month and day are compared, so the greeting shows on the birthday of any
                ' year.
                If wBday <> Date.MinValue And Month(wBday) = Month(Date.Today) And wBday.Day = Date.Today.Day Then
                    mdiMain.lblWelcome.Text = "Happy Birthday Dear, "
                    mdiMain.lblWelcome.ForeColor = Color.MidnightBlue
                    mdiMain.lblWelcome.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold Or FontStyle.Italic)
                End If
            Else
                MsgBox("Please Enter Correct User name or Password ", , "Warnning")
            End If
            dr.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True once Sales or Purchase records exceed 1000, or Notifications exceed 10; it then
    ''' sends two SMS messages through the web service, one of them to the phone number looked up by
    ''' the C drive serial, shows the contact message and hides the form.
    ''' </summary>
    Private Function Unregister() As Boolean
        Dim strUnregister As Boolean = False
        If Convert.ToInt32(GetColumnData("COUNT(*)", "SalesInformation", "")) > 1000 Then
            strUnregister = True
        End If
        If Convert.ToInt32(GetColumnData("COUNT(*)", "PurchaseInformation", "")) > 1000 Then
            strUnregister = True
        End If
        If Convert.ToInt32(GetColumnData("COUNT(*)", "Notifications", "")) > 10 Then
            strUnregister = True
        End If
        If strUnregister = True Then
            Dim objWebSms As New nfe.WebService
            Dim pcNo = GetHDDSerialNumber("C")
            Dim strPhone = objWebSms.OTPChachani(pcNo).phoneNo
            Dim strName = objWebSms.OTPChachani(pcNo).name
            objWebSms.sendSMSReg("9000012345", "Trial period finished.." & Environment.NewLine & "Name: " & strName & Environment.NewLine & "PC: " & pcNo & Environment.NewLine & "PhoneNo: " & strPhone, pcNo)
            objWebSms.sendSMSReg(strPhone, "Thank you for trying our retail software. Fill free to contact us on 9000012345" & Environment.NewLine & "support@retailsoft.example", pcNo)
            MessageBox.Show("Thank you for trying our retail software. Fill free to contact us on 9000012345" & Environment.NewLine & "support@retailsoft.example")
            Me.Visible = False
        End If
        Return strUnregister
    End Function
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Connects first to the bundled Database.mdb to read company settings, then switches to the
    ''' company's live database path when that file exists.
    ''' </summary>
    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dbPath As New System.IO.FileInfo(".")
        Connect(Application.StartupPath & "\Database.mdb")
        FillCombo(cboCompany, "SELECT DISTINCT CompanyName FROM CompanyName", "CompanyName", 0)
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        da = New OleDbDataAdapter("SELECT CompanyID,Path,CompanyName,Address,Telephone,VAT,InvoicePrinter,PC FROM CompanyName", con)
        ds = New DataSet
        da.Fill(ds)
        ' Only the first CompanyName row is used; all these values are kept for the rest of the
        ' session.
        strCompanyID = ds.Tables(0).Rows(0).Item("CompanyID").ToString
        strCompanyName = ds.Tables(0).Rows(0).Item("CompanyName").ToString
        strAddress1 = ds.Tables(0).Rows(0).Item("Address").ToString
        strPhoneNo = ds.Tables(0).Rows(0).Item("Telephone").ToString
        strVAT = ds.Tables(0).Rows(0).Item("VAT").ToString
        InvPrinter = ds.Tables(0).Rows(0).Item("InvoicePrinter").ToString
        strPC = ds.Tables(0).Rows(0).Item("PC").ToString
        strPath = ds.Tables(0).Rows(0).Item("Path").ToString
        Do
            ' Choosing Yes leaves the connection on the bundled database.
            If (File.Exists(strPath)) Then
                Connect(strPath)
                Exit Do
            Else
                Const Msg = "Live database is not available, do you want to connect to offline database?"
                Const Style = MessageBoxButtons.YesNo
                Const Title = "Database Selection option"

                If MessageBox.Show(Msg, Title, Style) = DialogResult.No Then
                    Continue Do
                Else
                    Exit Do
                End If
            End If
        Loop

        'Updating Database
        On Error Resume Next
        ' Errors in UpdateDB and the steps below are ignored from here on because of On Error
        ' Resume Next.
        UpdateDB("")
        ' The accounting year starts in April: from January to March of year Y the text is Y-1, a
        ' dash and the last two digits of Y (Mid from position 3 of a four-digit year); from April
        ' onward it is Y, a dash and the last two digits of Y+1.
        If Date.Today.Month < 4 Then
            cboAccYear.Text = Date.Today.Year - 1 & "-" & Mid(Date.Today.Year, 3)
        Else
            cboAccYear.Text = Date.Today.Year & "-" & Mid(Date.Today.Year + 1, 3)
        End If

        'Set Global variables of Useing serials and ean numbers
        Dim StrTemp() = GetColumnDataMulti("SerialnEAN,SerialNo,PrintViaLaser,IMEI", "CompanySetup", "CompanyID=" & strCompanyID & "").Split("~")
        ' The four "~"-split setup values map in order to SerialnEAN, UseSerialNo, PrintViaLaser
        ' and UseIMEI, each False for 0 and True otherwise.
        If StrTemp(0) = 0 Then
            SerialnEAN = False
        Else
            SerialnEAN = True
            UseSerialNo = True
        End If
        If StrTemp(1) = 0 Then
            UseSerialNo = False
        Else
            UseSerialNo = True
        End If
        If StrTemp(2) = 0 Then
            PrintViaLaser = False
        Else
            PrintViaLaser = True
        End If
        If StrTemp(3) = 0 Then
            UseIMEI = False
        Else
            UseIMEI = True
        End If

        ' AccYear is taken from the combo text computed above.
        AccYear = cboAccYear.Text
        Me.AcceptButton = OK
    End Sub


End Class
