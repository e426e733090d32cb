Partial Class tBills
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(tBills))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.currName = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.insCaption = New System.Windows.Forms.Label()
        Me.InsTotal = New System.Windows.Forms.TextBox()
        Me.wIns = New System.Windows.Forms.RadioButton()
        Me.woutIns = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.customer = New System.Windows.Forms.TextBox()
        Me.cusLabel = New System.Windows.Forms.Label()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.billShow = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.transNum = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GenNumbers = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Disscount = New System.Windows.Forms.TextBox()
        Me.remain = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.payed = New System.Windows.Forms.TextBox()
        Me.Comm = New System.Windows.Forms.ToolStrip()
        Me.confirmIt = New System.Windows.Forms.ToolStripButton()
        Me.PrCard = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.delete = New System.Windows.Forms.ToolStripButton()
        Me.refrech = New System.Windows.Forms.ToolStripButton()
        Me.showCard = New System.Windows.Forms.ToolStripButton()
        Me.exitFrom = New System.Windows.Forms.ToolStripButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.commen = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.toto = New System.Windows.Forms.TextBox()
        Me.purDG = New System.Windows.Forms.DataGridView()
        Me.catName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.catUnit = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.theTotoal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.catNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.repoNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.patient = New System.Windows.Forms.TextBox()
        Me.catCName = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.refitems = New System.Windows.Forms.ToolStripButton()
        Me.delZero = New System.Windows.Forms.ToolStripButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.bcode = New System.Windows.Forms.TextBox()
        Me.srch = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.repos = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CDGV = New System.Windows.Forms.DataGridView()
        Me.orderTypeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.itemName1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.amountInStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dawam = New System.Windows.Forms.ComboBox()
        Me.insLoad = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cardNo = New System.Windows.Forms.TextBox()
        Me.orgaName = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.insured = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.remItems = New System.Windows.Forms.Button()
        Me.insItems = New System.Windows.Forms.Button()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.delIyemPerm = New System.Windows.Forms.ToolStripMenuItem()
        Me.emptStock = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Comm.SuspendLayout()
        CType(Me.purDG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.CDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(132, 69)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "العملة"
        '
        'currName
        '
        Me.currName.FormattingEnabled = True
        Me.currName.Location = New System.Drawing.Point(15, 65)
        Me.currName.Name = "currName"
        Me.currName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.currName.Size = New System.Drawing.Size(114, 21)
        Me.currName.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(273, 406)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "المتبقي"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.Controls.Add(Me.insCaption)
        Me.GroupBox1.Controls.Add(Me.InsTotal)
        Me.GroupBox1.Controls.Add(Me.wIns)
        Me.GroupBox1.Controls.Add(Me.woutIns)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Disscount)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.remain)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.payed)
        Me.GroupBox1.Controls.Add(Me.Comm)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.commen)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.toto)
        Me.GroupBox1.Controls.Add(Me.purDG)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(745, 493)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'insCaption
        '
        Me.insCaption.AutoSize = True
        Me.insCaption.Location = New System.Drawing.Point(125, 430)
        Me.insCaption.Name = "insCaption"
        Me.insCaption.Size = New System.Drawing.Size(61, 13)
        Me.insCaption.TabIndex = 49
        Me.insCaption.Text = "تأمين صحي"
        Me.insCaption.Visible = False
        '
        'InsTotal
        '
        Me.InsTotal.Enabled = False
        Me.InsTotal.Location = New System.Drawing.Point(14, 426)
        Me.InsTotal.Name = "InsTotal"
        Me.InsTotal.Size = New System.Drawing.Size(108, 20)
        Me.InsTotal.TabIndex = 46
        Me.InsTotal.Text = "0"
        Me.InsTotal.Visible = False
        '
        'wIns
        '
        Me.wIns.AutoSize = True
        Me.wIns.Location = New System.Drawing.Point(431, 10)
        Me.wIns.Name = "wIns"
        Me.wIns.Size = New System.Drawing.Size(87, 17)
        Me.wIns.TabIndex = 48
        Me.wIns.Text = "سعر القطاعي"
        Me.wIns.UseVisualStyleBackColor = True
        '
        'woutIns
        '
        Me.woutIns.AutoSize = True
        Me.woutIns.Checked = True
        Me.woutIns.Location = New System.Drawing.Point(541, 11)
        Me.woutIns.Name = "woutIns"
        Me.woutIns.Size = New System.Drawing.Size(74, 17)
        Me.woutIns.TabIndex = 47
        Me.woutIns.TabStop = True
        Me.woutIns.Text = "سعر الجملة"
        Me.woutIns.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.customer)
        Me.GroupBox4.Controls.Add(Me.cusLabel)
        Me.GroupBox4.Controls.Add(Me.DTP1)
        Me.GroupBox4.Controls.Add(Me.billShow)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.currName)
        Me.GroupBox4.Controls.Add(Me.transNum)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.GenNumbers)
        Me.GroupBox4.Location = New System.Drawing.Point(378, 29)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(355, 94)
        Me.GroupBox4.TabIndex = 41
        Me.GroupBox4.TabStop = False
        '
        'customer
        '
        Me.customer.Location = New System.Drawing.Point(15, 41)
        Me.customer.Name = "customer"
        Me.customer.Size = New System.Drawing.Size(271, 20)
        Me.customer.TabIndex = 12
        '
        'cusLabel
        '
        Me.cusLabel.AutoSize = True
        Me.cusLabel.Location = New System.Drawing.Point(288, 46)
        Me.cusLabel.Name = "cusLabel"
        Me.cusLabel.Size = New System.Drawing.Size(55, 13)
        Me.cusLabel.TabIndex = 40
        Me.cusLabel.Text = "اسم الزبون"
        '
        'DTP1
        '
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(180, 64)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(106, 20)
        Me.DTP1.TabIndex = 13
        '
        'billShow
        '
        Me.billShow.BackColor = System.Drawing.Color.Lime
        Me.billShow.Location = New System.Drawing.Point(62, 18)
        Me.billShow.Name = "billShow"
        Me.billShow.Size = New System.Drawing.Size(38, 21)
        Me.billShow.TabIndex = 34
        Me.billShow.Text = "عرض"
        Me.billShow.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(291, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "التاريخ"
        '
        'transNum
        '
        Me.transNum.Location = New System.Drawing.Point(145, 19)
        Me.transNum.Name = "transNum"
        Me.transNum.Size = New System.Drawing.Size(141, 20)
        Me.transNum.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(287, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "رقم الفاتورة"
        '
        'GenNumbers
        '
        Me.GenNumbers.Location = New System.Drawing.Point(102, 18)
        Me.GenNumbers.Name = "GenNumbers"
        Me.GenNumbers.Size = New System.Drawing.Size(38, 21)
        Me.GenNumbers.TabIndex = 19
        Me.GenNumbers.Text = "بحث"
        Me.GenNumbers.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(432, 406)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 13)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "تخفيض"
        '
        'Disscount
        '
        Me.Disscount.Enabled = False
        Me.Disscount.Location = New System.Drawing.Point(319, 402)
        Me.Disscount.Name = "Disscount"
        Me.Disscount.Size = New System.Drawing.Size(108, 20)
        Me.Disscount.TabIndex = 42
        Me.Disscount.Text = "0"
        '
        'remain
        '
        Me.remain.Enabled = False
        Me.remain.Location = New System.Drawing.Point(159, 402)
        Me.remain.Name = "remain"
        Me.remain.Size = New System.Drawing.Size(108, 20)
        Me.remain.TabIndex = 43
        Me.remain.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(600, 405)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "المدفوع"
        '
        'payed
        '
        Me.payed.Location = New System.Drawing.Point(488, 402)
        Me.payed.Name = "payed"
        Me.payed.Size = New System.Drawing.Size(108, 20)
        Me.payed.TabIndex = 41
        Me.payed.Text = "0"
        '
        'Comm
        '
        Me.Comm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.confirmIt, Me.PrCard, Me.ToolStripButton1, Me.delete, Me.refrech, Me.showCard, Me.exitFrom})
        Me.Comm.Location = New System.Drawing.Point(3, 457)
        Me.Comm.Name = "Comm"
        Me.Comm.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Comm.Size = New System.Drawing.Size(739, 33)
        Me.Comm.TabIndex = 23
        Me.Comm.Text = "ToolStrip1"
        '
        'confirmIt
        '
        Me.confirmIt.Image = My.Resources.Resources.confirm
        Me.confirmIt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.confirmIt.Name = "confirmIt"
        Me.confirmIt.Size = New System.Drawing.Size(50, 30)
        Me.confirmIt.Text = "تاكيد"
        '
        'PrCard
        '
        Me.PrCard.Image = My.Resources.Resources.print
        Me.PrCard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrCard.Name = "PrCard"
        Me.PrCard.Size = New System.Drawing.Size(57, 30)
        Me.PrCard.Text = "طباعة"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.bill1
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(88, 30)
        Me.ToolStripButton1.Text = "فاتورة جديدة"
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
        Me.refrech.Image = My.Resources.Resources.agt_reload
        Me.refrech.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.refrech.Name = "refrech"
        Me.refrech.Size = New System.Drawing.Size(59, 30)
        Me.refrech.Text = "تحديث"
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
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(601, 430)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "ملاحظة"
        '
        'commen
        '
        Me.commen.Location = New System.Drawing.Point(319, 426)
        Me.commen.Name = "commen"
        Me.commen.Size = New System.Drawing.Size(277, 20)
        Me.commen.TabIndex = 45
        Me.commen.Text = "لا تعليق"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(125, 406)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "الجملة"
        '
        'toto
        '
        Me.toto.Enabled = False
        Me.toto.Location = New System.Drawing.Point(14, 402)
        Me.toto.Name = "toto"
        Me.toto.Size = New System.Drawing.Size(108, 20)
        Me.toto.TabIndex = 44
        Me.toto.Text = "0"
        '
        'purDG
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DarkOrange
        DataGridViewCellStyle1.Font = New System.Drawing.Font("AD-STOOR", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.purDG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.purDG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.purDG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.catName, Me.amount, Me.catUnit, Me.ExpireDate, Me.price, Me.theTotoal, Me.catNo, Me.repoNo})
        Me.purDG.EnableHeadersVisualStyles = False
        Me.purDG.Location = New System.Drawing.Point(16, 127)
        Me.purDG.Name = "purDG"
        Me.purDG.Size = New System.Drawing.Size(715, 267)
        Me.purDG.TabIndex = 4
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
        Me.catUnit.DataPropertyName = "parUnits"
        Me.catUnit.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.catUnit.HeaderText = "الوحدة"
        Me.catUnit.Name = "catUnit"
        Me.catUnit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.catUnit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.catUnit.Width = 80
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
        Me.price.DataPropertyName = "sprice"
        Me.price.HeaderText = "سعر  الوحدة"
        Me.price.Name = "price"
        '
        'theTotoal
        '
        Me.theTotoal.DataPropertyName = "totalPrice"
        Me.theTotoal.HeaderText = "الجملة"
        Me.theTotoal.Name = "theTotoal"
        Me.theTotoal.ReadOnly = True
        '
        'catNo
        '
        Me.catNo.DataPropertyName = "catNo"
        Me.catNo.HeaderText = "كات نو"
        Me.catNo.Name = "catNo"
        Me.catNo.Visible = False
        '
        'repoNo
        '
        Me.repoNo.DataPropertyName = "repoNo"
        Me.repoNo.HeaderText = "repository"
        Me.repoNo.Name = "repoNo"
        Me.repoNo.Visible = False
        '
        'patient
        '
        Me.patient.Location = New System.Drawing.Point(6, 84)
        Me.patient.Name = "patient"
        Me.patient.Size = New System.Drawing.Size(282, 20)
        Me.patient.TabIndex = 31
        '
        'catCName
        '
        Me.catCName.FormattingEnabled = True
        Me.catCName.Location = New System.Drawing.Point(24, 64)
        Me.catCName.Name = "catCName"
        Me.catCName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.catCName.Size = New System.Drawing.Size(182, 21)
        Me.catCName.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox2.Controls.Add(Me.ToolStrip1)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.bcode)
        Me.GroupBox2.Controls.Add(Me.srch)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.repos)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.catCName)
        Me.GroupBox2.Controls.Add(Me.CDGV)
        Me.GroupBox2.Location = New System.Drawing.Point(785, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(326, 492)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.refitems, Me.delZero, Me.ToolStripDropDownButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 464)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStrip1.Size = New System.Drawing.Size(320, 25)
        Me.ToolStrip1.TabIndex = 47
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'refitems
        '
        Me.refitems.Image = My.Resources.Resources.agt_reload
        Me.refitems.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.refitems.Name = "refitems"
        Me.refitems.Size = New System.Drawing.Size(59, 22)
        Me.refitems.Text = "تحديث"
        '
        'delZero
        '
        Me.delZero.Image = My.Resources.Resources._38
        Me.delZero.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.delZero.Name = "delZero"
        Me.delZero.Size = New System.Drawing.Size(52, 22)
        Me.delZero.Text = "حذف"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(236, 42)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(56, 17)
        Me.RadioButton2.TabIndex = 46
        Me.RadioButton2.Text = "باركود"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(242, 63)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton1.TabIndex = 45
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "يدوي"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(276, 93)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 13)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "بحث"
        '
        'bcode
        '
        Me.bcode.Location = New System.Drawing.Point(24, 40)
        Me.bcode.Name = "bcode"
        Me.bcode.Size = New System.Drawing.Size(194, 20)
        Me.bcode.TabIndex = 2
        '
        'srch
        '
        Me.srch.Location = New System.Drawing.Point(24, 88)
        Me.srch.Name = "srch"
        Me.srch.Size = New System.Drawing.Size(232, 20)
        Me.srch.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(258, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 13)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "المستودع"
        '
        'repos
        '
        Me.repos.FormattingEnabled = True
        Me.repos.Location = New System.Drawing.Point(24, 15)
        Me.repos.Name = "repos"
        Me.repos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.repos.Size = New System.Drawing.Size(230, 21)
        Me.repos.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(216, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "الفئة"
        '
        'CDGV
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("AD-STOOR", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Chocolate
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CDGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.CDGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CDGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.orderTypeName, Me.itemName1, Me.amountInStock, Me.ExpDate})
        Me.CDGV.EnableHeadersVisualStyles = False
        Me.CDGV.Location = New System.Drawing.Point(15, 113)
        Me.CDGV.Name = "CDGV"
        Me.CDGV.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CDGV.Size = New System.Drawing.Size(301, 345)
        Me.CDGV.TabIndex = 5
        '
        'orderTypeName
        '
        Me.orderTypeName.DataPropertyName = "itemName"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.NullValue = Nothing
        Me.orderTypeName.DefaultCellStyle = DataGridViewCellStyle4
        Me.orderTypeName.HeaderText = "الصنف(الصلاحية)"
        Me.orderTypeName.Name = "orderTypeName"
        Me.orderTypeName.Width = 190
        '
        'itemName1
        '
        Me.itemName1.DataPropertyName = "itemName1"
        Me.itemName1.HeaderText = "itemName1"
        Me.itemName1.Name = "itemName1"
        Me.itemName1.Visible = False
        '
        'amountInStock
        '
        Me.amountInStock.DataPropertyName = "amount"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.amountInStock.DefaultCellStyle = DataGridViewCellStyle5
        Me.amountInStock.HeaderText = "الكمية"
        Me.amountInStock.Name = "amountInStock"
        Me.amountInStock.Width = 48
        '
        'ExpDate
        '
        Me.ExpDate.DataPropertyName = "expireDate"
        Me.ExpDate.HeaderText = "expireDate"
        Me.ExpDate.Name = "ExpDate"
        Me.ExpDate.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.dawam)
        Me.GroupBox3.Controls.Add(Me.insLoad)
        Me.GroupBox3.Controls.Add(Me.patient)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.cardNo)
        Me.GroupBox3.Controls.Add(Me.orgaName)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.insured)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 11)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(363, 112)
        Me.GroupBox3.TabIndex = 42
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "التأمين"
        Me.GroupBox3.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(84, 17)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 13)
        Me.Label17.TabIndex = 42
        Me.Label17.Text = "الدوام"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(291, 87)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 13)
        Me.Label14.TabIndex = 47
        Me.Label14.Text = "اسم المريض"
        '
        'dawam
        '
        Me.dawam.FormattingEnabled = True
        Me.dawam.Items.AddRange(New Object() {"صباحي", "مسائي", "سهرة"})
        Me.dawam.Location = New System.Drawing.Point(6, 14)
        Me.dawam.Name = "dawam"
        Me.dawam.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dawam.Size = New System.Drawing.Size(76, 21)
        Me.dawam.TabIndex = 41
        '
        'insLoad
        '
        Me.insLoad.Enabled = False
        Me.insLoad.Location = New System.Drawing.Point(6, 61)
        Me.insLoad.Name = "insLoad"
        Me.insLoad.ReadOnly = True
        Me.insLoad.Size = New System.Drawing.Size(71, 20)
        Me.insLoad.TabIndex = 46
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(292, 42)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 13)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "صاحب البطاقة"
        '
        'cardNo
        '
        Me.cardNo.Enabled = False
        Me.cardNo.Location = New System.Drawing.Point(150, 61)
        Me.cardNo.Name = "cardNo"
        Me.cardNo.Size = New System.Drawing.Size(138, 20)
        Me.cardNo.TabIndex = 23
        '
        'orgaName
        '
        Me.orgaName.FormattingEnabled = True
        Me.orgaName.Location = New System.Drawing.Point(119, 14)
        Me.orgaName.Name = "orgaName"
        Me.orgaName.Size = New System.Drawing.Size(169, 21)
        Me.orgaName.TabIndex = 21
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(292, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "رقم البطاقة"
        '
        'insured
        '
        Me.insured.Enabled = False
        Me.insured.Location = New System.Drawing.Point(6, 38)
        Me.insured.Name = "insured"
        Me.insured.Size = New System.Drawing.Size(282, 20)
        Me.insured.TabIndex = 22
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(83, 65)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "نسبة التحمل"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(292, 19)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 13)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "المؤسسة"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox5.Controls.Add(Me.GroupBox3)
        Me.GroupBox5.Controls.Add(Me.remItems)
        Me.GroupBox5.Controls.Add(Me.GroupBox1)
        Me.GroupBox5.Controls.Add(Me.insItems)
        Me.GroupBox5.Controls.Add(Me.GroupBox2)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1123, 497)
        Me.GroupBox5.TabIndex = 43
        Me.GroupBox5.TabStop = False
        '
        'remItems
        '
        Me.remItems.BackgroundImage = My.Resources.Resources.arrow
        Me.remItems.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.remItems.FlatAppearance.BorderSize = 0
        Me.remItems.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.remItems.Location = New System.Drawing.Point(759, 211)
        Me.remItems.Name = "remItems"
        Me.remItems.Size = New System.Drawing.Size(23, 44)
        Me.remItems.TabIndex = 24
        Me.remItems.UseVisualStyleBackColor = True
        '
        'insItems
        '
        Me.insItems.BackgroundImage = My.Resources.Resources.Untitled_92
        Me.insItems.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.insItems.FlatAppearance.BorderSize = 0
        Me.insItems.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.insItems.Location = New System.Drawing.Point(760, 151)
        Me.insItems.Name = "insItems"
        Me.insItems.Size = New System.Drawing.Size(23, 44)
        Me.insItems.TabIndex = 22
        Me.insItems.UseVisualStyleBackColor = True
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.emptStock, Me.delIyemPerm})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.images
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripDropDownButton1.Text = "مسح"
        '
        'delIyemPerm
        '
        Me.delIyemPerm.Name = "delIyemPerm"
        Me.delIyemPerm.Size = New System.Drawing.Size(164, 22)
        Me.delIyemPerm.Text = "حذف الصنف نهائياُ"
        '
        'emptStock
        '
        Me.emptStock.Name = "emptStock"
        Me.emptStock.Size = New System.Drawing.Size(164, 22)
        Me.emptStock.Text = "تفريغ المستودع"
        '
        'tBills
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1144, 510)
        Me.Controls.Add(Me.GroupBox5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "tBills"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "فاتورة مبيعات"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Comm.ResumeLayout(False)
        Me.Comm.PerformLayout()
        CType(Me.purDG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.CDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
