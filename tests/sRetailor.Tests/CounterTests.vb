' Counter order (frmCounter): the items scanned for a table are queued in HotelQueue and come back when that table is chosen.
Public Class CounterTests
    <Fact>
    Public Sub ScannedItemsOfATableComeBackWhenTheTableIsChosen()
        FreshDatabase()
        SaveDetails("HotelMaster", "wProductID,wShortName,wItem,cRate", "101~TEA~MASALA TEA~15")
        SaveDetails("HotelMaster", "wProductID,wShortName,wItem,cRate", "102~VADA~VADA PAV~20")
        Using f As New frmCounter
            f.Show()
            f.cboMRP.Text = "T4"
            f.txtScan.Text = "TEA"
            ' Setting the same text a second time queues a second TEA, which the count of 2 below
            ' checks.
            f.txtScan.Text = "TEA"
            f.cboMRP.Text = "T5"
            f.txtScan.Text = "VADA"
        End Using
        ' The queued rows outlive the disposed form and are counted straight from the database.
        Assert.Equal("2", GetColumnData("COUNT(*)", "HotelQueue", "qTable='T4' AND Particulars='MASALA TEA'"))
        Using f As New frmCounter
            f.Show()
            f.cboMRP.Text = "T4"
            Handle(f, "cboMRP_KeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Equal("MASALA TEA", f.dgvDetails.Rows(1).Cells("Particulars").Value)
            Assert.Equal("2", f.lblTotalQty.Text)
            ' 2 × 15 = 30: only T4's two teas are totalled, and T5's VADA at 20 stays out.
            Assert.Equal("30", f.lblTotal.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ItemTypedByShortNameIsQueuedUnderItsProductID()
        FreshDatabase()
        SaveDetails("HotelMaster", "wProductID,wShortName,wItem,cRate", "101~TEA~MASALA TEA~15")
        Using f As New frmCounter
            f.Show()
            f.cboMRP.Text = "T4"
            f.txtScan.Text = "TEA"
        End Using
        ' The typed short name TEA is looked up in HotelMaster, so the queue row holds product ID
        ' 101, not the text.
        Assert.Equal("101", GetColumnData("ProductID", "HotelQueue", "qTable='T4'"))
    End Sub
End Class
