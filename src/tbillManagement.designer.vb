<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tbillManagement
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(tbillManagement))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.currn = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.clientName = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.remn = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.payd = New System.Windows.Forms.TextBox()
        Me.Comm = New System.Windows.Forms.ToolStrip()
        Me.PrCard = New System.Windows.Forms.ToolStripButton()
        Me.delete = New System.Windows.Forms.ToolStripButton()
        Me.refrech = New System.Windows.Forms.ToolStripButton()
        Me.showCard = New System.Windows.Forms.ToolStripButton()
        Me.unlock = New System.Windows.Forms.ToolStripButton()
        Me.exitFrom = New System.Windows.Forms.ToolStripButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.toto1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.transNum = New System.Windows.Forms.TextBox()
        Me.tbillDG = New System.Windows.Forms.DataGridView()
        Me.catName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.catUnit = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.theTotoal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.catNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateHaul = New System.Windows.Forms.TextBox()
        Me.dgrid2 = New System.Windows.Forms.DataGridView()
        Me.patNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.Comm.SuspendLayout()
        CType(Me.tbillDG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.currn)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.clientName)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.remn)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.payd)
        Me.GroupBox1.Controls.Add(Me.Comm)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.toto1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.DTP1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.transNum)
        Me.GroupBox1.Controls.Add(Me.tbillDG)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(740, 393)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(208, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "العملة"
        '
        'currn
        '
        Me.currn.FormattingEnabled = True
        Me.currn.Location = New System.Drawing.Point(90, 34)
        Me.currn.Name = "currn"
        Me.currn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.currn.Size = New System.Drawing.Size(114, 21)
        Me.currn.TabIndex = 30
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(638, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "اسم الزبون"
        '
        'clientName
        '
        Me.clientName.FormattingEnabled = True
        Me.clientName.Location = New System.Drawing.Point(445, 36)
        Me.clientName.Name = "clientName"
        Me.clientName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.clientName.Size = New System.Drawing.Size(188, 21)
        Me.clientName.TabIndex = 28
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(518, 306)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "المتبقي"
        '
        'remn
        '
        Me.remn.Location = New System.Drawing.Point(400, 302)
        Me.remn.Name = "remn"
        Me.remn.Size = New System.Drawing.Size(108, 20)
        Me.remn.TabIndex = 27
        Me.remn.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(681, 305)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "المدفوع"
        '
        'payd
        '
        Me.payd.Location = New System.Drawing.Point(569, 302)
        Me.payd.Name = "payd"
        Me.payd.Size = New System.Drawing.Size(108, 20)
        Me.payd.TabIndex = 25
        Me.payd.Text = "0"
        '
        'Comm
        '
        Me.Comm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrCard, Me.delete, Me.refrech, Me.showCard, Me.unlock, Me.exitFrom})
        Me.Comm.Location = New System.Drawing.Point(3, 357)
        Me.Comm.Name = "Comm"
        Me.Comm.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Comm.Size = New System.Drawing.Size(734, 33)
        Me.Comm.TabIndex = 23
        Me.Comm.Text = "ToolStrip1"
        '
        'PrCard
        '
        Me.PrCard.Image = Global.VeldaVik.My.Resources.Resources.print
        Me.PrCard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrCard.Name = "PrCard"
        Me.PrCard.Size = New System.Drawing.Size(57, 30)
        Me.PrCard.Text = "طباعة"
        '
        'delete
        '
        Me.delete.AutoSize = False
        Me.delete.BackColor = System.Drawing.Color.Transparent
        Me.delete.Image = CType(resources.GetObject("delete.Image"), System.Drawing.Image)
        Me.delete.ImageTransparentColor = System.Drawing.Color.White
        Me.delete.Name = "delete"
        Me.delete.RightToLeftAutoMirrorImage = True
        Me.delete.Size = New System.Drawing.Size(90, 30)
        Me.delete.Text = "الغاء الفاتورة"
        '
        'refrech
        '
        Me.refrech.Image = Global.VeldaVik.My.Resources.Resources.agt_reload
        Me.refrech.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.refrech.Name = "refrech"
        Me.refrech.Size = New System.Drawing.Size(59, 30)
        Me.refrech.Text = "تحديث"
        '
        'showCard
        '
        Me.showCard.Image = Global.VeldaVik.My.Resources.Resources.inv
        Me.showCard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.showCard.Name = "showCard"
        Me.showCard.Size = New System.Drawing.Size(86, 30)
        Me.showCard.Text = "عرض فاتورة"
        '
        'unlock
        '
        Me.unlock.Image = Global.VeldaVik.My.Resources.Resources._67
        Me.unlock.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.unlock.Name = "unlock"
        Me.unlock.Size = New System.Drawing.Size(82, 30)
        Me.unlock.Text = "إالغاء القفل"
        '
        'exitFrom
        '
        Me.exitFrom.Image = Global.VeldaVik.My.Resources.Resources.images__2_1
        Me.exitFrom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.exitFrom.Name = "exitFrom"
        Me.exitFrom.Size = New System.Drawing.Size(53, 30)
        Me.exitFrom.Text = "إغلاق"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(213, 305)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "جملة المبلغ المطلوب"
        '
        'toto1
        '
        Me.toto1.Location = New System.Drawing.Point(95, 302)
        Me.toto1.Name = "toto1"
        Me.toto1.Size = New System.Drawing.Size(108, 20)
        Me.toto1.TabIndex = 20
        Me.toto1.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(392, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "التاريخ"
        '
        'DTP1
        '
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(247, 35)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(129, 20)
        Me.DTP1.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(639, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "رقم الفاتورة"
        '
        'transNum
        '
        Me.transNum.Location = New System.Drawing.Point(491, 12)
        Me.transNum.Name = "transNum"
        Me.transNum.ReadOnly = True
        Me.transNum.Size = New System.Drawing.Size(141, 20)
        Me.transNum.TabIndex = 15
        '
        'tbillDG
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.DarkOrange
        DataGridViewCellStyle5.Font = New System.Drawing.Font("AD-STOOR", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tbillDG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.tbillDG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tbillDG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.catName, Me.amount, Me.catUnit, Me.ExpireDate, Me.price, Me.theTotoal, Me.catNo})
        Me.tbillDG.EnableHeadersVisualStyles = False
        Me.tbillDG.Location = New System.Drawing.Point(17, 63)
        Me.tbillDG.Name = "tbillDG"
        Me.tbillDG.Size = New System.Drawing.Size(709, 222)
        Me.tbillDG.TabIndex = 4
        '
        'catName
        '
        Me.catName.DataPropertyName = "itemName"
        Me.catName.HeaderText = "الصنف"
        Me.catName.Name = "catName"
        Me.catName.ReadOnly = True
        Me.catName.Width = 180
        '
        'amount
        '
        Me.amount.DataPropertyName = "amount"
        Me.amount.HeaderText = "الكمية"
        Me.amount.Name = "amount"
        Me.amount.ReadOnly = True
        Me.amount.Width = 80
        '
        'catUnit
        '
        Me.catUnit.DataPropertyName = "unName"
        Me.catUnit.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.catUnit.HeaderText = "الوحدة"
        Me.catUnit.Name = "catUnit"
        Me.catUnit.ReadOnly = True
        Me.catUnit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.catUnit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ExpireDate
        '
        Me.ExpireDate.DataPropertyName = "ExpireDate"
        Me.ExpireDate.HeaderText = "الصلاحية"
        Me.ExpireDate.Name = "ExpireDate"
        Me.ExpireDate.Width = 90
        '
        'price
        '
        Me.price.DataPropertyName = "itemPrice"
        Me.price.HeaderText = "سعر  الوحدة"
        Me.price.Name = "price"
        Me.price.ReadOnly = True
        '
        'theTotoal
        '
        Me.theTotoal.DataPropertyName = "totalPrice"
        Me.theTotoal.HeaderText = "الجملة"
        Me.theTotoal.Name = "theTotoal"
        Me.theTotoal.ReadOnly = True
        Me.theTotoal.Width = 95
        '
        'catNo
        '
        Me.catNo.DataPropertyName = "catNo"
        Me.catNo.HeaderText = "catNo"
        Me.catNo.Name = "catNo"
        Me.catNo.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(951, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "بحث باسم العميل"
        '
        'DateHaul
        '
        Me.DateHaul.Location = New System.Drawing.Point(760, 14)
        Me.DateHaul.Name = "DateHaul"
        Me.DateHaul.Size = New System.Drawing.Size(188, 20)
        Me.DateHaul.TabIndex = 39
        '
        'dgrid2
        '
        Me.dgrid2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgrid2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("AD-STOOR", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Chocolate
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgrid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.patNum, Me.DataGridViewTextBoxColumn2})
        Me.dgrid2.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgrid2.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgrid2.EnableHeadersVisualStyles = False
        Me.dgrid2.Location = New System.Drawing.Point(761, 43)
        Me.dgrid2.Name = "dgrid2"
        Me.dgrid2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrid2.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgrid2.RowHeadersVisible = False
        Me.dgrid2.Size = New System.Drawing.Size(273, 354)
        Me.dgrid2.TabIndex = 38
        '
        'patNum
        '
        Me.patNum.DataPropertyName = "tbillNo"
        Me.patNum.HeaderText = "رقم الفاتورة"
        Me.patNum.Name = "patNum"
        Me.patNum.Width = 95
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "clientName"
        Me.DataGridViewTextBoxColumn2.HeaderText = "العميل"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 160
        '
        'tbillManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1051, 461)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DateHaul)
        Me.Controls.Add(Me.dgrid2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "tbillManagement"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "إدارة فواتير المبيعات"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Comm.ResumeLayout(False)
        Me.Comm.PerformLayout()
        CType(Me.tbillDG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents currn As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents clientName As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents remn As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents payd As System.Windows.Forms.TextBox
    Friend WithEvents Comm As System.Windows.Forms.ToolStrip
    Friend WithEvents PrCard As System.Windows.Forms.ToolStripButton
    Friend WithEvents delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents refrech As System.Windows.Forms.ToolStripButton
    Friend WithEvents showCard As System.Windows.Forms.ToolStripButton
    Friend WithEvents exitFrom As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents toto1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents transNum As System.Windows.Forms.TextBox
    Friend WithEvents tbillDG As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DateHaul As System.Windows.Forms.TextBox
    Friend WithEvents dgrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents catName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catUnit As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ExpireDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents theTotoal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents unlock As System.Windows.Forms.ToolStripButton
    Friend WithEvents patNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
