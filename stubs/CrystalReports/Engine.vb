' Stand-in for the Crystal Reports renderer (CrystalDecisions.CrystalReports.Engine), which can't be had here:
' it keeps the data set it is given and prints its summary title, when set, and its rows, one line each, through a
' PrintDocument to the named printer.
' The .rpt layout named in Load isn't read; only its name is kept as the print job's name.
Imports System.Drawing.Printing

Namespace Global.CrystalDecisions.CrystalReports.Engine
    Public Class PrintOptions
        Public Property PrinterName As String
    End Class

    Public Class SummaryInfo
        Public Property ReportTitle As String
    End Class

    Public Class ReportDocument
        Public ReadOnly Property PrintOptions As New PrintOptions
        Public ReadOnly Property SummaryInfo As New SummaryInfo
        Friend DataSet As DataSet
        Private reportName As String

        Public Sub Load(ByVal filename As String)
            reportName = filename
        End Sub

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            Me.DataSet = dataSet
        End Sub

        ' The data is pushed through SetDataSource, so there is no database to log on to.
        Public Sub SetDatabaseLogon(ByVal user As String, ByVal password As String)
        End Sub

        Private Function Lines() As List(Of String)
            Dim result As New List(Of String)
            If SummaryInfo.ReportTitle <> "" Then result.Add(SummaryInfo.ReportTitle)
            For Each tbl As DataTable In DataSet.Tables
                For Each row As DataRow In tbl.Rows
                    result.Add(String.Join("  ", row.ItemArray))
                Next
            Next
            Return result
        End Function

        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim rows As List(Of String) = Lines()
            Dim index As Integer = 0
            Dim page As Integer = 0
            Using doc As New PrintDocument, font As New Font(FontFamily.GenericMonospace, 8)
                doc.DocumentName = reportName
                doc.PrinterSettings.PrinterName = PrintOptions.PrinterName
                doc.PrinterSettings.Copies = CShort(nCopies)
                doc.PrinterSettings.Collate = collated
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        ' Drawn in points (margins come in hundredths of an inch): Mono places text right only in points.
                        e.Graphics.PageUnit = GraphicsUnit.Point
                        Dim lineHeight As Single = font.GetHeight(e.Graphics)
                        Dim perPage As Integer = Math.Max(1, CInt(Math.Floor(e.MarginBounds.Height * 0.72F / lineHeight)))
                        page += 1
                        While page < startPageN
                            index += perPage
                            page += 1
                        End While
                        Dim y As Single = e.MarginBounds.Top * 0.72F
                        For i As Integer = index To Math.Min(index + perPage, rows.Count) - 1
                            e.Graphics.DrawString(rows(i), font, Brushes.Black, e.MarginBounds.Left * 0.72F, y)
                            y += lineHeight
                        Next
                        index += perPage
                        e.HasMorePages = index < rows.Count AndAlso page < endPageN
                    End Sub
                doc.Print()
            End Using
        End Sub
    End Class
End Namespace
