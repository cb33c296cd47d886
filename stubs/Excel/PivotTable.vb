' Stand-in for Microsoft Excel's PivotTable and PivotField (Excel can't be had here): only the members sRetailor calls.
' The table is laid out plainly on its sheet from row 1: each page field with "(All)", a blank row, then the column
' fields' names and items across, the row fields' names and items down. There is no data field, so the body stays empty.
Namespace Global.Microsoft.Office.Interop.Excel

    Public Class PivotTable
        Private ReadOnly sheet As Worksheet
        Private ReadOnly fields As New List(Of PivotField)
        Private ReadOnly records As New List(Of String())
        Private ReadOnly written As New List(Of (Row As Integer, Column As Integer))

        ''' <summary>The source's first row names the fields; the rows under it are copied as they are now.</summary>
        Friend Sub New(ByVal sheet As Worksheet, ByVal source As Range)
            Me.sheet = sheet
            For c As Integer = source.Left To source.Right
                fields.Add(New PivotField(Me, Convert.ToString(source.Sheet.Cell(source.Top, c))))
            Next
            For r As Integer = source.Top + 1 To source.Bottom
                Dim record(fields.Count - 1) As String
                For c As Integer = source.Left To source.Right
                    record(c - source.Left) = Convert.ToString(source.Sheet.Cell(r, c))
                    If record(c - source.Left) = "" Then record(c - source.Left) = "(blank)"
                Next
                records.Add(record)
            Next
        End Sub

        ''' <summary>A field by its name, in any case, or by its place (from 1).</summary>
        Public Function PivotFields(ByVal Index As Object) As PivotField
            If TypeOf Index Is String Then Return fields.First(Function(f) String.Equals(f.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
            Return fields(CInt(Index) - 1)
        End Function

        ''' <summary>Lays the table out again on its sheet, in place of the last layout.</summary>
        Friend Sub Layout()
            For Each cell In written
                sheet.Cell(cell.Row, cell.Column) = Nothing
            Next
            written.Clear()
            Dim pages = Placed(XlPivotFieldOrientation.xlPageField)
            Dim rowFields = Placed(XlPivotFieldOrientation.xlRowField)
            Dim columnFields = Placed(XlPivotFieldOrientation.xlColumnField)

            Dim r As Integer = 1
            For Each f In pages
                Put(r, 1, f.Name)
                Put(r, 2, "(All)")
                r += 1
            Next
            If pages.Count > 0 Then r += 1
            If columnFields.Count > 0 Then
                For k As Integer = 0 To columnFields.Count - 1
                    Put(r, rowFields.Count + 1 + k, columnFields(k).Name)
                Next
                r += 1
                Dim columnItems = Items(columnFields)
                For k As Integer = 0 To columnFields.Count - 1
                    For j As Integer = 0 To columnItems.Count - 1
                        Put(r, rowFields.Count + 1 + j, columnItems(j)(k))
                    Next
                    If k < columnFields.Count - 1 Then r += 1
                Next
            End If
            For k As Integer = 0 To rowFields.Count - 1
                Put(r, 1 + k, rowFields(k).Name)
            Next
            r += 1
            For Each item In Items(rowFields)
                For k As Integer = 0 To rowFields.Count - 1
                    Put(r, 1 + k, item(k))
                Next
                r += 1
            Next
        End Sub

        Private Function Placed(ByVal orientation As XlPivotFieldOrientation) As List(Of PivotField)
            Return fields.Where(Function(f) f.Orientation = orientation).OrderBy(Function(f) f.PlacedAt).ToList
        End Function

        ''' <summary>The different value sets of the given fields among the records, in Excel's order: numbers, text, then (blank).</summary>
        Private Function Items(ByVal placedFields As List(Of PivotField)) As List(Of String())
            Dim found = records.Select(Function(rec) placedFields.Select(Function(f) rec(fields.IndexOf(f))).ToArray) _
                .GroupBy(Function(a) String.Join(vbNullChar, a), StringComparer.CurrentCultureIgnoreCase).Select(Function(g) g.First).ToList
            found.Sort(Function(a, b)
                           For k As Integer = 0 To a.Length - 1
                               Dim x, y As Double
                               Dim order As Integer = Rank(a(k), x).CompareTo(Rank(b(k), y))
                               If order = 0 Then order = If(Rank(a(k), x) = 0, x.CompareTo(y), String.Compare(a(k), b(k), StringComparison.CurrentCultureIgnoreCase))
                               If order <> 0 Then Return order
                           Next
                           Return 0
                       End Function)
            Return found
        End Function

        ''' <summary>0 for a number (numbers then go by value), 1 for text, 2 for (blank).</summary>
        Private Shared Function Rank(ByVal item As String, ByRef number As Double) As Integer
            If item = "(blank)" Then Return 2
            Return If(Double.TryParse(item, number), 0, 1)
        End Function

        Private Sub Put(ByVal row As Integer, ByVal column As Integer, ByVal value As String)
            sheet.Cell(row, column) = value
            written.Add((row, column))
        End Sub
    End Class

    Public Class PivotField
        Private ReadOnly table As PivotTable
        Private placement As XlPivotFieldOrientation
        Private ReadOnly subtotal() As Object = {True, False, False, False, False, False, False, False, False, False, False, False}
        Private Shared placings As Integer
        Friend ReadOnly Name As String
        Friend PlacedAt As Integer

        Friend Sub New(ByVal table As PivotTable, ByVal name As String)
            Me.table = table
            Me.Name = name
        End Sub

        ''' <summary>Placing a field puts it after the fields already placed the same way, and lays the table out again.</summary>
        Public Property Orientation As XlPivotFieldOrientation
            Get
                Return placement
            End Get
            Set(ByVal value As XlPivotFieldOrientation)
                placement = value
                placings += 1
                PlacedAt = placings
                table.Layout()
            End Set
        End Property

        ''' <summary>
        ''' Index 1 is Automatic, 2 to 12 the single functions. The plain layout has no data field and so no subtotal
        ''' lines, so the setting is only kept.
        ''' </summary>
        Public Property Subtotals(ByVal Index As Object) As Object
            Get
                Return subtotal(CInt(Index) - 1)
            End Get
            Set(ByVal value As Object)
                subtotal(CInt(Index) - 1) = value
            End Set
        End Property
    End Class

End Namespace
