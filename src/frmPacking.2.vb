' Handles the packing form's exit and its cascading product pickers. While gotF is True, each
' picker passes its ProductMaster column name to FilterData. FilterData filters on that picker and
' every earlier one, in the fixed order MainCategory, Category, Brand, Description, sSize,
' StyleCode, Shade, then refills only the later pickers with distinct matching values. Choosing a
' colour instead looks up Warranty and ServiceAfter for the full selection. Exit is refused while
' Add, Edit and Delete are all disabled; otherwise the form closes, dtProd is refilled from
' ProductMaster and the main window's database panel is shown.
Imports System.Data.OleDb

Partial Public Class frmPacking
    Inherits System.Windows.Forms.Form

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' When all three buttons are disabled, the user is told to press Save and the form stays
        ' open.
        If btnAdd.Enabled = False And btnDelete.Enabled = False And btnEdit.Enabled = False Then
            MsgBox("Please First click Save", , "Press Save(left - end corner)")
            Exit Sub
        End If
        ' Close does not end this handler, so the reload and main-window updates below still run
        ' after it.
        Me.Close()
        Dim strCols As String
        ' The first column of the product query is whatever SaleParticular holds in this company's
        ' CompanySetup row, so the query text depends on that stored value.
        strCols = modGeneral.GetColumnData("SaleParticular", "CompanySetup", "CompanyID=" & strCompanyID & "")
        Dim dacProd As New OleDbDataAdapter("SELECT " & strCols & ",Quantity,CutOff,Barcode,ProductID,MainCategory,Category,Brand,Description,StyleCode,sSize,Shade FROM ProductMaster", con)
        ' Fill loads the rows into the shared dtProd table.
        dacProd.Fill(dtProd)
        My.Forms.mdiMain.lblPacking.ForeColor = Color.White
        My.Forms.mdiMain.pnlDB.Visible = True
        My.Forms.mdiMain.pnlDB.BringToFront()
    End Sub

    Private Sub cboMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMain.SelectedIndexChanged
        If gotF Then
            FilterData("MainCategory")
        End If
        ' Only the two top-level pickers clear blnBarcodeExist; the lower pickers leave it
        ' unchanged.
        blnBarcodeExist = False
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        If gotF Then
            FilterData("Category")
        End If
        blnBarcodeExist = False
    End Sub

    Private Sub cboDescription_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDescription.SelectedIndexChanged
        If gotF Then
            FilterData("Description")
        End If
    End Sub

    Private Sub cboBrand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBrand.SelectedIndexChanged
        If gotF Then
            FilterData("Brand")
        End If
    End Sub

    Private Sub cboSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSize.SelectedIndexChanged
        If gotF Then
            FilterData("sSize")
        End If
    End Sub

    Private Sub cboColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboColor.SelectedIndexChanged
        Dim strFilters As String
        ' Each picker value has its single quotes doubled so that it stays inside its SQL string
        ' literal, and all seven pickers must match.
        strFilters = modGeneral.GetColumnDataMulti("Warranty,ServiceAfter", "ProductMaster", "MainCategory='" & Replace(cboMain.Text, "'", "''") & "' AND Category='" & Replace(cboCategory.Text, "'", "''") & "' AND Brand='" & Replace(cboBrand.Text, "'", "''") & "' AND [Description]='" & Replace(cboDescription.Text, "'", "''") & "' AND StyleCode='" & Replace(cboStyleCode.Text, "'", "''") & "' AND Shade='" & Replace(cboColor.Text, "'", "''") & "' AND sSize='" & Replace(cboSize.Text, "'", "''") & "'")
        Dim strFil() As String = strFilters.Split("~"c)
        ' A UBound of zero means the result held no '~', and the text boxes keep their old values.
        ' A result of "12~6" puts 12 in Warranty and 6 in ServiceAfter.
        If UBound(strFil) <> 0 Then
            txtWarranty.Text = strFil(0)
            txtServiceAfter.Text = strFil(1)
        End If
    End Sub

    Private Sub cboStyleCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStyleCode.SelectedIndexChanged
        If gotF Then
            FilterData("StyleCode")
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the lists of the pickers below the changed one, using the current text of that
    ''' picker and every picker above it as the filter.
    ''' </summary>
    Private Sub FilterData(ByVal strFilter As String)
        Dim i, j As Integer
        Dim strSQL As String
        Dim strWhere As String = ""
        Dim strVal As String = ""
        Dim strFil() As String
        Dim strFilters As String = ""
        Dim strVals(6) As String
        Dim strCols(6) As String
        strVals(0) = Replace(cboMain.Text, "'", "''")
        strVals(1) = Replace(cboCategory.Text, "'", "''")
        strVals(2) = Replace(cboBrand.Text, "'", "''")
        strVals(3) = Replace(cboDescription.Text, "'", "''")
        strVals(4) = Replace(cboSize.Text, "'", "''")
        strVals(5) = Replace(cboStyleCode.Text, "'", "''")
        strVals(6) = Replace(cboColor.Text, "'", "''")
        strCols(0) = "MainCategory"
        strCols(1) = "Category"
        strCols(2) = "Brand"
        strCols(3) = "Description"
        strCols(4) = "sSize"
        strCols(5) = "StyleCode"
        strCols(6) = "Shade"
        ' Finds the position of the changed picker. If strFilter matches none of the names, i
        ' finishes at 7, so all seven clauses are built but the refill loop, running from 8 to 6,
        ' never executes.
        For i = 0 To strCols.Count - 1
            If strCols(i) = strFilter Then
                Exit For
            End If
        Next
        For j = 0 To i
            ' Each clause is written with a leading null character, so the Split below yields an
            ' empty first element. That is why the joining loop starts at 1.
            If j = 0 Then strWhere = strWhere & vbNullChar & "MainCategory = '" & strVals(j) & "'"
            If j = 1 Then strWhere = strWhere & vbNullChar & "Category = '" & strVals(j) & "'"
            ' Only the stored Brand is trimmed before the comparison; the picker text is not.
            If j = 2 Then strWhere = strWhere & vbNullChar & "Trim(Brand) = '" & strVals(j) & "'"
            If j = 3 Then strWhere = strWhere & vbNullChar & "Description = '" & strVals(j) & "'"
            If j = 4 Then strWhere = strWhere & vbNullChar & "sSize = '" & strVals(j) & "'"
            If j = 5 Then strWhere = strWhere & vbNullChar & "StyleCode = '" & strVals(j) & "'"
            If j = 6 Then strWhere = strWhere & vbNullChar & "Shade = '" & strVals(j) & "'"
        Next
        strFil = Split(strWhere, vbNullChar)
        For j = 1 To UBound(strFil)
            strFilters = strFilters & " AND " & strFil(j)
        Next
        ' Mid from position 6 drops the leading " AND ", which is five characters long. For Brand,
        ' i is 2 and the result is MainCategory = 'a' AND Category = 'b' AND Trim(Brand) = 'c'.
        strFilters = Mid(strFilters, 6)
        ' Only pickers after the changed one are refilled. Choosing Brand reloads Description,
        ' Size, StyleCode and Colour, while choosing StyleCode reloads only Colour. Earlier
        ' pickers keep their lists.
        For j = i + 1 To strVals.Count - 1
            If j = 0 Then strVal = "MainCategory"
            If j = 1 Then strVal = "Category"
            If j = 2 Then strVal = "Brand"
            If j = 3 Then strVal = "Description"
            ' sSize and Shade are bracketed in the query, and the same bracketed text is passed to
            ' FillCombo as its column name.
            If j = 4 Then strVal = "[sSize]"
            If j = 5 Then strVal = "StyleCode"
            If j = 6 Then strVal = "[Shade]"

            strSQL = "Select Distinct " & strVal & " From ProductMaster" & " Where " & strFilters
            If strCols(j) = "MainCategory" Then FillCombo(cboMain, strSQL, strVal, 0)
            If strCols(j) = "Category" Then FillCombo(cboCategory, strSQL, strVal, 0)
            If strCols(j) = "Brand" Then FillCombo(cboBrand, strSQL, strVal, 0)
            If strCols(j) = "Description" Then FillCombo(cboDescription, strSQL, strVal, 0)
            If strCols(j) = "sSize" Then FillCombo(cboSize, strSQL, strVal, 0)
            If strCols(j) = "StyleCode" Then FillCombo(cboStyleCode, strSQL, strVal, 0)
            If strCols(j) = "Shade" Then FillCombo(cboColor, strSQL, strVal, 0)

        Next
    End Sub

End Class
