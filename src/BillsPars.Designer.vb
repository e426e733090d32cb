<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BillsPars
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
        Me.G11 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.REnd = New System.Windows.Forms.DateTimePicker
        Me.RStat = New System.Windows.Forms.DateTimePicker
        Me.Comm = New System.Windows.Forms.ToolStrip
        Me.showRep = New System.Windows.Forms.ToolStripButton
        Me.exitFrom = New System.Windows.Forms.ToolStripButton
        Me.G11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Comm.SuspendLayout()
        Me.SuspendLayout()
        '
        'G11
        '
        Me.G11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.G11.Controls.Add(Me.Label11)
        Me.G11.Dock = System.Windows.Forms.DockStyle.Left
        Me.G11.Location = New System.Drawing.Point(0, 0)
        Me.G11.Name = "G11"
        Me.G11.Size = New System.Drawing.Size(171, 436)
        Me.G11.TabIndex = 31
        Me.G11.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("AD-STOOR", 15.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label11.Location = New System.Drawing.Point(18, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(115, 31)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "تقارير الفواتير"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(373, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 14)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "الفترة بين"
        '
        'REnd
        '
        Me.REnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.REnd.Location = New System.Drawing.Point(105, 12)
        Me.REnd.Name = "REnd"
        Me.REnd.Size = New System.Drawing.Size(129, 20)
        Me.REnd.TabIndex = 43
        '
        'RStat
        '
        Me.RStat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.RStat.Location = New System.Drawing.Point(240, 12)
        Me.RStat.Name = "RStat"
        Me.RStat.Size = New System.Drawing.Size(129, 20)
        Me.RStat.TabIndex = 42
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Comm)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.REnd)
        Me.GroupBox1.Controls.Add(Me.RStat)
        Me.GroupBox1.Location = New System.Drawing.Point(184, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(494, 90)
        Me.GroupBox1.TabIndex = 46
        Me.GroupBox1.TabStop = False
        '
        'Comm
        '
        Me.Comm.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Comm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.showRep, Me.exitFrom})
        Me.Comm.Location = New System.Drawing.Point(3, 62)
        Me.Comm.Name = "Comm"
        Me.Comm.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Comm.Size = New System.Drawing.Size(488, 25)
        Me.Comm.TabIndex = 47
        Me.Comm.Text = "ToolStrip1"
        '
        'showRep
        '
        Me.showRep.Name = "showRep"
        Me.showRep.Size = New System.Drawing.Size(53, 22)
        Me.showRep.Text = "عرض التقرير"
        '
        'exitFrom
        '
        Me.exitFrom.Name = "exitFrom"
        Me.exitFrom.Size = New System.Drawing.Size(53, 22)
        Me.exitFrom.Text = "إغلاق"
        '
        'BillsPars
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 104)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.G11)
        Me.Name = "BillsPars"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "تقارير الفواتير"
        Me.G11.ResumeLayout(False)
        Me.G11.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Comm.ResumeLayout(False)
        Me.Comm.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents G11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents REnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents RStat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Comm As System.Windows.Forms.ToolStrip
    Friend WithEvents showRep As System.Windows.Forms.ToolStripButton
    Friend WithEvents exitFrom As System.Windows.Forms.ToolStripButton
End Class
