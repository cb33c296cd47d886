' Records, lists, edits and deletes rows of the BarcodeProblem table through the shared OleDb
' connection `con`. Load fills both combos, sets the filter to ALL and calls DisplayData, which
' rebuilds the list view. Double-clicking a row copies it into the entry fields and sets blnEdit.
' Save then updates that row instead of inserting, clears the flag and refreshes the list. GetData
' and GetDataSP return either a reader or the caught exception, which FillListView-style callers
' must tell apart.
Imports System.Data.OleDb

Public Class frmBarcodeProblem
    Public Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As IntPtr) As Integer
    ''' <summary>
    ''' True only after a row is double-clicked; save, New, and deleting the row being edited set it
    ''' back to False.
    ''' </summary>
    Dim blnEdit As Boolean

    Private Sub frmBarcodeProblem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnEdit = False
        FillCombo(cboProblem, "SELECT DISTINCT [Problem] FROM BarcodeProblem", "BarcodeProblem", 0)
        FillCombo(cboSearch, "SELECT DISTINCT [Problem] FROM BarcodeProblem", "BarcodeProblem", 1)
        ' Setting the filter to ALL before DisplayData makes the first load unfiltered.
        cboSearch.Text = "ALL"

        DisplayData()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from the query. Clear removes the columns too, so they are re-added as
    ''' fractions of the list width on each call. A width of 500 gives column widths of 60, 75, 60,
    ''' 100 and 200.
    ''' </summary>
    Private Sub DisplayData()
        Dim i As Integer
        Dim StrSql As String = ""
        Dim nodesi As New List(Of ListViewItem)()
        Dim DSO As DataSet

        i = 0
        If cboSearch.Text = "ALL" Then
            StrSql = "SELECT * FROM BarcodeProblem"
        ElseIf cboSearch.Text <> "ALL" Then
            ' OleDb binds "?" placeholders by position, so the name given to AddWithValue below
            ' has no effect.
            StrSql = "SELECT * FROM BarcodeProblem WHERE Problem= ?"
        End If
        ' Order By is appended to either query, so rows arrive sorted by BNo.
        Dim adp As New OleDb.OleDbDataAdapter(StrSql & " Order By BNo", con)
        If cboSearch.Text <> "ALL" Then
            adp.SelectCommand.Parameters.AddWithValue("@Problem", cboSearch.Text)
        End If
        DSO = New DataSet
        adp.Fill(DSO)

        With lstProduct
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True

            .Columns.Add("BNo", Int32.Parse(Math.Round(lstProduct.Width * 0.12)), HorizontalAlignment.Center)
            .Columns.Add("Date", Int32.Parse(Math.Round(lstProduct.Width * 0.15)), HorizontalAlignment.Center)
            .Columns.Add("Time", Int32.Parse(Math.Round(lstProduct.Width * 0.12)), HorizontalAlignment.Center)
            .Columns.Add("Product", Int32.Parse(Math.Round(lstProduct.Width * 0.2)), HorizontalAlignment.Center)
            .Columns.Add("Problem", Int32.Parse(Math.Round(lstProduct.Width * 0.4)), HorizontalAlignment.Center)
        End With

        For i = 0 To DSO.Tables(0).Rows.Count - 1
            Dim subitems As New ListViewItem()

            ' Rows whose BNo is null or empty are skipped. Striping uses the dataset index i, so a
            ' skipped row shifts the colour pattern.
            If DSO.Tables(0).Rows(i).Item("BNo").ToString <> "" Then
                subitems.Text = DSO.Tables(0).Rows(i).Item("BNo").ToString
                subitems.SubItems.Add(FormatDateTime(DSO.Tables(0).Rows(i).Item("ProbDate").ToString, DateFormat.ShortDate))
                subitems.SubItems.Add(DSO.Tables(0).Rows(i).Item("ProbTime").ToString)
                subitems.SubItems.Add(DSO.Tables(0).Rows(i).Item("Product").ToString)
                subitems.SubItems.Add(DSO.Tables(0).Rows(i).Item("Problem").ToString)
                nodesi.Add(subitems)
                If i Mod 2 = 0 Then
                    ' Setting the colour after the item is added still applies, because the list
                    ' holds the same item object.
                    subitems.BackColor = System.Drawing.Color.PowderBlue
                End If
            End If

        Next
        ' Items are added only after this call, so the displayed order is the query's BNo order.
        lstProduct.Sort()
        lstProduct.Items.AddRange(nodesi.ToArray())

    End Sub

    ''' <summary>
    ''' Reads until the reader is exhausted. The first column becomes the item text, or empty when
    ''' it is null. Null columns are skipped rather than left blank, so later values move left into
    ''' earlier subitem positions.
    ''' </summary>
    Public Sub FillListView(ByRef lvList As ListView, ByRef myData As OleDbDataReader)
        Dim nodesi As New List(Of ListViewItem)()
        While myData.Read
            Dim subitems As New ListViewItem()
            Dim numb As String
            numb = IIf(myData.IsDBNull(0), "", myData.GetValue(0))
            subitems.Text = numb
            For I = 1 To myData.FieldCount - 1
                If myData.IsDBNull(I) Then Continue For
                subitems.SubItems.Add(myData.GetValue(I))
            Next
            nodesi.Add(subitems)
        End While
        lvList.Items.AddRange(nodesi.ToArray())
    End Sub

    ''' <summary>
    ''' Returns Object: either the reader from the PaintingGrid stored procedure or the caught
    ''' Exception, so the caller must check which one it got.
    ''' </summary>
    Public Function GetDataSP()
        Dim myData As OleDbDataReader
        Dim cmd As New OleDbCommand
        Try
            cmd.Connection = con
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "PaintingGrid"
            myData = cmd.ExecuteReader
            Return myData
        Catch ex As Exception
            Return ex
        End Try
    End Function

    Public Function GetData(ByVal sSQL As String)
        Dim myData As OleDbDataReader
        Dim cmd As New OleDbCommand(sSQL)
        Try
            cmd.Connection = con
            myData = cmd.ExecuteReader
            Return myData
        Catch ex As Exception
            Return ex
        End Try
    End Function

    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim cmd As New OleDbCommand

        cmd = New OleDbCommand

        If Not blnEdit Then
            ' Values are joined with "~" in the same order as the field list. BNo comes from
            ' GetID, and the date and time are today's, in short formats.
            SaveDetails("BarcodeProblem", "iBNo,dProbDate,wProbTime,wProduct,wProblem", GetID("BarcodeProblem", "BNo", "") & "~" & FormatDateTime(Date.Today, DateFormat.ShortDate) & "~" & FormatDateTime(DateAndTime.Now.TimeOfDay.ToString, DateFormat.ShortTime) & "~" & txtScan.Text & "~" & cboProblem.Text)
        Else
            ' BNo is left out of the fields and used as the WHERE key, taken from lblBNo as set by
            ' the double-click.
            UpdateDetails("BarcodeProblem", "dProbDate,wProbTime,wProduct,wProblem", FormatDateTime(Date.Today, DateFormat.ShortDate) & "~" & FormatDateTime(DateAndTime.Now.TimeOfDay.ToString, DateFormat.ShortTime) & "~" & txtScan.Text & "~" & cboProblem.Text, "BNo=" & lblBNo.Text & "")
        End If
        ' Only an update shows a confirmation; both branches clear edit mode and refresh the list.
        If Not blnEdit Then
            blnEdit = False
            DisplayData()
        Else
            MsgBox("Details has been Updated successfully.")
            blnEdit = False
            DisplayData()
        End If
        txtScan.Text = ""
        txtScan.Focus()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblBarcodeProblem.ForeColor = Color.White
    End Sub


    Private Sub lstProduct_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstProduct.ColumnClick
        Me.lstProduct.Sort()
    End Sub

    Private Sub lstProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduct.DoubleClick
        blnEdit = True
        ' Subitem 0 is BNo, 3 is Product and 4 is Problem, following DisplayData's column order.
        ' Date and time are not copied because save stamps new ones.
        lblBNo.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(0).Text
        txtScan.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(3).Text
        cboProblem.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(4).Text
    End Sub

    Private Sub lstProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown
        If e.KeyCode = Keys.Delete AndAlso lstProduct.SelectedItems.Count > 0 Then
            Dim sTitle = "Confirm"
            Dim sMsg = "really delete row?"
            Dim sButtons = MessageBoxButtons.OKCancel
            If MessageBox.Show(sMsg, sTitle, sButtons) = DialogResult.OK Then
                Dim cmd As New OleDbCommand
                cmd.CommandText = "DELETE FROM BarcodeProblem WHERE BNo=?"
                cmd.Parameters.Clear()
                ' The key is the first selected item's BNo text converted with CLng.
                cmd.Parameters.AddWithValue("@BNo", CLng(lstProduct.SelectedItems(0).Text))
                cmd.Connection = con
                cmd.ExecuteNonQuery()
                ' If the deleted row was the one loaded for editing, edit mode is dropped so the
                ' next save inserts a row instead.
                If blnEdit AndAlso lstProduct.SelectedItems(0).Text = lblBNo.Text Then blnEdit = False
                MsgBox("Deleted")
                DisplayData()
            End If
        End If
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        txtScan.Text = ""
        ' cboProblem and lblBNo keep their values; only the scan text and edit mode are reset.
        blnEdit = False
    End Sub

    Private Sub cboSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearch.SelectedIndexChanged
        ' Changing the filter reruns the query with the chosen problem, or with none for ALL.
        DisplayData()
    End Sub
End Class
