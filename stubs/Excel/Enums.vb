' Stand-in for Microsoft Excel's enumerations (Excel can't be had here): only the values sRetailor uses, with Excel's numbers.
Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum XlFileFormat
        xlWorkbookNormal = -4143
    End Enum

    Public Enum XlSaveAsAccessMode
        xlExclusive = 3
    End Enum

    Public Enum XlCellType
        xlCellTypeLastCell = 11
    End Enum

    Public Enum XlPivotTableSourceType
        xlDatabase = 1
    End Enum

    Public Enum XlPivotFieldOrientation
        xlRowField = 1
        xlColumnField = 2
        xlPageField = 3
    End Enum

End Namespace
