' Stand-in for Microsoft Excel as driven by automation (Excel and its Microsoft.Office.Interop.Excel types can't be had here):
' only the members sRetailor calls. CreateObject("Excel.Application") makes this class through its ProgId.
Imports System.Runtime.InteropServices

Namespace Global.Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Private ReadOnly bars As New Dictionary(Of String, CommandBar)(StringComparer.OrdinalIgnoreCase)
        Private shown As Boolean

        Public ReadOnly Property Workbooks As New Workbooks

        ''' <summary>The sheets of the active workbook.</summary>
        Public ReadOnly Property Sheets As Sheets
            Get
                Return Workbooks.Active.Sheets
            End Get
        End Property

        ''' <summary>
        ''' There is no window to show Excel in: when it is made visible, the active sheet of each open workbook is
        ''' written as tab-separated text to its name plus ".txt" (Book1.txt) in the current directory.
        ''' </summary>
        Public Property Visible As Boolean
            Get
                Return shown
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso Not shown Then
                    For Each book As Workbook In Workbooks.Books
                        book.Sheets.Active.WriteText(IO.Path.Combine(Environment.CurrentDirectory, book.Name & ".txt"))
                    Next
                End If
                shown = value
            End Set
        End Property

        Public ReadOnly Property CommandBars(ByVal Index As Object) As CommandBar
            Get
                If Not bars.ContainsKey(CStr(Index)) Then bars(CStr(Index)) = New CommandBar
                Return bars(CStr(Index))
            End Get
        End Property

        ''' <summary>Ends this Excel: its workbooks are closed without saving.</summary>
        Public Sub Quit()
            Workbooks.Books.Clear()
        End Sub
    End Class

    Public Class CommandBar
        Public Property Visible As Boolean = True
    End Class

    Public Class Workbooks
        Friend ReadOnly Books As New List(Of Workbook)
        Private made As Integer

        ''' <summary>A new workbook (Book1, Book2 ...) with one sheet, Sheet1; it becomes the active workbook.</summary>
        Public Function Add(Optional ByVal Template As Object = Nothing) As Workbook
            made += 1
            Dim book As New Workbook(Me, "Book" & made)
            Books.Add(book)
            Return book
        End Function

        Friend ReadOnly Property Active As Workbook
            Get
                Return Books(Books.Count - 1)
            End Get
        End Property
    End Class

End Namespace
