' Stand-in for the Crystal Reports renderer's viewer (CrystalDecisions.Windows.Forms): a control that shows the
' rows of its ReportSource's data set in a grid.
Namespace Global.CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits Control

        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Private source As Object

        Public Sub New()
            Controls.Add(grid)
        End Sub

        ''' <summary>
        ''' These toolbar and group-tree switches are only stored and change nothing on screen,
        ''' unlike the real viewer, where each one hides or shows its part.
        ''' </summary>
        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property ShowExportButton As Boolean
        Public Property ShowPageNavigateButtons As Boolean
        Public Property ShowCloseButton As Boolean
        Public Property ShowPrintButton As Boolean
        Public Property ShowZoomButton As Boolean

        Public Property BorderStyle As BorderStyle
            Get
                Return grid.BorderStyle
            End Get
            Set(ByVal value As BorderStyle)
                grid.BorderStyle = value
            End Set
        End Property

        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                source = value
                Dim ds As DataSet = CType(value, CrystalReports.Engine.ReportDocument).DataSet
                grid.DataSource = ds
                grid.DataMember = ds.Tables(0).TableName
            End Set
        End Property
    End Class
End Namespace
