' Host form for the report viewer: frmSale and frmPurchaseReturn (ReportView) add a CrystalReportViewer to it and show it.
Public Class frmCrystalReport

End Class
