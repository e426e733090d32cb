<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class itemsValidation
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
        Me.itemsGV = New System.Windows.Forms.DataGridView()
        Me.repositoryName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.catName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.itemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.amountInStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.itemsGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'itemsGV
        '
        Me.itemsGV.AllowUserToAddRows = False
        Me.itemsGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.itemsGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.repositoryName, Me.catName, Me.itemName, Me.ExpDate, Me.amountInStock})
        Me.itemsGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.itemsGV.Location = New System.Drawing.Point(0, 0)
        Me.itemsGV.Name = "itemsGV"
        Me.itemsGV.ReadOnly = True
        Me.itemsGV.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.itemsGV.Size = New System.Drawing.Size(621, 384)
        Me.itemsGV.TabIndex = 0
        '
        'repositoryName
        '
        Me.repositoryName.DataPropertyName = "repositoryName"
        Me.repositoryName.HeaderText = "المخزن"
        Me.repositoryName.Name = "repositoryName"
        '
        'catName
        '
        Me.catName.DataPropertyName = "catName"
        Me.catName.HeaderText = "الفئة"
        Me.catName.Name = "catName"
        '
        'itemName
        '
        Me.itemName.DataPropertyName = "itemName"
        Me.itemName.HeaderText = "الصنف"
        Me.itemName.Name = "itemName"
        Me.itemName.Width = 190
        '
        'ExpDate
        '
        Me.ExpDate.DataPropertyName = "ExpireDate"
        Me.ExpDate.HeaderText = "الصلاحية"
        Me.ExpDate.Name = "ExpDate"
        '
        'amountInStock
        '
        Me.amountInStock.DataPropertyName = "quantity"
        Me.amountInStock.HeaderText = "الكمية"
        Me.amountInStock.Name = "amountInStock"
        Me.amountInStock.Width = 60
        '
        'itemsValidation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(621, 384)
        Me.Controls.Add(Me.itemsGV)
        Me.Name = "itemsValidation"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "بضاعة على وشك التلف"
        CType(Me.itemsGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itemsGV As System.Windows.Forms.DataGridView
    Friend WithEvents repositoryName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents itemName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amountInStock As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
