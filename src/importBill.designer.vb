<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class importBill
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(importBill))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.clicName = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.bcode = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.srch = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CDGV = New System.Windows.Forms.DataGridView()
        Me.orderTypeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.commen = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.toto = New System.Windows.Forms.TextBox()
        Me.GenNumbers = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.transNum = New System.Windows.Forms.TextBox()
        Me.Comm = New System.Windows.Forms.ToolStrip()
        Me.saveBill = New System.Windows.Forms.ToolStripButton()
        Me.savPrCard = New System.Windows.Forms.ToolStripButton()
        Me.newBill = New System.Windows.Forms.ToolStripButton()
        Me.delete = New System.Windows.Forms.ToolStripButton()
        Me.showCard = New System.Windows.Forms.ToolStripButton()
        Me.exitFrom = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.theLock = New System.Windows.Forms.PictureBox()
        Me.disBill = New System.Windows.Forms.Button()
        Me.submit = New System.Windows.Forms.Button()
        Me.blocking = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.repos = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.currName = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.impos = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.icomps = New System.Windows.Forms.ComboBox()
        Me.remain = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.payed = New System.Windows.Forms.TextBox()
        Me.purDG = New System.Windows.Forms.DataGridView()
        Me.catName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.barcod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.catUnit = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.expireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.theTotoal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.catno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RemvIt = New System.Windows.Forms.Button()
        Me.addIt = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        CType(Me.CDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Comm.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.theLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.purDG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'clicName
        '
        Me.clicName.FormattingEnabled = True
        Me.clicName.Location = New System.Drawing.Point(7, 39)
        Me.clicName.Name = "clicName"
        Me.clicName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.clicName.Size = New System.Drawing.Size(175, 21)
        Me.clicName.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.bcode)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.srch)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.clicName)
        Me.GroupBox2.Controls.Add(Me.CDGV)
        Me.GroupBox2.Location = New System.Drawing.Point(807, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(281, 452)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(214, 17)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(56, 17)
        Me.RadioButton2.TabIndex = 49
        Me.RadioButton2.Text = "باركود"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(220, 37)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton1.TabIndex = 48
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "يدوي"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'bcode
        '
        Me.bcode.Location = New System.Drawing.Point(7, 16)
        Me.bcode.Name = "bcode"
        Me.bcode.Size = New System.Drawing.Size(194, 20)
        Me.bcode.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(244, 67)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 13)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "بحث"
        '
        'srch
        '
        Me.srch.Location = New System.Drawing.Point(7, 62)
        Me.srch.Name = "srch"
        Me.srch.Size = New System.Drawing.Size(228, 20)
        Me.srch.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(186, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "الفئة"
        '
        'CDGV
        '
        Me.CDGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CDGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.orderTypeName})
        Me.CDGV.Location = New System.Drawing.Point(12, 88)
        Me.CDGV.Name = "CDGV"
        Me.CDGV.Size = New System.Drawing.Size(263, 348)
        Me.CDGV.TabIndex = 4
        '
        'orderTypeName
        '
        Me.orderTypeName.DataPropertyName = "itemName"
        Me.orderTypeName.HeaderText = "الصنف"
        Me.orderTypeName.Name = "orderTypeName"
        Me.orderTypeName.Width = 200
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(563, 367)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "ملاحظة"
        '
        'commen
        '
        Me.commen.Location = New System.Drawing.Point(281, 364)
        Me.commen.Name = "commen"
        Me.commen.Size = New System.Drawing.Size(277, 20)
        Me.commen.TabIndex = 14
        Me.commen.Text = "لا تعليق"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(128, 344)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "جملة المبلغ المطلوب"
        '
        'toto
        '
        Me.toto.Location = New System.Drawing.Point(10, 341)
        Me.toto.Name = "toto"
        Me.toto.Size = New System.Drawing.Size(108, 20)
        Me.toto.TabIndex = 13
        Me.toto.Text = "0"
        Me.toto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GenNumbers
        '
        Me.GenNumbers.Location = New System.Drawing.Point(469, 40)
        Me.GenNumbers.Name = "GenNumbers"
        Me.GenNumbers.Size = New System.Drawing.Size(43, 21)
        Me.GenNumbers.TabIndex = 19
        Me.GenNumbers.Text = "بحث"
        Me.GenNumbers.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(373, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "التاريخ"
        '
        'DTP1
        '
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(247, 40)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(119, 20)
        Me.DTP1.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(638, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "رقم الفاتورة"
        '
        'transNum
        '
        Me.transNum.Location = New System.Drawing.Point(516, 41)
        Me.transNum.Name = "transNum"
        Me.transNum.Size = New System.Drawing.Size(120, 20)
        Me.transNum.TabIndex = 7
        '
        'Comm
        '
        Me.Comm.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Comm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.saveBill, Me.savPrCard, Me.newBill, Me.delete, Me.showCard, Me.exitFrom})
        Me.Comm.Location = New System.Drawing.Point(3, 420)
        Me.Comm.Name = "Comm"
        Me.Comm.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Comm.Size = New System.Drawing.Size(757, 33)
        Me.Comm.TabIndex = 23
        Me.Comm.Text = "ToolStrip1"
        '
        'saveBill
        '
        Me.saveBill.Image = My.Resources.Resources.download
        Me.saveBill.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.saveBill.Name = "saveBill"
        Me.saveBill.Size = New System.Drawing.Size(50, 30)
        Me.saveBill.Text = "حفظ"
        '
        'savPrCard
        '
        Me.savPrCard.Image = My.Resources.Resources.print
        Me.savPrCard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.savPrCard.Name = "savPrCard"
        Me.savPrCard.Size = New System.Drawing.Size(57, 30)
        Me.savPrCard.Text = "طباعة"
        '
        'newBill
        '
        Me.newBill.Image = My.Resources.Resources.bill3
        Me.newBill.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.newBill.Name = "newBill"
        Me.newBill.Size = New System.Drawing.Size(88, 30)
        Me.newBill.Text = "فاتورة جديدة"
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
        'showCard
        '
        Me.showCard.Image = My.Resources.Resources.inv
        Me.showCard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.showCard.Name = "showCard"
        Me.showCard.Size = New System.Drawing.Size(97, 30)
        Me.showCard.Text = "معاينة الفاتورة"
        '
        'exitFrom
        '
        Me.exitFrom.Image = My.Resources.Resources.images__2_1
        Me.exitFrom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.exitFrom.Name = "exitFrom"
        Me.exitFrom.Size = New System.Drawing.Size(53, 30)
        Me.exitFrom.Text = "إغلاق"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.theLock)
        Me.GroupBox1.Controls.Add(Me.disBill)
        Me.GroupBox1.Controls.Add(Me.submit)
        Me.GroupBox1.Controls.Add(Me.blocking)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.repos)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.currName)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.impos)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.icomps)
        Me.GroupBox1.Controls.Add(Me.remain)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.payed)
        Me.GroupBox1.Controls.Add(Me.Comm)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.commen)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.toto)
        Me.GroupBox1.Controls.Add(Me.GenNumbers)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.DTP1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.transNum)
        Me.GroupBox1.Controls.Add(Me.purDG)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(763, 456)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        '
        'theLock
        '
        Me.theLock.Location = New System.Drawing.Point(29, 14)
        Me.theLock.Name = "theLock"
        Me.theLock.Size = New System.Drawing.Size(38, 49)
        Me.theLock.TabIndex = 39
        Me.theLock.TabStop = False
        '
        'disBill
        '
        Me.disBill.Location = New System.Drawing.Point(426, 40)
        Me.disBill.Name = "disBill"
        Me.disBill.Size = New System.Drawing.Size(43, 21)
        Me.disBill.TabIndex = 38
        Me.disBill.Text = "عرض"
        Me.disBill.UseVisualStyleBackColor = True
        '
        'submit
        '
        Me.submit.BackColor = System.Drawing.Color.LimeGreen
        Me.submit.Enabled = False
        Me.submit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.submit.ForeColor = System.Drawing.Color.White
        Me.submit.Location = New System.Drawing.Point(168, 385)
        Me.submit.Name = "submit"
        Me.submit.Size = New System.Drawing.Size(106, 28)
        Me.submit.TabIndex = 37
        Me.submit.Text = "تسعير و ايداع "
        Me.submit.UseVisualStyleBackColor = False
        '
        'blocking
        '
        Me.blocking.AutoSize = True
        Me.blocking.Enabled = False
        Me.blocking.Location = New System.Drawing.Point(603, 393)
        Me.blocking.Name = "blocking"
        Me.blocking.Size = New System.Drawing.Size(88, 17)
        Me.blocking.TabIndex = 36
        Me.blocking.Text = "تسعير و ايداع"
        Me.blocking.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(543, 395)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "المستودع"
        '
        'repos
        '
        Me.repos.Enabled = False
        Me.repos.FormattingEnabled = True
        Me.repos.Location = New System.Drawing.Point(281, 390)
        Me.repos.Name = "repos"
        Me.repos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.repos.Size = New System.Drawing.Size(258, 21)
        Me.repos.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(213, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "العملة"
        '
        'currName
        '
        Me.currName.FormattingEnabled = True
        Me.currName.Location = New System.Drawing.Point(101, 40)
        Me.currName.Name = "currName"
        Me.currName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.currName.Size = New System.Drawing.Size(106, 21)
        Me.currName.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(369, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "اسم المورد"
        '
        'impos
        '
        Me.impos.FormattingEnabled = True
        Me.impos.Location = New System.Drawing.Point(101, 16)
        Me.impos.Name = "impos"
        Me.impos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.impos.Size = New System.Drawing.Size(265, 21)
        Me.impos.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(639, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "الشركة"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(399, 345)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "المتبقي"
        '
        'icomps
        '
        Me.icomps.FormattingEnabled = True
        Me.icomps.Location = New System.Drawing.Point(427, 16)
        Me.icomps.Name = "icomps"
        Me.icomps.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.icomps.Size = New System.Drawing.Size(209, 21)
        Me.icomps.TabIndex = 5
        '
        'remain
        '
        Me.remain.Location = New System.Drawing.Point(281, 341)
        Me.remain.Name = "remain"
        Me.remain.Size = New System.Drawing.Size(108, 20)
        Me.remain.TabIndex = 12
        Me.remain.Text = "0"
        Me.remain.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(562, 344)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "المدفوع"
        '
        'payed
        '
        Me.payed.Location = New System.Drawing.Point(450, 341)
        Me.payed.Name = "payed"
        Me.payed.Size = New System.Drawing.Size(108, 20)
        Me.payed.TabIndex = 11
        Me.payed.Text = "0"
        Me.payed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.purDG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.catName, Me.barcod, Me.catUnit, Me.amount, Me.expireDate, Me.price, Me.theTotoal, Me.catno})
        Me.purDG.EnableHeadersVisualStyles = False
        Me.purDG.Location = New System.Drawing.Point(9, 67)
        Me.purDG.Name = "purDG"
        Me.purDG.Size = New System.Drawing.Size(745, 268)
        Me.purDG.TabIndex = 10
        '
        'catName
        '
        Me.catName.DataPropertyName = "itemName"
        Me.catName.HeaderText = "الصنف"
        Me.catName.Name = "catName"
        Me.catName.ReadOnly = True
        Me.catName.Width = 165
        '
        'barcod
        '
        Me.barcod.DataPropertyName = "barcode"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.NullValue = "0"
        Me.barcod.DefaultCellStyle = DataGridViewCellStyle2
        Me.barcod.HeaderText = "باركود"
        Me.barcod.Name = "barcod"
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
        Me.catUnit.Width = 80
        '
        'amount
        '
        Me.amount.DataPropertyName = "amount"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.amount.DefaultCellStyle = DataGridViewCellStyle3
        Me.amount.HeaderText = "الكمية"
        Me.amount.Name = "amount"
        Me.amount.Width = 55
        '
        'expireDate
        '
        Me.expireDate.DataPropertyName = "expireDate"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.expireDate.DefaultCellStyle = DataGridViewCellStyle4
        Me.expireDate.HeaderText = "انتهاء الصلاحية"
        Me.expireDate.Name = "expireDate"
        '
        'price
        '
        Me.price.DataPropertyName = "price"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.price.DefaultCellStyle = DataGridViewCellStyle5
        Me.price.HeaderText = "سعر  الوحدة"
        Me.price.Name = "price"
        Me.price.Width = 90
        '
        'theTotoal
        '
        Me.theTotoal.DataPropertyName = "totalPrice"
        Me.theTotoal.HeaderText = "الجملة"
        Me.theTotoal.Name = "theTotoal"
        Me.theTotoal.ReadOnly = True
        Me.theTotoal.Width = 90
        '
        'catno
        '
        Me.catno.DataPropertyName = "catNo"
        Me.catno.HeaderText = "كات نو"
        Me.catno.Name = "catno"
        Me.catno.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox3.Controls.Add(Me.RemvIt)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Controls.Add(Me.addIt)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1097, 477)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        '
        'RemvIt
        '
        Me.RemvIt.BackgroundImage = My.Resources.Resources.arrow
        Me.RemvIt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RemvIt.FlatAppearance.BorderSize = 0
        Me.RemvIt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RemvIt.Location = New System.Drawing.Point(782, 225)
        Me.RemvIt.Name = "RemvIt"
        Me.RemvIt.Size = New System.Drawing.Size(17, 44)
        Me.RemvIt.TabIndex = 20
        Me.RemvIt.UseVisualStyleBackColor = True
        '
        'addIt
        '
        Me.addIt.BackgroundImage = My.Resources.Resources.Untitled_92
        Me.addIt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.addIt.FlatAppearance.BorderSize = 0
        Me.addIt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addIt.Location = New System.Drawing.Point(783, 165)
        Me.addIt.Name = "addIt"
        Me.addIt.Size = New System.Drawing.Size(17, 44)
        Me.addIt.TabIndex = 18
        Me.addIt.UseVisualStyleBackColor = True
        '
        'importBill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1115, 483)
        Me.Controls.Add(Me.GroupBox3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "importBill"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "فاتورة مشتريات"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.CDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Comm.ResumeLayout(False)
        Me.Comm.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.theLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.purDG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents clicName As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CDGV As System.Windows.Forms.DataGridView
    Friend WithEvents addIt As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents commen As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents toto As System.Windows.Forms.TextBox
    Friend WithEvents GenNumbers As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents transNum As System.Windows.Forms.TextBox
    Friend WithEvents exitFrom As System.Windows.Forms.ToolStripButton
    Friend WithEvents showCard As System.Windows.Forms.ToolStripButton
    Friend WithEvents delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents savPrCard As System.Windows.Forms.ToolStripButton
    Friend WithEvents Comm As System.Windows.Forms.ToolStrip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents purDG As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents remain As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents payed As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents impos As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents icomps As System.Windows.Forms.ComboBox
    Friend WithEvents RemvIt As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents currName As System.Windows.Forms.ComboBox
    Friend WithEvents orderTypeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents saveBill As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents repos As System.Windows.Forms.ComboBox
    Friend WithEvents submit As System.Windows.Forms.Button
    Friend WithEvents blocking As System.Windows.Forms.CheckBox
    Friend WithEvents disBill As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents srch As System.Windows.Forms.TextBox
    Friend WithEvents newBill As System.Windows.Forms.ToolStripButton
    Friend WithEvents theLock As System.Windows.Forms.PictureBox
    Friend WithEvents catName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents barcod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catUnit As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents expireDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents theTotoal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents bcode As System.Windows.Forms.TextBox
End Class
