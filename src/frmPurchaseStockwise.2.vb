' Holds the form's state flags, an adapter reading products joined with their price-list rows, and
' a grid editing control that raises events, plus construction and disposal.
Imports System.Data.OleDb
Partial Public Class frmPurchaseStockwise
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim blnFromSearch As Boolean = False
    Dim blnDisplayData As Boolean = False
    Dim inCell As Boolean = False
    ''' <summary>
    ''' The implicit inner join drops any product that has no price-list row.
    ''' </summary>
    Dim pAdp As OleDbDataAdapter = New OleDbDataAdapter("Select ProductMaster.ProductID,MainCategory,Category,Brand,[Description],StyleCode,Shade,sSize,Quantity,PurRate,MRP,ShopSale,ProductPriceList.Barcode FROM ProductMaster,ProductPriceList Where ProductMaster.ProductID=ProductPriceList.ProductID", con)
    Private WithEvents txtGridCell As New DataGridViewTextBoxEditingControl

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so base disposal still runs if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
