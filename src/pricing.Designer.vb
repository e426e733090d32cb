<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pricing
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pricing))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Jumla = New System.Windows.Forms.TextBox()
        Me.prevPricing = New System.Windows.Forms.RadioButton()
        Me.factpricing = New System.Windows.Forms.RadioButton()
        Me.manpricing = New System.Windows.Forms.RadioButton()
        Me.PFactor = New System.Windows.Forms.TextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.repos = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.currName = New System.Windows.Forms.ComboBox()
        Me.Comm = New System.Windows.Forms.ToolStrip()
        Me.saveBill = New System.Windows.Forms.ToolStripButton()
        Me.exitFrom = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.transNum = New System.Windows.Forms.TextBox()
        Me.purDG = New System.Windows.Forms.DataGridView()
        Me.catName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.catno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.unName = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.oldPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.totalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.Comm.SuspendLayout()
        CType(Me.purDG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Jumla)
        Me.GroupBox1.Controls.Add(Me.prevPricing)
        Me.GroupBox1.Controls.Add(Me.factpricing)
        Me.GroupBox1.Controls.Add(Me.manpricing)
        Me.GroupBox1.Controls.Add(Me.PFactor)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.repos)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.currName)
        Me.GroupBox1.Controls.Add(Me.Comm)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.transNum)
        Me.GroupBox1.Controls.Add(Me.purDG)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(980, 418)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        '
        'Jumla
        '
        Me.Jumla.Location = New System.Drawing.Point(549, 81)
        Me.Jumla.Name = "Jumla"
        Me.Jumla.Size = New System.Drawing.Size(49, 20)
        Me.Jumla.TabIndex = 46
        Me.Jumla.Text = "0"
        Me.Jumla.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'prevPricing
        '
        Me.prevPricing.AutoSize = True
        Me.prevPricing.Location = New System.Drawing.Point(703, 64)
        Me.prevPricing.Name = "prevPricing"
        Me.prevPricing.Size = New System.Drawing.Size(133, 17)
        Me.prevPricing.TabIndex = 45
        Me.prevPricing.Text = "استخدام الاسعار السابقة"
        Me.prevPricing.UseVisualStyleBackColor = True
        '
        'factpricing
        '
        Me.factpricing.AutoSize = True
        Me.factpricing.Location = New System.Drawing.Point(739, 84)
        Me.factpricing.Name = "factpricing"
        Me.factpricing.Size = New System.Drawing.Size(97, 17)
        Me.factpricing.TabIndex = 44
        Me.factpricing.Text = "استخدام المعامل"
        Me.factpricing.UseVisualStyleBackColor = True
        '
        'manpricing
        '
        Me.manpricing.AutoSize = True
        Me.manpricing.Checked = True
        Me.manpricing.Location = New System.Drawing.Point(754, 45)
        Me.manpricing.Name = "manpricing"
        Me.manpricing.Size = New System.Drawing.Size(81, 17)
        Me.manpricing.TabIndex = 43
        Me.manpricing.TabStop = True
        Me.manpricing.Text = "تسعير يدوي"
        Me.manpricing.UseVisualStyleBackColor = True
        '
        'PFactor
        '
        Me.PFactor.Location = New System.Drawing.Point(640, 82)
        Me.PFactor.Name = "PFactor"
        Me.PFactor.Size = New System.Drawing.Size(49, 20)
        Me.PFactor.TabIndex = 42
        Me.PFactor.Text = "0"
        Me.PFactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(444, 46)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(177, 17)
        Me.CheckBox3.TabIndex = 40
        Me.CheckBox3.Text = "تسعير  ذات الأصناف بتاريخ مختلف"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(654, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = "المستودع"
        '
        'repos
        '
        Me.repos.Enabled = False
        Me.repos.FormattingEnabled = True
        Me.repos.Location = New System.Drawing.Point(389, 16)
        Me.repos.Name = "repos"
        Me.repos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.repos.Size = New System.Drawing.Size(258, 21)
        Me.repos.TabIndex = 36
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(349, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "العملة"
        '
        'currName
        '
        Me.currName.FormattingEnabled = True
        Me.currName.Location = New System.Drawing.Point(236, 15)
        Me.currName.Name = "currName"
        Me.currName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.currName.Size = New System.Drawing.Size(106, 21)
        Me.currName.TabIndex = 30
        '
        'Comm
        '
        Me.Comm.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Comm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.saveBill, Me.exitFrom})
        Me.Comm.Location = New System.Drawing.Point(3, 390)
        Me.Comm.Name = "Comm"
        Me.Comm.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Comm.Size = New System.Drawing.Size(974, 25)
        Me.Comm.TabIndex = 23
        Me.Comm.Text = "ToolStrip1"
        '
        'saveBill
        '
        Me.saveBill.Image = My.Resources.Resources.download
        Me.saveBill.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.saveBill.Name = "saveBill"
        Me.saveBill.Size = New System.Drawing.Size(91, 22)
        Me.saveBill.Text = "تسعير و إيداع"
        '
        'exitFrom
        '
        Me.exitFrom.Image = My.Resources.Resources.images__2_1
        Me.exitFrom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.exitFrom.Name = "exitFrom"
        Me.exitFrom.Size = New System.Drawing.Size(53, 22)
        Me.exitFrom.Text = "إغلاق"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(839, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "رقم الفاتورة"
        '
        'transNum
        '
        Me.transNum.Location = New System.Drawing.Point(716, 16)
        Me.transNum.Name = "transNum"
        Me.transNum.Size = New System.Drawing.Size(120, 20)
        Me.transNum.TabIndex = 15
        '
        'purDG
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle4.Font = New System.Drawing.Font("AD-STOOR", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.purDG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.purDG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.purDG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.catName, Me.catno, Me.unName, Me.barcode, Me.price, Me.oldPrice, Me.Column1, Me.amount, Me.totalPrice})
        Me.purDG.EnableHeadersVisualStyles = False
        Me.purDG.Location = New System.Drawing.Point(20, 108)
        Me.purDG.Name = "purDG"
        Me.purDG.Size = New System.Drawing.Size(938, 277)
        Me.purDG.TabIndex = 4
        '
        'catName
        '
        Me.catName.DataPropertyName = "itemName"
        Me.catName.HeaderText = "الصنف"
        Me.catName.Name = "catName"
        Me.catName.ReadOnly = True
        Me.catName.Width = 160
        '
        'catno
        '
        Me.catno.DataPropertyName = "catName"
        Me.catno.HeaderText = "الفئة"
        Me.catno.Name = "catno"
        Me.catno.ReadOnly = True
        Me.catno.Width = 150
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
        Me.unName.Width = 90
        '
        'barcode
        '
        Me.barcode.DataPropertyName = "barcode"
        Me.barcode.HeaderText = "الباركود"
        Me.barcode.Name = "barcode"
        Me.barcode.Width = 85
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
        Me.oldPrice.Width = 99
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "singlePrice"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1.HeaderText = "سعر القطاعي"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 98
        '
        'amount
        '
        Me.amount.DataPropertyName = "amount"
        Me.amount.HeaderText = "amount"
        Me.amount.Name = "amount"
        Me.amount.Visible = False
        '
        'totalPrice
        '
        Me.totalPrice.DataPropertyName = "totalPrice"
        Me.totalPrice.HeaderText = "سعر الجملة"
        Me.totalPrice.Name = "totalPrice"
        Me.totalPrice.Width = 98
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(606, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "جملة"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(692, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "قطاعي"
        '
        'pricing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1013, 452)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "pricing"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "التسعير"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Comm.ResumeLayout(False)
        Me.Comm.PerformLayout()
        CType(Me.purDG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents currName As System.Windows.Forms.ComboBox
    Friend WithEvents Comm As System.Windows.Forms.ToolStrip
    Friend WithEvents saveBill As System.Windows.Forms.ToolStripButton
    Friend WithEvents exitFrom As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents transNum As System.Windows.Forms.TextBox
    Friend WithEvents purDG As System.Windows.Forms.DataGridView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents repos As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents PFactor As System.Windows.Forms.TextBox
    Friend WithEvents factpricing As System.Windows.Forms.RadioButton
    Friend WithEvents manpricing As System.Windows.Forms.RadioButton
    Friend WithEvents prevPricing As System.Windows.Forms.RadioButton
    Friend WithEvents Jumla As System.Windows.Forms.TextBox
    Friend WithEvents catName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents unName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents oldPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents totalPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
