<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Findibill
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.mozakiNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mozakNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IssueDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.theName = New System.Windows.Forms.TextBox()
        Me.InsertUnNo = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Msg = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dg)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.theName)
        Me.GroupBox1.Controls.Add(Me.InsertUnNo)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Location = New System.Drawing.Point(23, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(545, 334)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'dg
        '
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.mozakiNo, Me.mozakNo, Me.IssueDate})
        Me.dg.Location = New System.Drawing.Point(26, 51)
        Me.dg.Name = "dg"
        Me.dg.Size = New System.Drawing.Size(494, 235)
        Me.dg.TabIndex = 3
        '
        'mozakiNo
        '
        Me.mozakiNo.DataPropertyName = "sbillNo"
        Me.mozakiNo.HeaderText = "رقم الفاتورة"
        Me.mozakiNo.Name = "mozakiNo"
        Me.mozakiNo.Width = 120
        '
        'mozakNo
        '
        Me.mozakNo.DataPropertyName = "customerName"
        Me.mozakNo.HeaderText = "اسم صاحب الفاتورة"
        Me.mozakNo.Name = "mozakNo"
        Me.mozakNo.Width = 200
        '
        'IssueDate
        '
        Me.IssueDate.DataPropertyName = "sbillDate"
        Me.IssueDate.HeaderText = "تاريخ الاصدار"
        Me.IssueDate.Name = "IssueDate"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(430, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "اسم العميل"
        '
        'theName
        '
        Me.theName.Location = New System.Drawing.Point(80, 15)
        Me.theName.Name = "theName"
        Me.theName.Size = New System.Drawing.Size(342, 20)
        Me.theName.TabIndex = 1
        '
        'InsertUnNo
        '
        Me.InsertUnNo.Location = New System.Drawing.Point(241, 292)
        Me.InsertUnNo.Name = "InsertUnNo"
        Me.InsertUnNo.Size = New System.Drawing.Size(153, 28)
        Me.InsertUnNo.TabIndex = 0
        Me.InsertUnNo.Text = "ادراج الفاتورة"
        Me.InsertUnNo.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(160, 292)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 28)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "إغلاق"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Msg
        '
        Me.Msg.AutoSize = True
        Me.Msg.Location = New System.Drawing.Point(274, 349)
        Me.Msg.Name = "Msg"
        Me.Msg.Size = New System.Drawing.Size(38, 13)
        Me.Msg.TabIndex = 11
        Me.Msg.Text = "Ready"
        '
        'Findibill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 389)
        Me.Controls.Add(Me.Msg)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Findibill"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "بحث فاتورة مبيعات"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents mozakiNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mozakNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IssueDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents theName As System.Windows.Forms.TextBox
    Friend WithEvents InsertUnNo As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Msg As System.Windows.Forms.Label
End Class
