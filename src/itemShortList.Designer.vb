<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class itemShortList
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.itemsGV = New System.Windows.Forms.DataGridView()
        Me.orderTypeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.amountInStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.catNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.itemsGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'itemsGV
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("AD-STOOR", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Chocolate
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.itemsGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.itemsGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.itemsGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.orderTypeName, Me.Barcode, Me.ExpDate, Me.amountInStock, Me.catNo})
        Me.itemsGV.EnableHeadersVisualStyles = False
        Me.itemsGV.Location = New System.Drawing.Point(9, 10)
        Me.itemsGV.Name = "itemsGV"
        Me.itemsGV.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.itemsGV.Size = New System.Drawing.Size(501, 342)
        Me.itemsGV.TabIndex = 4
        '
        'orderTypeName
        '
        Me.orderTypeName.DataPropertyName = "itemName"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.NullValue = Nothing
        Me.orderTypeName.DefaultCellStyle = DataGridViewCellStyle2
        Me.orderTypeName.HeaderText = "الصنف"
        Me.orderTypeName.Name = "orderTypeName"
        Me.orderTypeName.Width = 190
        '
        'Barcode
        '
        Me.Barcode.DataPropertyName = "Barcode"
        Me.Barcode.HeaderText = "باركود"
        Me.Barcode.Name = "Barcode"
        '
        'ExpDate
        '
        Me.ExpDate.DataPropertyName = "expireDate"
        Me.ExpDate.HeaderText = "الصلاحية"
        Me.ExpDate.Name = "ExpDate"
        '
        'amountInStock
        '
        Me.amountInStock.DataPropertyName = "amount"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.amountInStock.DefaultCellStyle = DataGridViewCellStyle3
        Me.amountInStock.HeaderText = "الكمية"
        Me.amountInStock.Name = "amountInStock"
        Me.amountInStock.Width = 48
        '
        'catNo
        '
        Me.catNo.DataPropertyName = "catNo"
        Me.catNo.HeaderText = "catNo"
        Me.catNo.Name = "catNo"
        Me.catNo.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(225, 360)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "انقر مزدوجا للاختيار"
        '
        'itemShortList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 384)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.itemsGV)
        Me.Name = "itemShortList"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "الأصناف"
        CType(Me.itemsGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents itemsGV As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents orderTypeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amountInStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catNo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
