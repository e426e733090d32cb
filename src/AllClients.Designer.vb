<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllClients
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
        Me.Comm = New System.Windows.Forms.ToolStrip()
        Me.refrech = New System.Windows.Forms.ToolStripButton()
        Me.exitFrom = New System.Windows.Forms.ToolStripButton()
        Me.dgrid = New System.Windows.Forms.DataGridView()
        Me.clientName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.backs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.payed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.remain = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Comm.SuspendLayout()
        CType(Me.dgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Comm
        '
        Me.Comm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.refrech, Me.exitFrom})
        Me.Comm.Location = New System.Drawing.Point(0, 359)
        Me.Comm.Name = "Comm"
        Me.Comm.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Comm.Size = New System.Drawing.Size(584, 25)
        Me.Comm.TabIndex = 1
        '
        'refrech
        '
        Me.refrech.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.refrech.Name = "refrech"
        Me.refrech.Size = New System.Drawing.Size(44, 22)
        Me.refrech.Text = "تحديث"
        '
        'exitFrom
        '
        Me.exitFrom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.exitFrom.Name = "exitFrom"
        Me.exitFrom.Size = New System.Drawing.Size(40, 22)
        Me.exitFrom.Text = "إغلاق"
        '
        'dgrid
        '
        Me.dgrid.AllowUserToAddRows = False
        Me.dgrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clientName, Me.total, Me.backs, Me.payed, Me.remain})
        Me.dgrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgrid.Location = New System.Drawing.Point(0, 0)
        Me.dgrid.Name = "dgrid"
        Me.dgrid.ReadOnly = True
        Me.dgrid.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgrid.Size = New System.Drawing.Size(584, 359)
        Me.dgrid.TabIndex = 0
        '
        'clientName
        '
        Me.clientName.DataPropertyName = "clientName"
        Me.clientName.HeaderText = "العميل"
        Me.clientName.Name = "clientName"
        Me.clientName.Width = 180
        '
        'total
        '
        Me.total.DataPropertyName = "total"
        Me.total.HeaderText = "جملة الفواتير"
        Me.total.Name = "total"
        '
        'backs
        '
        Me.backs.DataPropertyName = "backs"
        Me.backs.HeaderText = "المرتجع"
        Me.backs.Name = "backs"
        Me.backs.Width = 80
        '
        'payed
        '
        Me.payed.DataPropertyName = "payed"
        Me.payed.HeaderText = "المدفوع"
        Me.payed.Name = "payed"
        Me.payed.Width = 80
        '
        'remain
        '
        Me.remain.DataPropertyName = "remain"
        Me.remain.HeaderText = "المتبقي"
        Me.remain.Name = "remain"
        Me.remain.Width = 80
        '
        'AllClients
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 384)
        Me.Controls.Add(Me.dgrid)
        Me.Controls.Add(Me.Comm)
        Me.Name = "AllClients"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "حساب كل العملاء"
        Me.Comm.ResumeLayout(False)
        Me.Comm.PerformLayout()
        CType(Me.dgrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Comm As System.Windows.Forms.ToolStrip
    Friend WithEvents refrech As System.Windows.Forms.ToolStripButton
    Friend WithEvents exitFrom As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgrid As System.Windows.Forms.DataGridView
    Friend WithEvents clientName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents backs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents payed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remain As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
