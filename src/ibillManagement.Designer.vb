<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ibillManagement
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ibillManagement))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label2 = New System.Windows.Forms.Label
        Me.toto1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.DTP1 = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.transNum = New System.Windows.Forms.TextBox
        Me.ibillDG = New System.Windows.Forms.DataGridView
        Me.catName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.amount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.unName = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.theTotoal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.catNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.currn = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.imprtr = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComName = New System.Windows.Forms.ComboBox
        Me.remn = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.payd = New System.Windows.Forms.TextBox
        Me.Comm = New System.Windows.Forms.ToolStrip
        Me.PrCard = New System.Windows.Forms.ToolStripButton
        Me.delete = New System.Windows.Forms.ToolStripButton
        Me.refrech = New System.Windows.Forms.ToolStripButton
        Me.showCard = New System.Windows.Forms.ToolStripButton
        Me.unlockIt = New System.Windows.Forms.ToolStripButton
        Me.exitFrom = New System.Windows.Forms.ToolStripButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.DateHaul = New System.Windows.Forms.TextBox
        Me.dgrid2 = New System.Windows.Forms.DataGridView
        Me.patNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.G11 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.imComp = New System.Windows.Forms.LinkLabel
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PiBill = New System.Windows.Forms.LinkLabel
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.billBack = New System.Windows.Forms.LinkLabel
        Me.imrNames = New System.Windows.Forms.LinkLabel
        CType(Me.ibillDG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Comm.SuspendLayout()
        CType(Me.dgrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.G11.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(132, 340)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "جملة المبلغ المطلوب"
        '
        'toto1
        '
        Me.toto1.Location = New System.Drawing.Point(14, 337)
        Me.toto1.Name = "toto1"
        Me.toto1.Size = New System.Drawing.Size(108, 20)
        Me.toto1.TabIndex = 20
        Me.toto1.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(320, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "التاريخ"
        '
        'DTP1
        '
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(174, 35)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(129, 20)
        Me.DTP1.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(582, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "رقم الفاتورة"
        '
        'transNum
        '
        Me.transNum.Location = New System.Drawing.Point(435, 38)
        Me.transNum.Name = "transNum"
        Me.transNum.Size = New System.Drawing.Size(141, 20)
        Me.transNum.TabIndex = 15
        '
        'ibillDG
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle1.Font = New System.Drawing.Font("AD-STOOR", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ibillDG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.ibillDG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ibillDG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.catName, Me.amount, Me.unName, Me.price, Me.theTotoal, Me.catNo})
        Me.ibillDG.EnableHeadersVisualStyles = False
        Me.ibillDG.Location = New System.Drawing.Point(7, 63)
        Me.ibillDG.Name = "ibillDG"
        Me.ibillDG.Size = New System.Drawing.Size(630, 260)
        Me.ibillDG.TabIndex = 4
        '
        'catName
        '
        Me.catName.DataPropertyName = "itemName"
        Me.catName.HeaderText = "الصنف"
        Me.catName.Name = "catName"
        Me.catName.Width = 180
        '
        'amount
        '
        Me.amount.DataPropertyName = "amount"
        Me.amount.HeaderText = "الكمية"
        Me.amount.Name = "amount"
        '
        'unName
        '
        Me.unName.DataPropertyName = "unName"
        Me.unName.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.unName.HeaderText = "الوحدة"
        Me.unName.Name = "unName"
        Me.unName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.unName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'price
        '
        Me.price.DataPropertyName = "itemPrice"
        Me.price.HeaderText = "سعر  الوحدة"
        Me.price.Name = "price"
        '
        'theTotoal
        '
        Me.theTotoal.DataPropertyName = "totalPrice"
        Me.theTotoal.HeaderText = "الجملة"
        Me.theTotoal.Name = "theTotoal"
        '
        'catNo
        '
        Me.catNo.DataPropertyName = "catNo"
        Me.catNo.HeaderText = "catNo"
        Me.catNo.Name = "catNo"
        Me.catNo.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.currn)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.imprtr)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.ComName)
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
        Me.GroupBox1.Controls.Add(Me.ibillDG)
        Me.GroupBox1.Location = New System.Drawing.Point(172, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(642, 425)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(127, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "العملة"
        '
        'currn
        '
        Me.currn.FormattingEnabled = True
        Me.currn.Location = New System.Drawing.Point(9, 35)
        Me.currn.Name = "currn"
        Me.currn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.currn.Size = New System.Drawing.Size(114, 21)
        Me.currn.TabIndex = 30
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(309, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "اسم المورد"
        '
        'imprtr
        '
        Me.imprtr.FormattingEnabled = True
        Me.imprtr.Location = New System.Drawing.Point(9, 11)
        Me.imprtr.Name = "imprtr"
        Me.imprtr.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.imprtr.Size = New System.Drawing.Size(294, 21)
        Me.imprtr.TabIndex = 28
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(581, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "الشركة"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(437, 341)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "المتبقي"
        '
        'ComName
        '
        Me.ComName.FormattingEnabled = True
        Me.ComName.Location = New System.Drawing.Point(367, 13)
        Me.ComName.Name = "ComName"
        Me.ComName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ComName.Size = New System.Drawing.Size(209, 21)
        Me.ComName.TabIndex = 14
        '
        'remn
        '
        Me.remn.Location = New System.Drawing.Point(319, 337)
        Me.remn.Name = "remn"
        Me.remn.Size = New System.Drawing.Size(108, 20)
        Me.remn.TabIndex = 27
        Me.remn.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(600, 340)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "المدفوع"
        '
        'payd
        '
        Me.payd.Location = New System.Drawing.Point(488, 337)
        Me.payd.Name = "payd"
        Me.payd.Size = New System.Drawing.Size(108, 20)
        Me.payd.TabIndex = 25
        Me.payd.Text = "0"
        '
        'Comm
        '
        Me.Comm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrCard, Me.delete, Me.refrech, Me.showCard, Me.unlockIt, Me.exitFrom})
        Me.Comm.Location = New System.Drawing.Point(3, 389)
        Me.Comm.Name = "Comm"
        Me.Comm.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Comm.Size = New System.Drawing.Size(636, 33)
        Me.Comm.TabIndex = 23
        Me.Comm.Text = "ToolStrip1"
        '
        'PrCard
        '
        Me.PrCard.Image = My.Resources.Resources.print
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
        Me.showCard.Size = New System.Drawing.Size(86, 30)
        Me.showCard.Text = "عرض فاتورة"
        '
        'unlockIt
        '
        Me.unlockIt.Image = My.Resources.Resources._67
        Me.unlockIt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.unlockIt.Name = "unlockIt"
        Me.unlockIt.Size = New System.Drawing.Size(79, 30)
        Me.unlockIt.Text = "الغاء القفل"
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
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(1017, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 13)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "بحث"
        '
        'DateHaul
        '
        Me.DateHaul.Location = New System.Drawing.Point(821, 14)
        Me.DateHaul.Name = "DateHaul"
        Me.DateHaul.Size = New System.Drawing.Size(176, 20)
        Me.DateHaul.TabIndex = 34
        '
        'dgrid2
        '
        Me.dgrid2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgrid2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("AD-STOOR", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgrid2.ColumnHeadersHeight = 22
        Me.dgrid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.patNum, Me.DataGridViewTextBoxColumn2})
        Me.dgrid2.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgrid2.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgrid2.EnableHeadersVisualStyles = False
        Me.dgrid2.Location = New System.Drawing.Point(822, 47)
        Me.dgrid2.Name = "dgrid2"
        Me.dgrid2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrid2.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgrid2.RowHeadersVisible = False
        Me.dgrid2.Size = New System.Drawing.Size(271, 375)
        Me.dgrid2.TabIndex = 33
        '
        'patNum
        '
        Me.patNum.DataPropertyName = "ibillNo"
        Me.patNum.HeaderText = "رقم الفاتورة"
        Me.patNum.Name = "patNum"
        Me.patNum.Width = 90
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "icompanyName"
        Me.DataGridViewTextBoxColumn2.HeaderText = "الشركة"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 160
        '
        'G11
        '
        Me.G11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.G11.Controls.Add(Me.Label12)
        Me.G11.Controls.Add(Me.PictureBox1)
        Me.G11.Controls.Add(Me.GroupBox3)
        Me.G11.Dock = System.Windows.Forms.DockStyle.Left
        Me.G11.Location = New System.Drawing.Point(0, 0)
        Me.G11.Name = "G11"
        Me.G11.Size = New System.Drawing.Size(170, 445)
        Me.G11.TabIndex = 36
        Me.G11.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("AD-STOOR", 13.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label12.Location = New System.Drawing.Point(4, 30)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 28)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "إدارة فواتير مشتريات"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.billman
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(139, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(31, 33)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.imComp)
        Me.GroupBox3.Controls.Add(Me.PictureBox4)
        Me.GroupBox3.Controls.Add(Me.PiBill)
        Me.GroupBox3.Controls.Add(Me.PictureBox5)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.billBack)
        Me.GroupBox3.Controls.Add(Me.imrNames)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox3.Font = New System.Drawing.Font("AD-STOOR", 15.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Green
        Me.GroupBox3.Location = New System.Drawing.Point(0, 92)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(165, 177)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "روابط سريعة"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.company1
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(129, 38)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(27, 28)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'imComp
        '
        Me.imComp.AutoSize = True
        Me.imComp.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.imComp.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.imComp.Location = New System.Drawing.Point(35, 40)
        Me.imComp.Name = "imComp"
        Me.imComp.Size = New System.Drawing.Size(95, 25)
        Me.imComp.TabIndex = 9
        Me.imComp.TabStop = True
        Me.imComp.Text = "شركات استيراد"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.bill2
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Location = New System.Drawing.Point(129, 93)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox4.TabIndex = 7
        Me.PictureBox4.TabStop = False
        '
        'PiBill
        '
        Me.PiBill.AutoSize = True
        Me.PiBill.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PiBill.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PiBill.Location = New System.Drawing.Point(32, 95)
        Me.PiBill.Name = "PiBill"
        Me.PiBill.Size = New System.Drawing.Size(96, 25)
        Me.PiBill.TabIndex = 6
        Me.PiBill.TabStop = True
        Me.PiBill.Text = "فاتورة مشتريات"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = My.Resources.Resources.importers
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Location = New System.Drawing.Point(129, 67)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox5.TabIndex = 8
        Me.PictureBox5.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.mort
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(129, 122)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(27, 26)
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'billBack
        '
        Me.billBack.AutoSize = True
        Me.billBack.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.billBack.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.billBack.Location = New System.Drawing.Point(31, 122)
        Me.billBack.Name = "billBack"
        Me.billBack.Size = New System.Drawing.Size(96, 25)
        Me.billBack.TabIndex = 4
        Me.billBack.TabStop = True
        Me.billBack.Text = "مرتجع مشتريات"
        '
        'imrNames
        '
        Me.imrNames.AutoSize = True
        Me.imrNames.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.imrNames.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.imrNames.Location = New System.Drawing.Point(29, 67)
        Me.imrNames.Name = "imrNames"
        Me.imrNames.Size = New System.Drawing.Size(99, 25)
        Me.imrNames.TabIndex = 0
        Me.imrNames.TabStop = True
        Me.imrNames.Text = "أسماء الموردون"
        '
        'ibillManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1101, 445)
        Me.Controls.Add(Me.G11)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DateHaul)
        Me.Controls.Add(Me.dgrid2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ibillManagement"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "إدارة فواتير المشتريات"
        CType(Me.ibillDG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Comm.ResumeLayout(False)
        Me.Comm.PerformLayout()
        CType(Me.dgrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.G11.ResumeLayout(False)
        Me.G11.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents refrech As System.Windows.Forms.ToolStripButton
    Friend WithEvents showCard As System.Windows.Forms.ToolStripButton
    Friend WithEvents exitFrom As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents toto1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents transNum As System.Windows.Forms.TextBox
    Friend WithEvents ibillDG As System.Windows.Forms.DataGridView
    Friend WithEvents delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrCard As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents currn As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents imprtr As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComName As System.Windows.Forms.ComboBox
    Friend WithEvents remn As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents payd As System.Windows.Forms.TextBox
    Friend WithEvents Comm As System.Windows.Forms.ToolStrip
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DateHaul As System.Windows.Forms.TextBox
    Friend WithEvents dgrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents G11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents imComp As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PiBill As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents billBack As System.Windows.Forms.LinkLabel
    Friend WithEvents imrNames As System.Windows.Forms.LinkLabel
    Friend WithEvents patNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents unName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents theTotoal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents unlockIt As System.Windows.Forms.ToolStripButton
End Class
