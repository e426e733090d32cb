<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FinalCalc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FinalCalc))
        Me.finalCRV = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.SuspendLayout()
        '
        'finalCRV
        '
        Me.finalCRV.ActiveViewIndex = -1
        Me.finalCRV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.finalCRV.Cursor = System.Windows.Forms.Cursors.Default
        Me.finalCRV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.finalCRV.Location = New System.Drawing.Point(0, 0)
        Me.finalCRV.Name = "finalCRV"
        Me.finalCRV.Size = New System.Drawing.Size(833, 446)
        Me.finalCRV.TabIndex = 0
        '
        'FinalCalc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 446)
        Me.Controls.Add(Me.finalCRV)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FinalCalc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "الحساب الختامي"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents finalCRV As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
