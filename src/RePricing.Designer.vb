<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RePricing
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RePricing))
        Me.purDG = New System.Windows.Forms.DataGridView()
        Me.Comm = New System.Windows.Forms.ToolStrip()
        Me.saveBill = New System.Windows.Forms.ToolStripButton()
        Me.exitFrom = New System.Windows.Forms.ToolStripButton()
        Me.currName = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.catName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.catno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.unName = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.theTotoal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.oldPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.totalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.purDG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Comm.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'purDG
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle1.Font = New System.Drawing.Font("AD-STOOR", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.purDG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.purDG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.purDG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.catName, Me.catno, Me.unName, Me.barcode, Me.theTotoal, Me.price, Me.oldPrice, Me.Column1, Me.totalPrice})
        Me.purDG.EnableHeadersVisualStyles = False
        Me.purDG.Location = New System.Drawing.Point(12, 46)
        Me.purDG.Name = "purDG"
        Me.purDG.Size = New System.Drawing.Size(985, 361)
        Me.purDG.TabIndex = 4
        '
        'Comm
        '
        Me.Comm.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Comm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.saveBill, Me.exitFrom})
        Me.Comm.Location = New System.Drawing.Point(3, 412)
        Me.Comm.Name = "Comm"
        Me.Comm.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Comm.Size = New System.Drawing.Size(1012, 25)
        Me.Comm.TabIndex = 23
        Me.Comm.Text = "ToolStrip1"
        '
        'saveBill
        '
        Me.saveBill.Image = My.Resources.Resources.download
        Me.saveBill.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.saveBill.Name = "saveBill"
        Me.saveBill.Size = New System.Drawing.Size(88, 22)
        Me.saveBill.Text = "إعادة تسعير "
        '
        'exitFrom
        '
        Me.exitFrom.Image = My.Resources.Resources.images__2_1
        Me.exitFrom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.exitFrom.Name = "exitFrom"
        Me.exitFrom.Size = New System.Drawing.Size(53, 22)
        Me.exitFrom.Text = "إغلاق"
        '
        'currName
        '
        Me.currName.FormattingEnabled = True
        Me.currName.Location = New System.Drawing.Point(628, 15)
        Me.currName.Name = "currName"
        Me.currName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.currName.Size = New System.Drawing.Size(216, 21)
        Me.currName.TabIndex = 30
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(851, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "العملة"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.currName)
        Me.GroupBox1.Controls.Add(Me.Comm)
        Me.GroupBox1.Controls.Add(Me.purDG)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1018, 440)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        '
        'catName
        '
        Me.catName.DataPropertyName = "itemName"
        Me.catName.HeaderText = "الصنف"
        Me.catName.Name = "catName"
        Me.catName.ReadOnly = True
        Me.catName.Width = 200
        '
        'catno
        '
        Me.catno.DataPropertyName = "catName"
        Me.catno.HeaderText = "الفئة"
        Me.catno.Name = "catno"
        Me.catno.ReadOnly = True
        '
        'unName
        '
        Me.unName.DataPropertyName = "unName"
        Me.unName.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.unName.HeaderText = "الوحدة"
        Me.unName.Name = "unName"
        Me.unName.ReadOnly = True
        Me.unName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.unName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.unName.Width = 80
        '
        'barcode
        '
        Me.barcode.DataPropertyName = "barcode"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.barcode.DefaultCellStyle = DataGridViewCellStyle2
        Me.barcode.HeaderText = "باركود"
        Me.barcode.Name = "barcode"
        '
        'theTotoal
        '
        Me.theTotoal.DataPropertyName = "ExpireDate"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.theTotoal.DefaultCellStyle = DataGridViewCellStyle3
        Me.theTotoal.HeaderText = "الصلاحية"
        Me.theTotoal.Name = "theTotoal"
        Me.theTotoal.Width = 70
        '
        'price
        '
        Me.price.DataPropertyName = "purPrice"
        Me.price.HeaderText = "سعر  الشراء"
        Me.price.Name = "price"
        Me.price.ReadOnly = True
        Me.price.Width = 90
        '
        'oldPrice
        '
        Me.oldPrice.DataPropertyName = "prevPrice"
        Me.oldPrice.HeaderText = "السعر السابق"
        Me.oldPrice.Name = "oldPrice"
        Me.oldPrice.ReadOnly = True
        Me.oldPrice.Width = 95
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "singlePrice"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column1.HeaderText = "سعر الفطاعي"
        Me.Column1.Name = "Column1"
        '
        'totalPrice
        '
        Me.totalPrice.DataPropertyName = "totalPrice"
        Me.totalPrice.HeaderText = "سعر الجملة"
        Me.totalPrice.Name = "totalPrice"
        '
        'RePricing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1039, 455)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RePricing"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "إعادة تسعير"
        CType(Me.purDG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Comm.ResumeLayout(False)
        Me.Comm.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents purDG As System.Windows.Forms.DataGridView
    Friend WithEvents Comm As System.Windows.Forms.ToolStrip
    Friend WithEvents saveBill As System.Windows.Forms.ToolStripButton
    Friend WithEvents exitFrom As System.Windows.Forms.ToolStripButton
    Friend WithEvents currName As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents catName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents unName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents theTotoal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents oldPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents totalPrice As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
