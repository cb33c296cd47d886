' Stand-in for Microsoft Excel's Workbook and Sheets (Excel can't be had here): only the members sRetailor calls.
Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Workbook
        Private ReadOnly owner As Workbooks
        Friend ReadOnly Name As String

        Friend Sub New(ByVal owner As Workbooks, ByVal name As String)
            Me.owner = owner
            Me.Name = name
        End Sub

        Public ReadOnly Property Sheets As New Sheets

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return Sheets
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return Sheets.Active
            End Get
        End Property

        ''' <summary>
        ''' Writes the active sheet to Filename as tab-separated text, whatever the format asked for (as Excel does for
        ''' its text formats, only the active sheet is saved).
        ''' </summary>
        Public Sub SaveAs(ByVal Filename As Object, Optional ByVal FileFormat As Object = Nothing, Optional ByVal Password As Object = Nothing,
                          Optional ByVal WriteResPassword As Object = Nothing, Optional ByVal ReadOnlyRecommended As Object = Nothing,
                          Optional ByVal CreateBackup As Object = Nothing, Optional ByVal AccessMode As XlSaveAsAccessMode = Nothing,
                          Optional ByVal ConflictResolution As Object = Nothing, Optional ByVal AddToMru As Object = Nothing,
                          Optional ByVal TextCodepage As Object = Nothing, Optional ByVal TextVisualLayout As Object = Nothing,
                          Optional ByVal Local As Object = Nothing)
            Sheets.Active.WriteText(CStr(Filename))
        End Sub

        ''' <summary>Closes the workbook; changes not saved are dropped.</summary>
        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
            owner.Books.Remove(Me)
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly list As New List(Of Worksheet)
        Private made As Integer
        Friend Active As Worksheet

        Friend Sub New()
            Add()
        End Sub

        ''' <summary>A sheet by its place (from 1) or by its name, in any case.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                If TypeOf Index Is String Then Return list.First(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                Return list(CInt(Index) - 1)
            End Get
        End Property

        ''' <summary>A new sheet (Sheet2 ...) put before the active sheet; it becomes the active sheet.</summary>
        Public Function Add() As Object
            made += 1
            Dim sheet As New Worksheet With {.Name = "Sheet" & made}
            list.Insert(If(Active Is Nothing, 0, list.IndexOf(Active)), sheet)
            Active = sheet
            Return sheet
        End Function
    End Class

End Namespace
