' Stand-in for Microsoft Excel's Worksheet and Range (Excel can't be had here): only the members sRetailor calls.
' A sheet keeps the values written to its cells; Range is a block of cells of one sheet.
Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Worksheet
        Friend Const MaxRows As Integer = 1048576
        Friend Const MaxColumns As Integer = 16384
        Private ReadOnly values As New Dictionary(Of (Row As Integer, Column As Integer), Object)
        Private ReadOnly pivots As New List(Of PivotTable)

        Public Property Name As String

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, MaxRows, MaxColumns)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return Cells
            End Get
        End Property

        ''' <summary>A block given by its address, such as "A1:$G$25".</summary>
        Public ReadOnly Property Range(ByVal Cell1 As Object) As Range
            Get
                Dim ends() As String = CStr(Cell1).Replace("$", "").Split(":"c)
                Dim first = Place(ends(0)), last = Place(ends(ends.Length - 1))
                Return New Range(Me, first.Row, first.Column, last.Row, last.Column)
            End Get
        End Property

        ''' <summary>Writes this sheet to Filename as tab-separated text, whatever its extension.</summary>
        Public Sub SaveAs(ByVal Filename As String)
            WriteText(Filename)
        End Sub

        ''' <summary>Makes a pivot table on this sheet from the block SourceData, whose first row names the fields.</summary>
        Public Sub PivotTableWizard(ByVal SourceType As XlPivotTableSourceType, ByVal SourceData As Range)
            pivots.Add(New PivotTable(Me, SourceData))
        End Sub

        Public Function PivotTables(ByVal Index As Object) As PivotTable
            Return pivots(CInt(Index) - 1)
        End Function

        ''' <summary>A cell's value; Nothing, DBNull and "" leave the cell empty.</summary>
        Friend Property Cell(ByVal row As Integer, ByVal column As Integer) As Object
            Get
                Dim value As Object = Nothing
                values.TryGetValue((row, column), value)
                Return value
            End Get
            Set(ByVal value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull OrElse "".Equals(value) Then
                    values.Remove((row, column))
                Else
                    values((row, column)) = value
                End If
            End Set
        End Property

        ''' <summary>The last row and the last column that hold a value (0 when the sheet is empty).</summary>
        Friend Function LastCell() As (Row As Integer, Column As Integer)
            If values.Count = 0 Then Return (0, 0)
            Return (values.Keys.Max(Function(k) k.Row), values.Keys.Max(Function(k) k.Column))
        End Function

        Friend Sub WriteText(ByVal path As String)
            Dim last = LastCell()
            Dim lines As New List(Of String)
            For r As Integer = 1 To last.Row
                Dim fields(last.Column - 1) As String
                For c As Integer = 1 To last.Column
                    fields(c - 1) = Convert.ToString(Cell(r, c))
                Next
                lines.Add(String.Join(vbTab, fields))
            Next
            IO.File.WriteAllLines(path, lines)
        End Sub

        Private Shared Function Place(ByVal address As String) As (Row As Integer, Column As Integer)
            Dim column As Integer = 0, i As Integer = 0
            While Char.IsLetter(address(i))
                column = column * 26 + (AscW(Char.ToUpperInvariant(address(i))) - AscW("A"c) + 1)
                i += 1
            End While
            Return (CInt(address.Substring(i)), column)
        End Function
    End Class

    Public Class Range
        Friend ReadOnly Sheet As Worksheet
        Friend ReadOnly Top, Left, Bottom, Right As Integer

        Friend Sub New(ByVal sheet As Worksheet, ByVal top As Integer, ByVal left As Integer, ByVal bottom As Integer, ByVal right As Integer)
            Me.Sheet = sheet
            Me.Top = top
            Me.Left = left
            Me.Bottom = bottom
            Me.Right = right
        End Sub

        ''' <summary>The cell at RowIndex, ColumnIndex counted from this block's top left cell (1, 1); setting it sets that cell's value.</summary>
        Default Public Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Object
            Get
                Dim r As Integer = Top + CInt(RowIndex) - 1, c As Integer = Left + CInt(ColumnIndex) - 1
                Return New Range(Sheet, r, c, r, c)
            End Get
            Set(ByVal value As Object)
                Sheet.Cell(Top + CInt(RowIndex) - 1, Left + CInt(ColumnIndex) - 1) = value
            End Set
        End Property

        ''' <summary>The value of the block's top left cell.</summary>
        Public Property Value As Object
            Get
                Return Sheet.Cell(Top, Left)
            End Get
            Set(ByVal value As Object)
                Sheet.Cell(Top, Left) = value
            End Set
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(Sheet, 1, Left, Worksheet.MaxRows, Right)
            End Get
        End Property

        ''' <summary>Column widths are not kept (the text written holds none), so there is nothing to fit.</summary>
        Public Sub AutoFit()
        End Sub

        ''' <summary>xlCellTypeLastCell: the cell at the sheet's last used row and last used column (A1 on an empty sheet).</summary>
        Public Function SpecialCells(ByVal Type As XlCellType) As Range
            Dim last = Sheet.LastCell()
            Dim r As Integer = Math.Max(1, last.Row), c As Integer = Math.Max(1, last.Column)
            Return New Range(Sheet, r, c, r, c)
        End Function

        ''' <summary>The block's address, such as "$G$25" or "$A$1:$G$25".</summary>
        Public ReadOnly Property Address As String
            Get
                Dim first As String = "$" & ColumnName(Left) & "$" & Top
                If Top = Bottom AndAlso Left = Right Then Return first
                Return first & ":$" & ColumnName(Right) & "$" & Bottom
            End Get
        End Property

        Private Shared Function ColumnName(ByVal column As Integer) As String
            Dim name As String = ""
            While column > 0
                name = ChrW(AscW("A"c) + (column - 1) Mod 26) & name
                column = (column - 1) \ 26
            End While
            Return name
        End Function
    End Class

End Namespace
