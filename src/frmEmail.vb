Imports System
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports System.Management
Imports System.Drawing.Imaging

Public Class frmEmail
    ''' <summary>
    ''' Chooses what Save does. False makes Save insert a new row, and True makes it update the row
    ''' whose SrNo is in lblSrNo. It is set True only by double-clicking a list row, and set back to
    ''' False by Add or after a successful update.
    ''' </summary>
    Dim blnEdit As Boolean
    Dim GotFocus As Boolean
    ''' <summary>
    ''' Holds the last mouse point while the button is held over the picture box. Nothing means no
    ''' stroke is in progress, so mouse moves draw nothing.
    ''' </summary>
    Private _Previous As Point? = Nothing
    Public Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As IntPtr) As Integer

    Private Sub frmEmail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        blnEdit = False
        GotFocus = False
        ' Both filter combos are set to the literal "ALL" after filling. DisplayData treats "ALL"
        ' as meaning no filter, so the first listing shows every row.
        FillCombo(cboSDetails, "SELECT DISTINCT [Details] FROM EmailMaster", "EmailMaster", 1)
        cboSDetails.Text = "ALL"
        FillCombo(cboSName, "SELECT DISTINCT [RecName] FROM EmailMaster", "EmailMaster", 1)
        cboSName.Text = "ALL"
        ChangeName(txtName, "SELECT DISTINCT RecName FROM EmailMaster", "RecName")

        cmdSave.Enabled = False
        DisplayData()
    End Sub

   
    ''' <summary>
    ''' Starting a stroke also calls the move handler at once. A plain click then draws a
    ''' zero-length line at the press point.
    ''' </summary>
    Private Sub pictureBox1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox1.MouseDown
        _Previous = e.Location
        pictureBox1_MouseMove(sender, e)
    End Sub

    Private Sub pictureBox1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox1.MouseMove
        ' The canvas is created lazily on the first stroke. It is a white bitmap the size of the
        ' picture box at that moment, so later resizing does not grow it.
        If _Previous.HasValue Then
            If PictureBox1.Image Is Nothing Then
                Dim bmp As New Bitmap(PictureBox1.Width, PictureBox1.Height)

                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                End Using

                PictureBox1.Image = bmp
            End If

            ' Each move joins the previous point to the current one with a short segment.
            ' Invalidate makes the control repaint with the changed bitmap.
            Using g As Graphics = Graphics.FromImage(PictureBox1.Image)
                g.DrawLine(Pens.Black, _Previous.Value, e.Location)
            End Using

            PictureBox1.Invalidate()

            _Previous = e.Location
        End If
    End Sub

    Private Sub pictureBox1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox1.MouseUp
        _Previous = Nothing
    End Sub
    ''' <summary>
    ''' Rebuilds the list from EmailMaster using the two filter combos. For example, Details "X"
    ''' with Name "ALL" gives "WHERE [Details]= ?" with one parameter, "X", and adds " Order By
    ''' SrNo".
    ''' </summary>
    Private Sub DisplayData()
        Dim i As Integer
        Dim sSQL As String = ""
        Dim n As Integer
        Dim lstTemp As New List(Of ListViewItem)
     
        n = 0
        If cboSDetails.Text = "ALL" And cboSName.Text = "ALL" Then
            sSQL = "SELECT * FROM EmailMaster"
        ElseIf cboSDetails.Text <> "ALL" And cboSName.Text = "ALL" Then
            sSQL = "SELECT * FROM EmailMaster WHERE [Details]= ?"
        ElseIf cboSDetails.Text = "ALL" And cboSName.Text <> "ALL" Then
            sSQL = "SELECT * FROM EmailMaster WHERE [RecName]= ?"
        ElseIf cboSDetails.Text <> "ALL" And cboSName.Text <> "ALL" Then
            sSQL = "SELECT * FROM EmailMaster WHERE [Details]= ? AND [RecName]= ?"
        End If
        Dim adp As New OleDbDataAdapter(sSQL & " Order By SrNo", con)
        ' OleDb matches "?" placeholders by position, not name. Details must therefore be added
        ' before RecName, the same order as in the combined WHERE clause.
        If cboSDetails.Text <> "ALL" Then adp.SelectCommand.Parameters.AddWithValue("?", cboSDetails.Text)
        If cboSName.Text <> "ALL" Then adp.SelectCommand.Parameters.AddWithValue("?", cboSName.Text)
        Dim Products As New DataSet
        adp.Fill(Products)
        With lstProduct
            ' ListView.Clear removes both items and columns. That is why the six columns can be
            ' added again on every refresh without duplicating them.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("SrNo", 50, HorizontalAlignment.Center)
            .Columns.Add("Name", 140, HorizontalAlignment.Center)
            .Columns.Add("Details", 140, HorizontalAlignment.Center)
            .Columns.Add("EmailID", 75, HorizontalAlignment.Center)
            .Columns.Add("SMS", 75, HorizontalAlignment.Center)
            .Columns.Add("IMEI", 75, HorizontalAlignment.Center)
        End With
        ' Rows whose SrNo is empty are skipped. The stripe follows the table row index i, so a
        ' skipped row can leave two shaded or two plain rows next to each other.
        For i = 0 To Products.Tables(0).Rows.Count - 1
            Dim itm As New ListViewItem
            If Products.Tables(0).Rows(i).Item("SrNo").ToString <> "" Then
                itm.Text = Products.Tables(0).Rows(i).Item("SrNo").ToString
                itm.SubItems.Add(Products.Tables(0).Rows(i).Item("RecName").ToString)
                itm.SubItems.Add(Products.Tables(0).Rows(i).Item("Details").ToString)
                itm.SubItems.Add(Products.Tables(0).Rows(i).Item("EmailID").ToString)
                itm.SubItems.Add(Products.Tables(0).Rows(i).Item("SMS").ToString)
                itm.SubItems.Add(Products.Tables(0).Rows(i).Item("IMEI").ToString)
                lstTemp.Add(itm)
                If i Mod 2 = 0 Then
                    itm.BackColor = Color.PowderBlue
                End If
            End If
        Next
        ' Items are collected first and then added in one AddRange call, rather than added one by
        ' one.
        lstProduct.Items.AddRange(lstTemp.ToArray())
    End Sub

    ''' <summary>
    ''' Appends one item per reader row without clearing the list first. Field 0 becomes the item
    ''' text and the remaining fields become subitems in field order, with DBNull shown as an empty
    ''' string.
    ''' </summary>
    Public Sub FillListView(ByRef lvList As ListView, ByRef myData As OleDb.OleDbDataReader)
        ' Retrieve Data from Table 

        Dim lstTemp As New List(Of ListViewItem)

        Dim strTemp As String

        While myData.Read()
            ' Create a new List View Item

            Dim lvlsVleItem As New ListViewItem

            ' Set Item Value from first Field (Index 0) of Table
            strTemp = IIf(myData.IsDBNull(0), "", myData.GetValue(0))
            lvlsVleItem.Text = strTemp

            For i As Integer = 1 To myData.FieldCount - 1
                If myData.IsDBNull(i) Then
                    lvlsVleItem.SubItems.Add("")
                    Continue For
                End If
                lvlsVleItem.SubItems.Add(myData.GetValue(i))
            Next
            lstTemp.Add(lvlsVleItem)
        End While

        ' Add Items to Control 

        lvList.Items.AddRange(lstTemp.ToArray())

    End Sub
    ''' <summary>
    ''' Runs the stored query "PaintingGrid" on the shared connection. It returns either an open
    ''' data reader or the caught Exception, so the caller must check the returned type before use.
    ''' </summary>
    Public Function GetDataSP() As Object
        Dim cmd As New OleDbCommand()

        Try

            cmd.Connection = con
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "PaintingGrid"
            Dim dReader As OleDbDataReader = cmd.ExecuteReader()
            Return dReader

        Catch ex As Exception
            Return ex
        End Try

    End Function
    ''' <summary>
    ''' Works the same way as GetDataSP but runs the given SQL text. The result is an open reader on
    ''' success or the Exception on failure.
    ''' </summary>
    Public Function GetData(ByVal sSQL As String) As Object
        Dim cmd As New OleDbCommand(sSQL)

        Try

            cmd.Connection = con
            Dim dReader As OleDbDataReader = cmd.ExecuteReader()
            Return dReader

        Catch ex As Exception
            Return ex
        End Try

    End Function

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' The button caption itself holds the mode. "&Cancel" means the entry panel is open and
        ' this click closes it without saving. Otherwise the click opens a blank entry form and
        ' fills lblSrNo from GetID on EmailMaster's SrNo column.
        If cmdAdd.Text = "&Cancel" Then
            pnlEntry.Visible = False
            cmdAdd.Text = "&Add"
            lstProduct.Visible = True
            cmdSave.Enabled = False
            btclose.Enabled = True
        Else
            ClearText()
            pnlEntry.Visible = True
            cmdAdd.Text = "&Cancel"
            lstProduct.Visible = False
            cmdSave.Enabled = True
            btclose.Enabled = False
            lblSrNo.Text = GetID("EmailMaster", "SrNo", "")
            blnEdit = False
        End If
    End Sub

    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim pCom As New OleDbCommand
        pCom = New OleDbCommand
        If Not blnEdit Then
            ' The value string joins the fields with "~" in the same order as the field list. The
            ' seven names and seven values must stay aligned position by position.
            SaveDetails("EmailMaster", "iSrNo,wRecName,wDetails,wSendIt,wEmailID,wSMS,wIMEI", lblSrNo.Text & "~" & txtName.Text & "~" & cboDetails.Text & "~" & cboDetails.Text & "~" & txtEmail.Text & "~" & txtSMS.Text & "~" & txtIMEI.Text)
        Else
            ' The update targets the row whose SrNo equals lblSrNo, the value loaded by the
            ' double-click handler.
            UpdateDetails("EmailMaster", "iSrNo,wRecName,wDetails,wSendIt,wEmailID,wSMS,wIMEI", lblSrNo.Text & "~" & txtName.Text & "~" & cboDetails.Text & "~" & cboDetails.Text & "~" & txtEmail.Text & "~" & txtSMS.Text & "~" & txtIMEI.Text, "SrNo='" & lblSrNo.Text & "'")
        End If
        If Not blnEdit Then
            MsgBox("New Details has been created successfully.")
        Else
            MsgBox("Details has been Updated successfully.")
            blnEdit = False
        End If
        ' After either save, the entry panel closes, the list is refreshed from the database and
        ' the buttons return to browse mode.
        pnlEntry.Visible = False
        cmdAdd.Text = "&Add"
        DisplayData()
        lstProduct.Visible = True
        btclose.Enabled = True
        cmdSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Closes this form and restores the main window's panels and label colour.
    ''' </summary>
    Private Sub btclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btclose.Click
        Me.Close()
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblEmail.ForeColor = Color.White
    End Sub
    Private Sub ClearText()
        lblSrNo.Text = ""
        txtName.Text = ""
        txtEmail.Text = ""
        txtIMEI.Text = ""
        txtSMS.Text = ""
    End Sub
    Private Sub lstProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduct.DoubleClick
        pnlEntry.Visible = True
        cmdAdd.Text = "&Cancel"
        lstProduct.Visible = False
        cmdSave.Enabled = True
        btclose.Enabled = False
        blnEdit = True
        cmdSave.Enabled = True
        ' Subitem indexes 0 to 5 follow the column order added in DisplayData (SrNo, Name,
        ' Details, EmailID, SMS, IMEI). Reordering those columns requires changing these indexes
        ' too.
        lblSrNo.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(0).Text
        txtName.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(1).Text
        cboDetails.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(2).Text
        txtEmail.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(3).Text
        txtSMS.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(4).Text
        txtIMEI.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(5).Text
    End Sub

    Private Sub lstProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown
        ' Only the first selected item is deleted, even if several are selected. Its text is the
        ' SrNo, which is passed as the query parameter.
        If e.KeyCode = Keys.Delete AndAlso lstProduct.SelectedItems.Count > 0 Then
            Dim caption As String = "Confirm"
            Dim message As String = "really delete row?"
            Dim buttons As MessageBoxButtons = MessageBoxButtons.OKCancel
            Dim result As DialogResult = MessageBox.Show(message, caption, buttons)

            If result = DialogResult.OK Then
                Dim sdel As New OleDbCommand
                sdel.CommandText = "DELETE FROM EmailMaster WHERE SrNo=?"
                sdel.Parameters.Clear()
                sdel.Parameters.AddWithValue("?", lstProduct.SelectedItems(0).Text)
                sdel.Connection = con
                sdel.ExecuteNonQuery()
                MsgBox("Deleted")
                ' Refreshes the list so the deleted row disappears.
                DisplayData()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Selects all the text when a field gets focus, so typing replaces it. The members of sender
    ''' are resolved at run time, because sender is declared as Object.
    ''' </summary>
    Private Sub cntrl_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmail.GotFocus, txtName.GotFocus, txtSMS.GotFocus, txtIMEI.GotFocus
        BackColorG(sender)
        With sender
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub
    Private Sub cntrl_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmail.LostFocus, txtName.LostFocus, txtSMS.LostFocus, txtIMEI.LostFocus
        BackColorL(sender)
    End Sub
   
    Private Sub txtSMS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSMS.KeyPress
        If ValidateInput("N", e.KeyChar) Then

        Else

        End If
    End Sub
    ''' <summary>
    ''' Any change of either filter reloads the list with the new filter pair.
    ''' </summary>
    Private Sub cboSDetails_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSDetails.SelectedIndexChanged
        DisplayData()
    End Sub

    Private Sub cboSName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSName.SelectedIndexChanged
        DisplayData()
    End Sub
   
End Class
