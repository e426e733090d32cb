' Stand-in for the Crystal Reports runtime: CrystalDecisions.Windows.Forms.CrystalReportViewer.
' A UserControl; setting ReportSource to a ReportDocument shows the rows of the data that
' report was given (SetDataSource) in a read-only DataGridView filling the control.

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly grid As New DataGridView With {
            .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
        Private source As Object

        Public Sub New()
            Controls.Add(grid)
        End Sub

        Public Property ActiveViewIndex As Integer = -1

        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(value As Object)
                source = value
                Dim rep = TryCast(value, ReportDocument)
                grid.DataSource = If(rep Is Nothing, Nothing, rep.BindableData())
            End Set
        End Property
    End Class
End Namespace
