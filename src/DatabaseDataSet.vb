Partial Public Class DatabaseDataSet

    Partial Public Class SalesInformationRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' A DataRow can only be built from the DataRowBuilder that a DataTable supplies when it
        ''' creates a row, so rows of this type come from a table's row-creation path rather than
        ''' from a plain New.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    ''' <summary>
    ''' Signature for handlers told about a change to a SalesInformationRow; the event argument
    ''' pairs the row with the DataRowAction (such as Add, Change or Delete) that happened to it.
    ''' </summary>
    Public Delegate Sub SalesInformationRowChangeEventHandler(ByVal sender As Object, ByVal e As SalesInformationRowChangeEvent)

    ''' <summary>
    ''' Event data for SalesInformationRowChangeEventHandler; both values are fixed when the object
    ''' is built.
    ''' </summary>
    Public Class SalesInformationRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' ReadOnly fields can be assigned only in the constructor, so a handler can read but not
        ''' swap the row or the action it was given.
        ''' </summary>
        Public ReadOnly Row As SalesInformationRow
        Public ReadOnly Action As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As SalesInformationRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
    End Class

    Partial Public Class ProductMasterDataTable
        Inherits Global.System.Data.DataTable

        ''' <summary>
        ''' Builds the ProductMaster schema in code. The table name matches the ProductMaster table
        ''' queried elsewhere. Columns are appended in this order, so their ordinals follow it, with
        ''' ProductID as 0 and CutOff as 16. No primary key or unique constraint is set, so repeated
        ''' ProductID or Barcode values are accepted. Every column allows DBNull by default. Adding
        ''' a second column with an existing name throws DuplicateNameException.
        ''' </summary>
        Public Sub New()
            MyBase.New("ProductMaster")
            Me.Columns.Add("ProductID", GetType(String))
            Me.Columns.Add("Category", GetType(String))
            Me.Columns.Add("Brand", GetType(String))
            Me.Columns.Add("sSize", GetType(String))
            ' Money and stock amounts (Quantity, MRP, Price, Tax, ShopSalePer, ShopSale) are
            ' Decimal, so values such as 0.1 are kept exactly rather than as binary fractions.
            Me.Columns.Add("Quantity", GetType(Decimal))
            Me.Columns.Add("MRP", GetType(Decimal))
            Me.Columns.Add("Price", GetType(Decimal))
            ' Pic holds the raw image bytes, while PicSize is a separate Integer column and is not
            ' derived from the array's length.
            Me.Columns.Add("Pic", GetType(Byte()))
            Me.Columns.Add("PicSize", GetType(Integer))
            Me.Columns.Add("NetContent", GetType(String))
            Me.Columns.Add("Description", GetType(String))
            Me.Columns.Add("Tax", GetType(Decimal))
            Me.Columns.Add("Barcode", GetType(String))
            ' GQty and CutOff are Integer, so they hold whole numbers only, unlike the Decimal
            ' Quantity.
            Me.Columns.Add("GQty", GetType(Integer))
            Me.Columns.Add("ShopSalePer", GetType(Decimal))
            Me.Columns.Add("ShopSale", GetType(Decimal))
            Me.Columns.Add("CutOff", GetType(Integer))
        End Sub

        ''' <summary>
        ''' Each accessor looks the column up by name on every call. DataColumnCollection returns
        ''' Nothing for an unknown name, so a removed or renamed column surfaces as a null reference
        ''' where the result is used, not here.
        ''' </summary>
        Public ReadOnly Property ProductIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("ProductID")
            End Get
        End Property

        Public ReadOnly Property CategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Category")
            End Get
        End Property

        Public ReadOnly Property BrandColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Brand")
            End Get
        End Property

        Public ReadOnly Property sSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("sSize")
            End Get
        End Property

        Public ReadOnly Property QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Quantity")
            End Get
        End Property

        Public ReadOnly Property MRPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("MRP")
            End Get
        End Property

        Public ReadOnly Property PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Price")
            End Get
        End Property

        Public ReadOnly Property PicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Pic")
            End Get
        End Property

        Public ReadOnly Property PicSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("PicSize")
            End Get
        End Property

        Public ReadOnly Property NetContentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("NetContent")
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Description")
            End Get
        End Property

        Public ReadOnly Property TaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Tax")
            End Get
        End Property

        Public ReadOnly Property BarcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Barcode")
            End Get
        End Property

        Public ReadOnly Property GQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("GQty")
            End Get
        End Property

        Public ReadOnly Property ShopSalePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("ShopSalePer")
            End Get
        End Property

        Public ReadOnly Property ShopSaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("ShopSale")
            End Get
        End Property

        Public ReadOnly Property CutOffColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("CutOff")
            End Get
        End Property

    End Class

    Partial Public Class SalesDetailDataTable
        Inherits Global.System.Data.DataTable

        ''' <summary>
        ''' Builds the SalesDetail schema: one row per invoice line, tied to an invoice by the
        ''' String InvoiceNo and numbered by SrNo. As in ProductMaster, no key or constraint is set,
        ''' so nothing stops two lines having the same InvoiceNo and SrNo.
        ''' </summary>
        Public Sub New()
            MyBase.New("SalesDetail")
            Me.Columns.Add("SrNo", GetType(Integer))
            Me.Columns.Add("InvoiceNo", GetType(String))
            Me.Columns.Add("ProductID", GetType(String))
            Me.Columns.Add("SerialNo", GetType(String))
            Me.Columns.Add("Particulars", GetType(String))
            Me.Columns.Add("Quantity", GetType(Decimal))
            Me.Columns.Add("MRP", GetType(Decimal))
            Me.Columns.Add("Rate", GetType(Decimal))
            Me.Columns.Add("Amount", GetType(Decimal))
            ' Name, Address and CompanyID sit on every line, so each detail row carries its own
            ' copy of the party and company rather than a reference to them.
            Me.Columns.Add("Name", GetType(String))
            Me.Columns.Add("Address", GetType(String))
            Me.Columns.Add("CompanyID", GetType(String))
            ' Margin and Free are String, so arithmetic on them needs an explicit conversion.
            ' Discount is Decimal, and DiscountPer is Integer, which holds whole percentages only.
            Me.Columns.Add("Margin", GetType(String))
            Me.Columns.Add("DiscountPer", GetType(Integer))
            Me.Columns.Add("Discount", GetType(Decimal))
            Me.Columns.Add("Free", GetType(String))
        End Sub

        Public ReadOnly Property SrNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("SrNo")
            End Get
        End Property

        Public ReadOnly Property InvoiceNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("InvoiceNo")
            End Get
        End Property

        ''' <summary>
        ''' This returns SalesDetail's own ProductID column, a different DataColumn from
        ''' ProductMaster's. No DataRelation links the two tables here, so matching rows across them
        ''' is left to the caller.
        ''' </summary>
        Public ReadOnly Property ProductIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("ProductID")
            End Get
        End Property

        Public ReadOnly Property SerialNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("SerialNo")
            End Get
        End Property

        Public ReadOnly Property ParticularsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Particulars")
            End Get
        End Property

        Public ReadOnly Property QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Quantity")
            End Get
        End Property

        Public ReadOnly Property MRPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("MRP")
            End Get
        End Property

        Public ReadOnly Property RateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Rate")
            End Get
        End Property

        Public ReadOnly Property AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Amount")
            End Get
        End Property

        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Name")
            End Get
        End Property

        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Address")
            End Get
        End Property

        Public ReadOnly Property CompanyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("CompanyID")
            End Get
        End Property

        Public ReadOnly Property MarginColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Margin")
            End Get
        End Property

        Public ReadOnly Property DiscountPerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("DiscountPer")
            End Get
        End Property

        Public ReadOnly Property DiscountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Discount")
            End Get
        End Property

        Public ReadOnly Property FreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Free")
            End Get
        End Property

    End Class

End Class

Namespace DatabaseDataSetTableAdapters
    ''' <summary>
    ''' Inheriting Component lets the adapter be placed on a form's component tray. Only the
    ''' ClearBeforeFill flag is declared here, and as an auto-property it starts as False until set.
    ''' </summary>
    Public Class ProductMasterTableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean
    End Class
End Namespace
