<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dailySales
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dailySales))
        Me.G11 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.pricez = New System.Windows.Forms.LinkLabel
        Me.sbillsManager = New System.Windows.Forms.LinkLabel
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.clNames = New System.Windows.Forms.LinkLabel
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.sbillsBack = New System.Windows.Forms.LinkLabel
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.ntComps = New System.Windows.Forms.LinkLabel
        Me.sbills = New System.Windows.Forms.LinkLabel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dawam = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.itemName = New System.Windows.Forms.ComboBox
        Me.cName = New System.Windows.Forms.ComboBox
        Me.REnd = New System.Windows.Forms.DateTimePicker
        Me.RStat = New System.Windows.Forms.DateTimePicker
        Me.RangeDates = New System.Windows.Forms.RadioButton
        Me.SpecDate = New System.Windows.Forms.RadioButton
        Me.todaySys = New System.Windows.Forms.RadioButton
        Me.SPDate = New System.Windows.Forms.DateTimePicker
        Me.Comm = New System.Windows.Forms.ToolStrip
        Me.PrCard = New System.Windows.Forms.ToolStripButton
        Me.refrech = New System.Windows.Forms.ToolStripButton
        Me.exitFrom = New System.Windows.Forms.ToolStripButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.toto = New System.Windows.Forms.TextBox
        Me.purDG = New System.Windows.Forms.DataGridView
        Me.catName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.catNama = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.amount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.G11.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Comm.SuspendLayout()
        CType(Me.purDG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'G11
        '
        Me.G11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.G11.Controls.Add(Me.Label11)
        Me.G11.Controls.Add(Me.PictureBox1)
        Me.G11.Controls.Add(Me.GroupBox1)
        Me.G11.Dock = System.Windows.Forms.DockStyle.Left
        Me.G11.Location = New System.Drawing.Point(0, 0)
        Me.G11.Name = "G11"
        Me.G11.Size = New System.Drawing.Size(173, 436)
        Me.G11.TabIndex = 32
        Me.G11.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("AD-STOOR", 15.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label11.Location = New System.Drawing.Point(8, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 31)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "المبيعات اليومية"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.company2
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(134, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(33, 32)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox7)
        Me.GroupBox1.Controls.Add(Me.pricez)
        Me.GroupBox1.Controls.Add(Me.sbillsManager)
        Me.GroupBox1.Controls.Add(Me.PictureBox6)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.clNames)
        Me.GroupBox1.Controls.Add(Me.PictureBox4)
        Me.GroupBox1.Controls.Add(Me.sbillsBack)
        Me.GroupBox1.Controls.Add(Me.PictureBox5)
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Controls.Add(Me.ntComps)
        Me.GroupBox1.Controls.Add(Me.sbills)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("AD-STOOR", 15.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Green
        Me.GroupBox1.Location = New System.Drawing.Point(-6, 93)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(174, 233)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "روابط سريعة"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.billman1
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox7.Location = New System.Drawing.Point(140, 121)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(27, 28)
        Me.PictureBox7.TabIndex = 14
        Me.PictureBox7.TabStop = False
        '
        'pricez
        '
        Me.pricez.AutoSize = True
        Me.pricez.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pricez.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pricez.Location = New System.Drawing.Point(80, 178)
        Me.pricez.Name = "pricez"
        Me.pricez.Size = New System.Drawing.Size(52, 25)
        Me.pricez.TabIndex = 13
        Me.pricez.TabStop = True
        Me.pricez.Text = "الأسعار"
        '
        'sbillsManager
        '
        Me.sbillsManager.AutoSize = True
        Me.sbillsManager.Enabled = False
        Me.sbillsManager.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbillsManager.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.sbillsManager.Location = New System.Drawing.Point(20, 121)
        Me.sbillsManager.Name = "sbillsManager"
        Me.sbillsManager.Size = New System.Drawing.Size(115, 25)
        Me.sbillsManager.TabIndex = 12
        Me.sbillsManager.TabStop = True
        Me.sbillsManager.Text = "إدارة فواتير مبيعات"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = My.Resources.Resources.client
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.Location = New System.Drawing.Point(140, 40)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(27, 26)
        Me.PictureBox6.TabIndex = 11
        Me.PictureBox6.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.dailys
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(140, 149)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(27, 28)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'clNames
        '
        Me.clNames.AutoSize = True
        Me.clNames.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clNames.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.clNames.Location = New System.Drawing.Point(48, 40)
        Me.clNames.Name = "clNames"
        Me.clNames.Size = New System.Drawing.Size(86, 25)
        Me.clNames.TabIndex = 9
        Me.clNames.TabStop = True
        Me.clNames.Text = "اسماء العملاء"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.returnn
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Location = New System.Drawing.Point(140, 93)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox4.TabIndex = 7
        Me.PictureBox4.TabStop = False
        '
        'sbillsBack
        '
        Me.sbillsBack.AutoSize = True
        Me.sbillsBack.Enabled = False
        Me.sbillsBack.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbillsBack.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.sbillsBack.Location = New System.Drawing.Point(45, 94)
        Me.sbillsBack.Name = "sbillsBack"
        Me.sbillsBack.Size = New System.Drawing.Size(90, 25)
        Me.sbillsBack.TabIndex = 6
        Me.sbillsBack.TabStop = True
        Me.sbillsBack.Text = "مرتجع مبيعات"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = My.Resources.Resources.analysis
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Location = New System.Drawing.Point(140, 177)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox5.TabIndex = 8
        Me.PictureBox5.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.bill1
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(140, 66)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(27, 26)
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'ntComps
        '
        Me.ntComps.AutoSize = True
        Me.ntComps.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ntComps.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ntComps.Location = New System.Drawing.Point(41, 149)
        Me.ntComps.Name = "ntComps"
        Me.ntComps.Size = New System.Drawing.Size(93, 25)
        Me.ntComps.TabIndex = 4
        Me.ntComps.TabStop = True
        Me.ntComps.Text = "شركات العملاء"
        '
        'sbills
        '
        Me.sbills.AutoSize = True
        Me.sbills.Enabled = False
        Me.sbills.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbills.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.sbills.Location = New System.Drawing.Point(46, 68)
        Me.sbills.Name = "sbills"
        Me.sbills.Size = New System.Drawing.Size(88, 25)
        Me.sbills.TabIndex = 0
        Me.sbills.TabStop = True
        Me.sbills.Text = "فواتير مبيعات"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.Comm)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.toto)
        Me.GroupBox2.Controls.Add(Me.purDG)
        Me.GroupBox2.Location = New System.Drawing.Point(177, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(675, 417)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.REnd)
        Me.GroupBox3.Controls.Add(Me.RStat)
        Me.GroupBox3.Controls.Add(Me.RangeDates)
        Me.GroupBox3.Controls.Add(Me.SpecDate)
        Me.GroupBox3.Controls.Add(Me.todaySys)
        Me.GroupBox3.Controls.Add(Me.SPDate)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(655, 98)
        Me.GroupBox3.TabIndex = 35
        Me.GroupBox3.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.dawam)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.itemName)
        Me.GroupBox4.Controls.Add(Me.cName)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 10)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(233, 82)
        Me.GroupBox4.TabIndex = 37
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "تصفية"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(192, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "الدوام"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(188, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "الصنف"
        '
        'dawam
        '
        Me.dawam.FormattingEnabled = True
        Me.dawam.Items.AddRange(New Object() {"صباحي", "مسائي", "سهرة"})
        Me.dawam.Location = New System.Drawing.Point(18, 11)
        Me.dawam.Name = "dawam"
        Me.dawam.Size = New System.Drawing.Size(165, 21)
        Me.dawam.TabIndex = 38
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(194, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "الفئة"
        '
        'itemName
        '
        Me.itemName.FormattingEnabled = True
        Me.itemName.Location = New System.Drawing.Point(18, 57)
        Me.itemName.Name = "itemName"
        Me.itemName.Size = New System.Drawing.Size(165, 21)
        Me.itemName.TabIndex = 36
        '
        'cName
        '
        Me.cName.FormattingEnabled = True
        Me.cName.Location = New System.Drawing.Point(18, 34)
        Me.cName.Name = "cName"
        Me.cName.Size = New System.Drawing.Size(165, 21)
        Me.cName.TabIndex = 35
        '
        'REnd
        '
        Me.REnd.Enabled = False
        Me.REnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.REnd.Location = New System.Drawing.Point(262, 59)
        Me.REnd.Name = "REnd"
        Me.REnd.Size = New System.Drawing.Size(129, 20)
        Me.REnd.TabIndex = 34
        '
        'RStat
        '
        Me.RStat.Enabled = False
        Me.RStat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.RStat.Location = New System.Drawing.Point(397, 59)
        Me.RStat.Name = "RStat"
        Me.RStat.Size = New System.Drawing.Size(129, 20)
        Me.RStat.TabIndex = 33
        '
        'RangeDates
        '
        Me.RangeDates.AutoSize = True
        Me.RangeDates.Location = New System.Drawing.Point(548, 62)
        Me.RangeDates.Name = "RangeDates"
        Me.RangeDates.Size = New System.Drawing.Size(77, 17)
        Me.RangeDates.TabIndex = 32
        Me.RangeDates.TabStop = True
        Me.RangeDates.Text = "فترة محددة"
        Me.RangeDates.UseVisualStyleBackColor = True
        '
        'SpecDate
        '
        Me.SpecDate.AutoSize = True
        Me.SpecDate.Location = New System.Drawing.Point(535, 36)
        Me.SpecDate.Name = "SpecDate"
        Me.SpecDate.Size = New System.Drawing.Size(90, 17)
        Me.SpecDate.TabIndex = 31
        Me.SpecDate.TabStop = True
        Me.SpecDate.Text = "تاريخ اختياري"
        Me.SpecDate.UseVisualStyleBackColor = True
        '
        'todaySys
        '
        Me.todaySys.AutoSize = True
        Me.todaySys.Location = New System.Drawing.Point(498, 12)
        Me.todaySys.Name = "todaySys"
        Me.todaySys.Size = New System.Drawing.Size(128, 17)
        Me.todaySys.TabIndex = 30
        Me.todaySys.TabStop = True
        Me.todaySys.Text = "بتاريخ اليوم (من النظام)"
        Me.todaySys.UseVisualStyleBackColor = True
        '
        'SPDate
        '
        Me.SPDate.Enabled = False
        Me.SPDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.SPDate.Location = New System.Drawing.Point(396, 32)
        Me.SPDate.Name = "SPDate"
        Me.SPDate.Size = New System.Drawing.Size(129, 20)
        Me.SPDate.TabIndex = 28
        '
        'Comm
        '
        Me.Comm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrCard, Me.refrech, Me.exitFrom})
        Me.Comm.Location = New System.Drawing.Point(3, 389)
        Me.Comm.Name = "Comm"
        Me.Comm.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Comm.Size = New System.Drawing.Size(669, 25)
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
        Me.Label2.Font = New System.Drawing.Font("AD-STOOR", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Chocolate
        Me.Label2.Location = New System.Drawing.Point(211, 354)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 22)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "جملة المبيعات"
        '
        'toto
        '
        Me.toto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.toto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toto.ForeColor = System.Drawing.Color.White
        Me.toto.Location = New System.Drawing.Point(58, 352)
        Me.toto.Multiline = True
        Me.toto.Name = "toto"
        Me.toto.Size = New System.Drawing.Size(140, 24)
        Me.toto.TabIndex = 20
        Me.toto.Text = "0"
        Me.toto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.purDG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.catName, Me.catNama, Me.amount, Me.price})
        Me.purDG.EnableHeadersVisualStyles = False
        Me.purDG.Location = New System.Drawing.Point(11, 114)
        Me.purDG.Name = "purDG"
        Me.purDG.Size = New System.Drawing.Size(651, 232)
        Me.purDG.TabIndex = 4
        '
        'catName
        '
        Me.catName.DataPropertyName = "itemName"
        Me.catName.HeaderText = "الصنف"
        Me.catName.Name = "catName"
        Me.catName.Width = 180
        '
        'catNama
        '
        Me.catNama.DataPropertyName = "catName"
        Me.catNama.HeaderText = "الفئة"
        Me.catNama.Name = "catNama"
        Me.catNama.Width = 140
        '
        'amount
        '
        Me.amount.DataPropertyName = "amount"
        Me.amount.HeaderText = "الكمية"
        Me.amount.Name = "amount"
        '
        'price
        '
        Me.price.DataPropertyName = "sprice"
        Me.price.HeaderText = "اجمالي المبيعات"
        Me.price.Name = "price"
        Me.price.Width = 150
        '
        'dailySales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(861, 436)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.G11)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "dailySales"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "المبيعات اليومية"
        Me.G11.ResumeLayout(False)
        Me.G11.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Comm.ResumeLayout(False)
        Me.Comm.PerformLayout()
        CType(Me.purDG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents G11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents pricez As System.Windows.Forms.LinkLabel
    Friend WithEvents sbillsManager As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents clNames As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents sbillsBack As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ntComps As System.Windows.Forms.LinkLabel
    Friend WithEvents sbills As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Comm As System.Windows.Forms.ToolStrip
    Friend WithEvents PrCard As System.Windows.Forms.ToolStripButton
    Friend WithEvents refrech As System.Windows.Forms.ToolStripButton
    Friend WithEvents exitFrom As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents toto As System.Windows.Forms.TextBox
    Friend WithEvents purDG As System.Windows.Forms.DataGridView
    Friend WithEvents RangeDates As System.Windows.Forms.RadioButton
    Friend WithEvents SpecDate As System.Windows.Forms.RadioButton
    Friend WithEvents todaySys As System.Windows.Forms.RadioButton
    Friend WithEvents SPDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents REnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents RStat As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents itemName As System.Windows.Forms.ComboBox
    Friend WithEvents cName As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents catName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catNama As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dawam As System.Windows.Forms.ComboBox
End Class
