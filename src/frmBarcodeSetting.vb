Imports System.Data.OleDb

Public Class frmBarcodeSetting

    Private Sub frmBarcodeSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Rows arrive sorted by SettingName then SrNo. The grid is bound to this DataTable, so
        ' edits made in the grid land in it.
        Dim daData As New OleDbDataAdapter("SELECT * FROM BarcodeSetting ORDER BY SettingName,SrNo", con)
        Dim dtData As New DataTable
        daData.Fill(dtData)
        dgvSetting.DataSource = dtData
    End Sub

    ''' <summary>
    ''' Saving replaces the whole table with the grid's rows, in the column order of tblClm.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim strClm() As String = tblClm("BarcodeSetting")
        ' Commits the cell still being edited, so its value reaches the DataTable before the rows
        ' are read.
        dgvSetting.EndEdit()
        DeleteDetails("BarcodeSetting", "")
        ' Select() with no filter skips rows deleted in the grid, so those rows are not written
        ' back.
        For Each dr As DataRow In CType(dgvSetting.DataSource, DataTable).Select()
            Dim strValues As String = ""
            For Each clm As String In strClm
                ' Each tblClm name carries one leading prefix character, as in the field lists of
                ' frmPurchaseOrder, so Mid(clm, 2) gives the DataRow column name. Substring(1)
                ' below then drops the leading ~.
                strValues &= "~" & dr(Mid(clm, 2)).ToString
            Next
            SaveDetails("BarcodeSetting", Join(strClm, ","), strValues.Substring(1))
        Next
        MsgBox("Details has been Updated successfully.")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblDesignLabel.ForeColor = Color.White
    End Sub
End Class
