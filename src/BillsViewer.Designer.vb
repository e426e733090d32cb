<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BillsViewer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BillsCRV = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.SuspendLayout()
        '
        'BillsCRV
        '
        Me.BillsCRV.ActiveViewIndex = -1
        Me.BillsCRV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BillsCRV.Cursor = System.Windows.Forms.Cursors.Default
        Me.BillsCRV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BillsCRV.Location = New System.Drawing.Point(0, 0)
        Me.BillsCRV.Name = "BillsCRV"
        Me.BillsCRV.Size = New System.Drawing.Size(839, 471)
        Me.BillsCRV.TabIndex = 0
        '
        'BillsViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(839, 471)
        Me.Controls.Add(Me.BillsCRV)
        Me.Name = "BillsViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BillsViewer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BillsCRV As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
