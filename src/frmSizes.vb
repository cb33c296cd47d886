' Lists, adds, replaces and deletes rows of the SizeMaster table, where each row ties an order
' number (SrNo) and a size (sSize) to a MainCategory and Category pair. The search combos cboSMain
' and cboSCategory choose which pair DisplayData shows in lstProduct. The entry panel's combos
' cboMain and cboCategory load that pair's rows into dgvSize for editing. Saving deletes every
' stored row of the entry pair and then inserts the grid's rows again, so the grid replaces the
' pair's whole set. Every query runs on the shared connection con.
Imports System.Data.OleDb

Public Class frmSizes
    Public Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As IntPtr) As Integer
    ''' <summary>
    ''' blnEdit is True when the entry panel is opened by double-clicking the list and False when it
    ''' is opened with Add or after a save.
    ''' </summary>
    Dim blnEdit, GotFocus As Boolean

    Private Sub frmSizeMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        blnEdit = False
        GotFocus = False

        ' DisplayData filters on the text of cboSMain and cboSCategory, so these combos are filled
        ' before it first runs.
        FillCombo(cboSMain, "SELECT DISTINCT [MainCategory] FROM SizeMaster", "SizeMaster", 0)
        FillCombo(cboSCategory, "SELECT DISTINCT [Category] FROM SizeMaster", "SizeMaster", 0)
        FillCombo(cboMain, "SELECT DISTINCT [MainCategory] FROM SizeMaster", "SizeMaster", 0)

        cmdSave.Enabled = False
        DisplayData()
    End Sub

    Private Sub DisplayData()
        Dim rsData As OleDbDataReader
        Dim strSQL As String = ""
        Dim I As Integer
        Dim lvItems As New List(Of ListViewItem)

        I = 0
        ' OleDb binds ? placeholders by position, so the names given to AddWithValue do not
        ' matter, but the order of the calls must match the order of the placeholders.
        strSQL = "SELECT * FROM SizeMaster WHERE MainCategory= ? AND Category= ?"
        Dim daData As New OleDbDataAdapter(strSQL & " Order By SrNo", con)
        daData.SelectCommand.Parameters.AddWithValue("@MainCategory", cboSMain.Text)
        daData.SelectCommand.Parameters.AddWithValue("@Category", cboSCategory.Text)
        Dim dsData As New DataSet
        daData.Fill(dsData)

        'set up columns
        With lstProduct

            ' Clear removes the columns as well as the items, so adding the four columns again on
            ' every refresh does not duplicate them.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True

            .Columns.Add("OrderNo", 50, HorizontalAlignment.Center)
            .Columns.Add("MainCategory", 140, HorizontalAlignment.Center)
            .Columns.Add("Category", 140, HorizontalAlignment.Center)
            .Columns.Add("Size", 75, HorizontalAlignment.Center)

        End With

        ' Rows with an empty SrNo are skipped, but K still counts every table row, so the shading
        ' follows table position: with rows 0, 1 and 2 and row 1 skipped, both shown rows are
        ' shaded.
        For K = 0 To dsData.Tables(0).Rows.Count - 1
            Dim lviProducts As New ListViewItem()
            If dsData.Tables(0).Rows(K).Item("SrNo").ToString <> "" Then
                lviProducts.Text = dsData.Tables(0).Rows(K).Item("SrNo").ToString
                lviProducts.SubItems.Add(dsData.Tables(0).Rows(K).Item("MainCategory").ToString)
                lviProducts.SubItems.Add(dsData.Tables(0).Rows(K).Item("Category").ToString)
                lviProducts.SubItems.Add(dsData.Tables(0).Rows(K).Item("sSize").ToString)
                lvItems.Add(lviProducts)

                If K Mod 2 = 0 Then
                    lviProducts.BackColor = Color.PowderBlue
                End If
            End If
        Next
        lstProduct.Sort()
        ' The items are collected first and added in one AddRange call, in the SrNo order that the
        ' query returns.
        lstProduct.Items.AddRange(lvItems.ToArray)
    End Sub

    ''' <summary>
    ''' Puts the first column of each record in the item text and every further column in a subitem,
    ''' turning DBNull into an empty string so that each column has a cell.
    ''' </summary>
    Public Sub FillListView(ByRef lvList As ListView, ByRef myData As OleDbDataReader)
        Dim lvItems As New List(Of ListViewItem)

        While myData.Read
            Dim lviProducts As New ListViewItem()
            Dim sText As String = IIf(myData.IsDBNull(0), "", myData.GetValue(0))
            lviProducts.Text = sText
            ' Null columns are added as empty subitems, so later values stay under their headers.
            For I As Integer = 1 To myData.FieldCount - 1
                If myData.IsDBNull(I) Then
                    lviProducts.SubItems.Add("")
                    Continue For
                End If
                lviProducts.SubItems.Add(myData.GetValue(I))
            Next
            lvItems.Add(lviProducts)

        End While
        lvList.Items.AddRange(lvItems.ToArray)
    End Sub

    ''' <summary>
    ''' The return type is Object: it returns the open reader from the PaintingGrid procedure, or
    ''' the caught Exception if the call fails, so a caller tells the two apart by type.
    ''' </summary>
    Public Function GetDataSP()
        Dim cmdSP As New OleDbCommand
        Try
            cmdSP.Connection = con
            cmdSP.CommandType = CommandType.StoredProcedure
            cmdSP.CommandText = "PaintingGrid"

            Dim drout As OleDbDataReader
            drout = cmdSP.ExecuteReader()

            Return drout
        Catch ex As Exception
            Return ex
        End Try

    End Function

    ''' <summary>
    ''' Works like GetDataSP but runs the given SQL text, returning either a reader or the caught
    ''' Exception.
    ''' </summary>
    Public Function GetData(ByVal sSQL As String)

        Dim cmd As New OleDbCommand(sSQL)
        Try
            cmd.Connection = con
            Dim drout As OleDbDataReader
            drout = cmd.ExecuteReader()

            Return drout
        Catch ex As Exception
            Return ex
        End Try

    End Function

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' The button's caption holds the mode: "&Add" opens a blank entry panel and "&Cancel"
        ' closes it without saving; the & marks the access key.
        If cmdAdd.Text <> "&Cancel" Then
            pnlEntry.Visible = True
            cmdAdd.Text = "&Cancel"
            lstProduct.Visible = False
            cmdSave.Enabled = True
            cmdExit.Enabled = False
            blnEdit = False
        Else
            pnlEntry.Visible = False
            cmdAdd.Text = "&Add"
            lstProduct.Visible = True
            cmdSave.Enabled = False
            cmdExit.Enabled = True
        End If

    End Sub

    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim DelCmd As New OleDbCommand
        ' Every stored row of the entry pair is removed before the inserts, so rows deleted from
        ' the grid disappear and edited rows are not duplicated.
        DelCmd.CommandText = "DELETE FROM SizeMaster WHERE MainCategory=? AND Category=?"
        DelCmd.Parameters.AddWithValue("@MainCategory", cboMain.Text)
        DelCmd.Parameters.AddWithValue("@Category", cboCategory.Text)
        DelCmd.Connection = con
        DelCmd.ExecuteNonQuery()

        For i = 0 To dgvSize.Rows.Count - 1
            ' Val returns 0 for a blank, non-numeric or zero order number, so such rows, including
            ' the blank row kept at the bottom of the grid, are not saved; Val("3a") gives 3, so
            ' that row is saved.
            If Val(dgvSize.Item(0, i).Value) <> 0 Then
                ' The values are joined with ~ in the same order as the names in the field list.
                SaveDetails("SizeMaster", "iSrNo,wMainCategory,wCategory,wsSize", dgvSize.Item(0, i).Value & "~" & cboMain.Text & "~" & cboCategory.Text & "~" & dgvSize.Item(1, i).Value)
            End If
        Next

        blnEdit = False
        pnlEntry.Visible = False
        cmdAdd.Text = "&Add"
        ' The refreshed list shows the pair chosen in the search combos, which may differ from the
        ' pair just saved.
        DisplayData()
        lstProduct.Visible = True
        cmdExit.Enabled = True
        cmdSave.Enabled = False
        MsgBox("Details has been Updated successfully.")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblSizes.ForeColor = Color.White
    End Sub

    Private Sub lstProduct_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstProduct.ColumnClick
        lstProduct.Sort()
    End Sub

    ''' <summary>
    ''' The panel opens on the pair currently chosen in the search combos, not on the clicked row's
    ''' values.
    ''' </summary>
    Private Sub lstProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduct.DoubleClick
        pnlEntry.Visible = True
        cmdAdd.Text = "&Cancel"
        lstProduct.Visible = False
        cmdSave.Enabled = True
        cmdExit.Enabled = False
        blnEdit = True

        cmdSave.Enabled = True


        ' The main category is set first, so its SelectedIndexChanged handler can refill
        ' cboCategory before the category text is set, which loads that pair's rows into the grid.
        cboMain.Text = cboSMain.Text
        cboCategory.Text = cboSCategory.Text
    End Sub

    Private Sub lstProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown
        If e.KeyCode = Keys.Delete AndAlso Me.lstProduct.SelectedItems.Count > 0 Then
            Dim Capt As String = "Confirm"
            Dim Text As String = "really delete row?"
            Dim Buttons As MessageBoxButtons = MessageBoxButtons.OKCancel
            If MessageBox.Show(Text, Capt, Buttons) = DialogResult.OK Then
                Dim DelCmd As New OleDbCommand
                ' The row is found by its order number and its pair, because the same SrNo can
                ' appear under different pairs.
                DelCmd.CommandText = "DELETE FROM SizeMaster WHERE SrNo=? AND MainCategory=? AND Category=?"
                DelCmd.Parameters.Clear()
                DelCmd.Parameters.AddWithValue("@SrNo", Me.lstProduct.SelectedItems(0).Text & "")
                ' Subitems 1 and 2 are the MainCategory and Category columns, as DisplayData
                ' builds them.
                DelCmd.Parameters.AddWithValue("@MainCategory", Me.lstProduct.SelectedItems(0).SubItems(1).Text & "")
                DelCmd.Parameters.AddWithValue("@Category", Me.lstProduct.SelectedItems(0).SubItems(2).Text & "")
                DelCmd.Connection = con
                DelCmd.ExecuteNonQuery()
                MsgBox("Deleted")
                DisplayData()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicking the category search combo also refreshes the list, even when the selection does not
    ''' change.
    ''' </summary>
    Private Sub cboCategory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSCategory.Click
        DisplayData()
    End Sub

    Private Sub cboSize_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        DisplayData()
    End Sub

    Private Sub cboMain_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSMain.SelectedIndexChanged
        DisplayData()
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSCategory.SelectedIndexChanged
        DisplayData()
    End Sub

    Private Sub cboSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        DisplayData()
    End Sub

    Private Sub cboCategory_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        Dim dsDetails As New DataSet
        Dim daDetails As New OleDbDataAdapter("SELECT * FROM SizeMaster WHERE MainCategory=? AND Category=?", con)
        daDetails.SelectCommand.Parameters.AddWithValue("@MainCategory", cboMain.Text)
        daDetails.SelectCommand.Parameters.AddWithValue("@Category", cboCategory.Text)
        Dim K As Integer
        daDetails.Fill(dsDetails)
        ' When the pair has no stored rows, the method returns before clearing, so the grid keeps
        ' its earlier contents.
        If dsDetails.Tables(0).Rows.Count = 0 Then Exit Sub
        dgvSize.Rows.Clear()
        ' The grid starts with one row and gains one more before each record is written to row K,
        ' so one blank row stays at the end: 3 records give 4 rows, with rows 0 to 2 filled.
        dgvSize.RowCount = 1
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        ' The main window's progress bar is set to the record count and stepped once per row, then
        ' reset and hidden.
        mdiMain.PBLoad.Maximum = dsDetails.Tables(0).Rows.Count
        For K = 0 To dsDetails.Tables(0).Rows.Count - 1
            dgvSize.RowCount = dgvSize.RowCount + 1
            dgvSize.Rows(K).Cells("OrderNo").Value = dsDetails.Tables(0).Rows(K).Item("SrNo").ToString
            dgvSize.Rows(K).Cells("Size").Value = dsDetails.Tables(0).Rows(K).Item("sSize").ToString
            mdiMain.PBLoad.PerformStep()
        Next
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

    Private Sub cboMain_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMain.SelectedIndexChanged
        ' The main category is placed in the SQL text, so each single quote is doubled to keep the
        ' literal whole: O'Neil becomes 'O''Neil'.
        FillCombo(cboCategory, "SELECT DISTINCT [Category] FROM SizeMaster WHERE MainCategory='" & cboMain.Text.Replace("'", "''") & "'", "SizeMaster", 0)
    End Sub

    Private Sub dgvSize_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSize.CellValueChanged
        ' Editing the last row appends a fresh one, so a blank row always stays at the bottom for
        ' the next entry; the grid's own new row, being typed in, is followed by the grid itself.
        If e.RowIndex = dgvSize.RowCount - 1 AndAlso Not dgvSize.Rows(e.RowIndex).IsNewRow Then dgvSize.Rows.Add()
    End Sub

End Class
