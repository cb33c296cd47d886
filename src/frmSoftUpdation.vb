' Shows software change requests stored in a database and lets the user file a new one. On load,
' DisplayData reads SoftVersion rows filtered by chkNeeds, rebuilds the list view's columns and
' adds one item per row that has a Date. DisplayMyNeeds reuses the same list view as a one-column
' list of VersionUp messages. btnUpdateMe opens the entry panel, and cmdSave stores the request
' through SaveDetails, emails it over SMTP using My.Settings, then hides the panel.
Imports System.Net.Mail
Imports System.Net
Public Class frmSoftUpdation

    Private Sub frmSoftUpdation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DisplayData()
    End Sub

    Private Sub DisplayData()
        Dim Query As String = ""
        ' The checkbox is read only when this method runs, so changing it alone does not refresh
        ' the list.
        If chkNeeds.Checked Then
            Query = "SELECT * FROM SoftVersion WHERE Needs=1"
        Else
            Query = "SELECT * FROM SoftVersion WHERE Needs=0"
        End If

        Dim _da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(Query, con)
        Dim _ds As DataSet = New DataSet()
        Dim _li As New List(Of ListViewItem)()
        _da.Fill(_ds)

        With Me.lvUpdate
            ' Clear removes columns as well as items, so the columns must be added again on every
            ' call or they would be missing.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("Date", 100, HorizontalAlignment.Left)
            .Columns.Add("Window", 100, HorizontalAlignment.Left)
            .Columns.Add("Details", 650, HorizontalAlignment.Left)
            .Columns.Add("ETA", 100, HorizontalAlignment.Left)
            .Columns.Add("TockenNo", 100, HorizontalAlignment.Left)
        End With

        For _iRow As Integer = 0 To _ds.Tables(0).Rows.Count - 1
            Dim _lvi As ListViewItem = New ListViewItem()
            ' Rows with an empty Date are skipped. Shading follows the row index, not the visible
            ' position, so if row 1 is skipped, rows 0 and 2 both turn PowderBlue and appear next
            ' to each other.
            If _ds.Tables(0).Rows(_iRow)("Date").ToString() <> "" Then
                _lvi.Text = _ds.Tables(0).Rows(_iRow)("Date").ToString()
                _lvi.SubItems.Add(_ds.Tables(0).Rows(_iRow)("WinForm").ToString())
                _lvi.SubItems.Add(_ds.Tables(0).Rows(_iRow)("SoftChange").ToString())
                _lvi.SubItems.Add(_ds.Tables(0).Rows(_iRow)("ETA").ToString())
                _lvi.SubItems.Add(_ds.Tables(0).Rows(_iRow)("TockenNo").ToString())
                _li.Add(_lvi)
                If (_iRow Mod 2 = 0) Then
                    _lvi.BackColor = Color.PowderBlue
                End If
            End If
        Next
        lvUpdate.Font = New Font(New FontFamily("Arial"), 12, FontStyle.Regular)
        ' All items are added in one call, after the font is set.
        Me.lvUpdate.Items.AddRange(_li.ToArray)
    End Sub

    Private Sub DisplayMyNeeds()
        ' Descending ID puts the highest ID first.
        Dim _da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM VersionUp ORDER BY ID Desc", con)
        Dim _ds As DataSet = New DataSet()
        Dim _li As New List(Of ListViewItem)()
        _da.Fill(_ds)

        With Me.lvUpdate
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("Message", 650, HorizontalAlignment.Left)
        End With

        For _iRow As Integer = 0 To _ds.Tables(0).Rows.Count - 1
            Dim _lvi As ListViewItem = New ListViewItem()
            If _ds.Tables(0).Rows(_iRow)("Details").ToString() <> "" Then
                _lvi.Text = _ds.Tables(0).Rows(_iRow)("Details").ToString()
                _li.Add(_lvi)
                If (_iRow Mod 2 = 0) Then
                    _lvi.BackColor = Color.PowderBlue
                End If
            End If
        Next
        lvUpdate.Font = New Font(New FontFamily("Arial"), 12, FontStyle.Regular)
        Me.lvUpdate.Items.AddRange(_li.ToArray)
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' Later statements still run if an earlier one raises an error, so the main window's panel
        ' and label are updated even if closing fails.
        On Error Resume Next
        blnVesion = True
        Me.Close()
        mdiMain.pnlDB.Visible = True
        mdiMain.lblSoftwareUpdate.ForeColor = Color.White
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' The field list and the "~"-joined values are in the same order. The last value is 1, so
        ' a new request is stored with Needs=1.
        SaveDetails("SoftVersion", "iID,wSoftChange,dDate,wFilePath,wWinForm,wEmailID,iNeeds", GetID("SoftVersion", "ID", "") & "~" & Me.txtDetails.Text & "~" & FormatDateTime(Date.Today, DateFormat.ShortDate) & "~" & lblFilePath.Text & "~" & cboWindow.Text & "~" & txtEmailID.Text & "~" & 1)
        Dim client As New SmtpClient()
        Dim message As New MailMessage()

        client.Credentials = New NetworkCredential(My.Settings.RequestMailUser, My.Settings.RequestMailPassword)
        client.Port = My.Settings.SmtpPort
        client.Host = My.Settings.SmtpHost
        client.EnableSsl = My.Settings.SmtpSsl
        message = New MailMessage()
        Dim names As [String]() = txtName.Text.Split(New Char() {","c})
        ' The save above is outside this Try, so the row stays stored even when sending fails. The
        ' message boxes report only the email result.
        Try
            message.From = New MailAddress("automail@mail.example", "s-Retailor Updation Required", System.Text.Encoding.UTF8)
            message.To.Add("automail@mail.example")
            message.Subject = "s-Retailor Updation Required"
            ' The key is built from the serial numbers of drives D and C.
            message.Body = "Company Name: " & strCompanyName & ": " & txtName.Text & vbCrLf & "Changes: " & txtDetails.Text & vbCrLf & "File Path: " & lblFilePath.Text & vbCrLf & "Window: " & cboWindow.Text & vbCrLf & "EmailID: " & txtEmailID.Text & vbCrLf & "Key: D" & GetHDDSerialNumber("D") & " C" & GetHDDSerialNumber("C")

            ' An attachment is added only when a file path has been chosen.
            If lblFilePath.Text <> "" Then
                Dim attachFile As Attachment = New Attachment(Me.lblFilePath.Text)
                message.Attachments.Add(attachFile)
            End If
            message.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure
            client.Send(message)
            MsgBox("Request Send Successful.")
        Catch ex As Exception
            MsgBox("Try Again.")
        End Try
        ' These two steps run whether or not the email was sent.
        lblFilePath.Text = ""

        pnlEntry.Visible = False
    End Sub

    Private Sub btnUpdateMe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateMe.Click
        ' The panel stays visible until cmdSave hides it.
        pnlEntry.Visible = True
    End Sub

End Class
