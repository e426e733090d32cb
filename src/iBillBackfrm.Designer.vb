<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iBillBackfrm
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(iBillBackfrm))
        Me.backGV = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.catN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewComboBoxColumn1 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label5 = New System.Windows.Forms.Label
        Me.reGet = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.BTotal = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.currn = New System.Windows.Forms.ComboBox
        Me.imprtr = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Comm = New System.Windows.Forms.ToolStrip
        Me.PrCard = New System.Windows.Forms.ToolStripButton
        Me.refrech = New System.Windows.Forms.ToolStripButton
        Me.exitFrom = New System.Windows.Forms.ToolStripButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComName = New System.Windows.Forms.ComboBox
        Me.NetVal = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.addButton = New System.Windows.Forms.Button
        Me.remButton = New System.Windows.Forms.Button
        Me.withdrow = New System.Windows.Forms.Button
        Me.withdrowal = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.repos = New System.Windows.Forms.ComboBox
        Me.payd = New System.Windows.Forms.TextBox
        Me.toto1 = New System.Windows.Forms.TextBox
        Me.GenNumbers = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.DTP1 = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.transNum = New System.Windows.Forms.TextBox
        Me.ibillDG = New System.Windows.Forms.DataGridView
        Me.catName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.catNamw = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.amount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.unName = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.theTotoal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.G11 = New System.Windows.Forms.GroupBox
        Me.posts = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.imComp = New System.Windows.Forms.LinkLabel
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PiBill = New System.Windows.Forms.LinkLabel
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.billManager = New System.Windows.Forms.LinkLabel
        Me.imrNames = New System.Windows.Forms.LinkLabel
        CType(Me.backGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Comm.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.ibillDG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.G11.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'backGV
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.backGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.backGV.ColumnHeadersHeight = 22
        Me.backGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.catN, Me.DataGridViewTextBoxColumn2, Me.DataGridViewComboBoxColumn1, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.backGV.EnableHeadersVisualStyles = False
        Me.backGV.Location = New System.Drawing.Point(8, 273)
        Me.backGV.Name = "backGV"
        Me.backGV.Size = New System.Drawing.Size(770, 110)
        Me.backGV.TabIndex = 32
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "itemName"
        Me.DataGridViewTextBoxColumn1.HeaderText = "الصنف"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 180
        '
        'catN
        '
        Me.catN.DataPropertyName = "catName"
        Me.catN.HeaderText = "الفئة"
        Me.catN.Name = "catN"
        Me.catN.Width = 140
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "amount"
        Me.DataGridViewTextBoxColumn2.HeaderText = "الكمية"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewComboBoxColumn1
        '
        Me.DataGridViewComboBoxColumn1.DataPropertyName = "unName"
        Me.DataGridViewComboBoxColumn1.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.DataGridViewComboBoxColumn1.HeaderText = "الوحدة"
        Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
        Me.DataGridViewComboBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "itemPrice"
        Me.DataGridViewTextBoxColumn3.HeaderText = "سعر  الوحدة"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "totalPrice"
        Me.DataGridViewTextBoxColumn4.HeaderText = "الجملة"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(557, 416)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "المسترجع"
        '
        'reGet
        '
        Me.reGet.Location = New System.Drawing.Point(448, 412)
        Me.reGet.Name = "reGet"
        Me.reGet.Size = New System.Drawing.Size(108, 20)
        Me.reGet.TabIndex = 36
        Me.reGet.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(151, 389)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "جملة المبلغ "
        '
        'BTotal
        '
        Me.BTotal.Location = New System.Drawing.Point(35, 386)
        Me.BTotal.Name = "BTotal"
        Me.BTotal.Size = New System.Drawing.Size(108, 20)
        Me.BTotal.TabIndex = 34
        Me.BTotal.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(177, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "العملة"
        '
        'currn
        '
        Me.currn.FormattingEnabled = True
        Me.currn.Location = New System.Drawing.Point(59, 11)
        Me.currn.Name = "currn"
        Me.currn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.currn.Size = New System.Drawing.Size(114, 21)
        Me.currn.TabIndex = 30
        '
        'imprtr
        '
        Me.imprtr.FormattingEnabled = True
        Me.imprtr.Location = New System.Drawing.Point(59, 35)
        Me.imprtr.Name = "imprtr"
        Me.imprtr.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.imprtr.Size = New System.Drawing.Size(294, 21)
        Me.imprtr.TabIndex = 28
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(698, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "الشركة"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(359, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "لسم المورد"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(367, 416)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "صافي المدفوع"
        '
        'Comm
        '
        Me.Comm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrCard, Me.refrech, Me.exitFrom})
        Me.Comm.Location = New System.Drawing.Point(3, 463)
        Me.Comm.Name = "Comm"
        Me.Comm.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Comm.Size = New System.Drawing.Size(782, 25)
        Me.Comm.TabIndex = 23
        Me.Comm.Text = "ToolStrip1"
        '
        'PrCard
        '
        Me.PrCard.Image = My.Resources.Resources.print
        Me.PrCard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrCard.Name = "PrCard"
        Me.PrCard.Size = New System.Drawing.Size(57, 22)
        Me.PrCard.Text = "طباعة"
        '
        'refrech
        '
        Me.refrech.Image = My.Resources.Resources.agt_reload
        Me.refrech.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.refrech.Name = "refrech"
        Me.refrech.Size = New System.Drawing.Size(59, 22)
        Me.refrech.Text = "تحديث"
        '
        'exitFrom
        '
        Me.exitFrom.Image = My.Resources.Resources.images__2_1
        Me.exitFrom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.exitFrom.Name = "exitFrom"
        Me.exitFrom.Size = New System.Drawing.Size(53, 22)
        Me.exitFrom.Text = "إغلاق"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(151, 217)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "جملة المبلغ "
        '
        'ComName
        '
        Me.ComName.FormattingEnabled = True
        Me.ComName.Location = New System.Drawing.Point(425, 37)
        Me.ComName.Name = "ComName"
        Me.ComName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ComName.Size = New System.Drawing.Size(268, 21)
        Me.ComName.TabIndex = 14
        '
        'NetVal
        '
        Me.NetVal.Location = New System.Drawing.Point(251, 412)
        Me.NetVal.Name = "NetVal"
        Me.NetVal.Size = New System.Drawing.Size(108, 20)
        Me.NetVal.TabIndex = 27
        Me.NetVal.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(732, 415)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "المدفوع"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.withdrow)
        Me.GroupBox1.Controls.Add(Me.withdrowal)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.repos)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.reGet)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.BTotal)
        Me.GroupBox1.Controls.Add(Me.backGV)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.currn)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.imprtr)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.ComName)
        Me.GroupBox1.Controls.Add(Me.NetVal)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.payd)
        Me.GroupBox1.Controls.Add(Me.Comm)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.toto1)
        Me.GroupBox1.Controls.Add(Me.GenNumbers)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.DTP1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.transNum)
        Me.GroupBox1.Controls.Add(Me.ibillDG)
        Me.GroupBox1.Location = New System.Drawing.Point(177, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(788, 491)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(151, 413)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "متبقي"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(35, 409)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(108, 20)
        Me.TextBox1.TabIndex = 48
        Me.TextBox1.Text = "0"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button1.Location = New System.Drawing.Point(490, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(55, 21)
        Me.Button1.TabIndex = 46
        Me.Button1.Text = "بحث"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.addButton)
        Me.GroupBox2.Controls.Add(Me.remButton)
        Me.GroupBox2.Location = New System.Drawing.Point(77, 236)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(643, 31)
        Me.GroupBox2.TabIndex = 45
        Me.GroupBox2.TabStop = False
        '
        'addButton
        '
        Me.addButton.BackgroundImage = My.Resources.Resources.down
        Me.addButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.addButton.FlatAppearance.BorderSize = 0
        Me.addButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addButton.Location = New System.Drawing.Point(309, 7)
        Me.addButton.Name = "addButton"
        Me.addButton.Size = New System.Drawing.Size(30, 24)
        Me.addButton.TabIndex = 24
        Me.addButton.UseVisualStyleBackColor = True
        '
        'remButton
        '
        Me.remButton.BackgroundImage = My.Resources.Resources.up
        Me.remButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.remButton.FlatAppearance.BorderSize = 0
        Me.remButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.remButton.Location = New System.Drawing.Point(268, 4)
        Me.remButton.Name = "remButton"
        Me.remButton.Size = New System.Drawing.Size(29, 24)
        Me.remButton.TabIndex = 22
        Me.remButton.UseVisualStyleBackColor = True
        '
        'withdrow
        '
        Me.withdrow.BackColor = System.Drawing.Color.Salmon
        Me.withdrow.Enabled = False
        Me.withdrow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.withdrow.ForeColor = System.Drawing.Color.White
        Me.withdrow.Location = New System.Drawing.Point(87, 438)
        Me.withdrow.Name = "withdrow"
        Me.withdrow.Size = New System.Drawing.Size(75, 25)
        Me.withdrow.TabIndex = 42
        Me.withdrow.Text = "سحب الآن"
        Me.withdrow.UseVisualStyleBackColor = False
        '
        'withdrowal
        '
        Me.withdrowal.AutoSize = True
        Me.withdrowal.Location = New System.Drawing.Point(491, 444)
        Me.withdrowal.Name = "withdrowal"
        Me.withdrowal.Size = New System.Drawing.Size(110, 17)
        Me.withdrowal.TabIndex = 41
        Me.withdrowal.Text = "سجب من المستودع"
        Me.withdrowal.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(431, 445)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 13)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "المستودع"
        '
        'repos
        '
        Me.repos.Enabled = False
        Me.repos.FormattingEnabled = True
        Me.repos.Location = New System.Drawing.Point(169, 441)
        Me.repos.Name = "repos"
        Me.repos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.repos.Size = New System.Drawing.Size(258, 21)
        Me.repos.TabIndex = 39
        '
        'payd
        '
        Me.payd.Location = New System.Drawing.Point(620, 412)
        Me.payd.Name = "payd"
        Me.payd.Size = New System.Drawing.Size(108, 20)
        Me.payd.TabIndex = 25
        Me.payd.Text = "0"
        '
        'toto1
        '
        Me.toto1.Location = New System.Drawing.Point(33, 214)
        Me.toto1.Name = "toto1"
        Me.toto1.Size = New System.Drawing.Size(108, 20)
        Me.toto1.TabIndex = 20
        Me.toto1.Text = "0"
        '
        'GenNumbers
        '
        Me.GenNumbers.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GenNumbers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GenNumbers.ForeColor = System.Drawing.Color.White
        Me.GenNumbers.Location = New System.Drawing.Point(424, 14)
        Me.GenNumbers.Name = "GenNumbers"
        Me.GenNumbers.Size = New System.Drawing.Size(65, 21)
        Me.GenNumbers.TabIndex = 19
        Me.GenNumbers.Text = "عرض"
        Me.GenNumbers.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(370, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "التاريخ"
        '
        'DTP1
        '
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(224, 11)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(129, 20)
        Me.DTP1.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(699, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "رقم الفاتورة"
        '
        'transNum
        '
        Me.transNum.Location = New System.Drawing.Point(546, 14)
        Me.transNum.Name = "transNum"
        Me.transNum.Size = New System.Drawing.Size(147, 20)
        Me.transNum.TabIndex = 15
        '
        'ibillDG
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle2.Font = New System.Drawing.Font("AD-STOOR", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ibillDG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.ibillDG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.catName, Me.catNamw, Me.amount, Me.unName, Me.price, Me.theTotoal})
        Me.ibillDG.EnableHeadersVisualStyles = False
        Me.ibillDG.Location = New System.Drawing.Point(10, 63)
        Me.ibillDG.Name = "ibillDG"
        Me.ibillDG.Size = New System.Drawing.Size(766, 147)
        Me.ibillDG.TabIndex = 4
        '
        'catName
        '
        Me.catName.DataPropertyName = "itemName"
        Me.catName.HeaderText = "الصنف"
        Me.catName.Name = "catName"
        Me.catName.Width = 160
        '
        'catNamw
        '
        Me.catNamw.DataPropertyName = "catName"
        Me.catNamw.HeaderText = "الفئة"
        Me.catNamw.Name = "catNamw"
        Me.catNamw.Width = 160
        '
        'amount
        '
        Me.amount.DataPropertyName = "amount"
        Me.amount.HeaderText = "الكمية"
        Me.amount.Name = "amount"
        Me.amount.Width = 80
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
        'G11
        '
        Me.G11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.G11.Controls.Add(Me.posts)
        Me.G11.Controls.Add(Me.Label12)
        Me.G11.Controls.Add(Me.PictureBox1)
        Me.G11.Controls.Add(Me.GroupBox3)
        Me.G11.Dock = System.Windows.Forms.DockStyle.Left
        Me.G11.Location = New System.Drawing.Point(0, 0)
        Me.G11.Name = "G11"
        Me.G11.Size = New System.Drawing.Size(170, 521)
        Me.G11.TabIndex = 31
        Me.G11.TabStop = False
        '
        'posts
        '
        Me.posts.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.posts.ForeColor = System.Drawing.Color.Red
        Me.posts.Location = New System.Drawing.Point(12, 328)
        Me.posts.Name = "posts"
        Me.posts.Size = New System.Drawing.Size(164, 78)
        Me.posts.TabIndex = 32
        Me.posts.Text = "."
        Me.posts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("AD-STOOR", 14.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label12.Location = New System.Drawing.Point(18, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(115, 29)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "مرتجع مشتريات"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.mort
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(129, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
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
        Me.GroupBox3.Controls.Add(Me.billManager)
        Me.GroupBox3.Controls.Add(Me.imrNames)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox3.Font = New System.Drawing.Font("AD-STOOR", 15.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Green
        Me.GroupBox3.Location = New System.Drawing.Point(0, 92)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(168, 177)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "روابط سريعة"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.company1
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(133, 38)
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
        Me.imComp.Location = New System.Drawing.Point(37, 40)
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
        Me.PictureBox4.Location = New System.Drawing.Point(133, 93)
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
        Me.PiBill.Location = New System.Drawing.Point(36, 92)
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
        Me.PictureBox5.Location = New System.Drawing.Point(133, 67)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox5.TabIndex = 8
        Me.PictureBox5.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.billman
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(133, 122)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(27, 26)
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'billManager
        '
        Me.billManager.AutoSize = True
        Me.billManager.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.billManager.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.billManager.Location = New System.Drawing.Point(10, 121)
        Me.billManager.Name = "billManager"
        Me.billManager.Size = New System.Drawing.Size(121, 25)
        Me.billManager.TabIndex = 4
        Me.billManager.TabStop = True
        Me.billManager.Text = "إدارة فواتير مشتريات"
        '
        'imrNames
        '
        Me.imrNames.AutoSize = True
        Me.imrNames.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.imrNames.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.imrNames.Location = New System.Drawing.Point(31, 67)
        Me.imrNames.Name = "imrNames"
        Me.imrNames.Size = New System.Drawing.Size(99, 25)
        Me.imrNames.TabIndex = 0
        Me.imrNames.TabStop = True
        Me.imrNames.Text = "أسماء الموردون"
        '
        'iBillBackfrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(974, 521)
        Me.Controls.Add(Me.G11)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "iBillBackfrm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "مرتجع فاتورة مشتريات"
        CType(Me.backGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Comm.ResumeLayout(False)
        Me.Comm.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.ibillDG, System.ComponentModel.ISupportInitialize).EndInit()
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

    End Sub
    Friend WithEvents remButton As System.Windows.Forms.Button
    Friend WithEvents PrCard As System.Windows.Forms.ToolStripButton
    Friend WithEvents backGV As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents reGet As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BTotal As System.Windows.Forms.TextBox
    Friend WithEvents refrech As System.Windows.Forms.ToolStripButton
    Friend WithEvents addButton As System.Windows.Forms.Button
    Friend WithEvents exitFrom As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents currn As System.Windows.Forms.ComboBox
    Friend WithEvents imprtr As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Comm As System.Windows.Forms.ToolStrip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComName As System.Windows.Forms.ComboBox
    Friend WithEvents NetVal As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents payd As System.Windows.Forms.TextBox
    Friend WithEvents toto1 As System.Windows.Forms.TextBox
    Friend WithEvents GenNumbers As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents transNum As System.Windows.Forms.TextBox
    Friend WithEvents ibillDG As System.Windows.Forms.DataGridView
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
    Friend WithEvents billManager As System.Windows.Forms.LinkLabel
    Friend WithEvents imrNames As System.Windows.Forms.LinkLabel
    Friend WithEvents withdrow As System.Windows.Forms.Button
    Friend WithEvents withdrowal As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents repos As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents catName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catNamw As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents unName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents theTotoal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents posts As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
