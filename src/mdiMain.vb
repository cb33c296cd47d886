' Main MDI window that, on load, reads the signed-in user's permission row from the Users table
' and shows or hides each menu label to match it. The query's column order must line up one-to-one
' with the menus array. One extra final column, past the array's end, holds the hidden-records
' flag. After permissions are applied it fills the login label and version, refreshes database
' values, starts the bwDB background worker and enables Timer2.
Imports System.ComponentModel
Imports System.Management

Imports OpenPop
Imports Ionic.Zip


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mdiMain
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents DatabaseDataSet1 As sRetailor.DatabaseDataSet
    Friend WithEvents pnlReminders As System.Windows.Forms.Panel
    Friend WithEvents dgvDetails As System.Windows.Forms.DataGridView
    Friend WithEvents lblGraph As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlHelp As System.Windows.Forms.Panel
    Friend WithEvents txtHelp As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblDatabaseUpdate As System.Windows.Forms.Label
    Friend WithEvents gDetails As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblDatabaseDesign As System.Windows.Forms.Label
    Friend WithEvents lblBIM As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lblNotification As System.Windows.Forms.Label
    Friend WithEvents tbPurchase As System.Windows.Forms.TabPage
    Friend WithEvents lblPurchaseStockwise As System.Windows.Forms.Label
    Friend WithEvents lblPurchaseReturn As System.Windows.Forms.Label
    Friend WithEvents lblPurchaseOrder As System.Windows.Forms.Label
    Friend WithEvents lblPurchase As System.Windows.Forms.Label
    Friend WithEvents lblPurchaseSize As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lblHotel As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
#End Region

    Private DontMySQL As Boolean

    Dim BD, IRS, SBE, CutOff As Integer

    Dim TS As String
    Dim POProd As String
    Dim PP As Integer
    Dim PaintD As Integer
    Dim PackP As Integer
    Dim PackD As Integer
    Dim DispatchP As Integer
    Dim DispatchD As Integer
    Dim UnDel As Integer
    Dim OrderP, OrderD As Integer
    Dim CashDrawer As String
    Dim SaleQty As String
    Dim AprlQty As String
    Dim AprlQtyStill As String
    Dim PurQty As String
    Dim SaleReturnQty As String
    Dim PurDel As String
    Dim PurIR As String
    Dim PurEdit As String
    Dim UDSale As String
    Dim BarProb As String
    Dim ServicePending As String
    Dim strBody As String

    Private Sub mdiMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Order matters: label i is driven by query column i, so a new menu needs its column added
        ' at the same position in the SELECT below.
        Dim menus() As Label = {lblSale, lblPurchase, lblPurchaseSize, lblPurchaseReturn, lblPurchaseOrder, lblStock, lblStockVerification, lblPriceChange, lblScrap, lblProductPriceList, lblPacking, lblCashVoucher, lblJobCard, lblReportSale, lblReportPurchase, lblReportStock, lblClientOS, lblVendorOS, lblUser, lblCompany, lblDiscount, lblCouponMaster, lblEmail, lblContactBook, lblTax, lblSizes}
        ' Purchase is selected twice so lblPurchase and lblPurchaseSize follow one right; the 26
        ' right columns are followed by ShowHidden at index 26, which equals menus.Length.
        Dim cmdRights As New OleDb.OleDbCommand("SELECT Invoice,Purchase,Purchase,PR,PO,Stock,SV,ChangeMRP,Scrap,PriceList,Packing,CB,JobCard,RInvoice,RPurchase,RS,COS,VOS,UserMaster,Company,Discount,Coupon,Email,Telephone,TaxMaster,[Size],ShowHidden FROM Users WHERE UserName=?", con)
        ' OleDb binds ? placeholders by position, so the parameter name here is only a label.
        cmdRights.Parameters.AddWithValue("@UserName", strUName)
        Dim dr As OleDb.OleDbDataReader = cmdRights.ExecuteReader
        ' If no row matches strUName, every menu keeps its designer visibility and blnHide is left
        ' unchanged.
        If dr.Read Then
            For i As Integer = 0 To menus.Length - 1
                ' Val turns the field text into a number; any nonzero value such as 1 or -1 shows
                ' the label, while 0 or non-numeric text yields 0 and hides it.
                menus(i).Visible = Val(dr(i).ToString) <> 0
            Next
            ' A ShowHidden value of 0 sets blnHide to True; any nonzero value sets it False.
            blnHide = Val(dr(menus.Length).ToString) = 0
        End If
        dr.Close()
        lblLogin.Text = strLogin
        strVersion = Application.ProductVersion
        ' Runs synchronously on the UI thread, so it finishes before bwDB starts and before Timer2
        ' is enabled.
        UpdateDBValues()
        bwDB.RunWorkerAsync()
        Timer2.Enabled = True
    End Sub

End Class
