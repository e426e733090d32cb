<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class prepareSalary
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(prepareSalary))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateHaul = New System.Windows.Forms.TextBox()
        Me.dgrid2 = New System.Windows.Forms.DataGridView()
        Me.staffNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AlawaDG = New System.Windows.Forms.DataGridView()
        Me.alawaName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LDGV = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.empRank = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.empJob = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.empNo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.EmpName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Smonth = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Syear = New System.Windows.Forms.ComboBox()
        Me.SDate = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.Sava = New System.Windows.Forms.ToolStripButton()
        Me.Ref = New System.Windows.Forms.ToolStripButton()
        Me.DefValues = New System.Windows.Forms.ToolStripButton()
        Me.currValues = New System.Windows.Forms.ToolStripButton()
        Me.LastMonthVal = New System.Windows.Forms.ToolStripButton()
        Me.cloz = New System.Windows.Forms.ToolStripButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Drank = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DJob = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.G11 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ranksLink = New System.Windows.Forms.LinkLabel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.employeeLink = New System.Windows.Forms.LinkLabel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.alawaLink = New System.Windows.Forms.LinkLabel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.debitLink = New System.Windows.Forms.LinkLabel()
        Me.jobLink = New System.Windows.Forms.LinkLabel()
        Me.MS = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.dgrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlawaDG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.G11.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(240, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "بحث بالاسم"
        '
        'DateHaul
        '
        Me.DateHaul.Location = New System.Drawing.Point(64, 72)
        Me.DateHaul.Name = "DateHaul"
        Me.DateHaul.Size = New System.Drawing.Size(159, 20)
        Me.DateHaul.TabIndex = 34
        '
        'dgrid2
        '
        Me.dgrid2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgrid2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgrid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.staffNo, Me.DataGridViewTextBoxColumn2})
        Me.dgrid2.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgrid2.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgrid2.Location = New System.Drawing.Point(6, 104)
        Me.dgrid2.Name = "dgrid2"
        Me.dgrid2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrid2.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgrid2.RowHeadersVisible = False
        Me.dgrid2.Size = New System.Drawing.Size(295, 293)
        Me.dgrid2.TabIndex = 33
        '
        'staffNo
        '
        Me.staffNo.DataPropertyName = "staffNo"
        Me.staffNo.HeaderText = "الرقم"
        Me.staffNo.Name = "staffNo"
        Me.staffNo.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "staffName"
        Me.DataGridViewTextBoxColumn2.HeaderText = "الاسم"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 220
        '
        'AlawaDG
        '
        Me.AlawaDG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AlawaDG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.alawaName, Me.amount})
        Me.AlawaDG.Location = New System.Drawing.Point(312, 104)
        Me.AlawaDG.Name = "AlawaDG"
        Me.AlawaDG.Size = New System.Drawing.Size(279, 294)
        Me.AlawaDG.TabIndex = 37
        '
        'alawaName
        '
        Me.alawaName.DataPropertyName = "alawaName"
        Me.alawaName.HeaderText = "العلاوات"
        Me.alawaName.Name = "alawaName"
        Me.alawaName.Width = 150
        '
        'amount
        '
        Me.amount.DataPropertyName = "amount"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.NullValue = "0"
        Me.amount.DefaultCellStyle = DataGridViewCellStyle8
        Me.amount.HeaderText = "المبلغ"
        Me.amount.Name = "amount"
        Me.amount.Width = 80
        '
        'LDGV
        '
        Me.LDGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LDGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn3})
        Me.LDGV.Location = New System.Drawing.Point(17, 104)
        Me.LDGV.Name = "LDGV"
        Me.LDGV.Size = New System.Drawing.Size(287, 294)
        Me.LDGV.TabIndex = 38
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "loanName"
        Me.DataGridViewTextBoxColumn1.HeaderText = "الخصومات"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "LAmount"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.NullValue = "0"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn3.HeaderText = "المبلغ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(256, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "الرتبة الوظيفية"
        '
        'empRank
        '
        Me.empRank.FormattingEnabled = True
        Me.empRank.Location = New System.Drawing.Point(27, 43)
        Me.empRank.Name = "empRank"
        Me.empRank.Size = New System.Drawing.Size(227, 21)
        Me.empRank.TabIndex = 41
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(522, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "نوع الوظيفة"
        '
        'empJob
        '
        Me.empJob.FormattingEnabled = True
        Me.empJob.Location = New System.Drawing.Point(338, 43)
        Me.empJob.Name = "empJob"
        Me.empJob.Size = New System.Drawing.Size(170, 21)
        Me.empJob.TabIndex = 39
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(521, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "رقم الموظف"
        '
        'empNo
        '
        Me.empNo.Location = New System.Drawing.Point(392, 19)
        Me.empNo.Name = "empNo"
        Me.empNo.Size = New System.Drawing.Size(116, 20)
        Me.empNo.TabIndex = 43
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(330, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "اسم الموظف"
        '
        'EmpName
        '
        Me.EmpName.Location = New System.Drawing.Point(27, 19)
        Me.EmpName.Name = "EmpName"
        Me.EmpName.Size = New System.Drawing.Size(297, 20)
        Me.EmpName.TabIndex = 45
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(522, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "مرتب شهر"
        '
        'Smonth
        '
        Me.Smonth.FormattingEnabled = True
        Me.Smonth.Location = New System.Drawing.Point(392, 68)
        Me.Smonth.Name = "Smonth"
        Me.Smonth.Size = New System.Drawing.Size(116, 21)
        Me.Smonth.TabIndex = 47
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(352, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 13)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "لسنة"
        '
        'Syear
        '
        Me.Syear.FormattingEnabled = True
        Me.Syear.Location = New System.Drawing.Point(224, 69)
        Me.Syear.Name = "Syear"
        Me.Syear.Size = New System.Drawing.Size(116, 21)
        Me.Syear.TabIndex = 49
        '
        'SDate
        '
        Me.SDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.SDate.Location = New System.Drawing.Point(27, 69)
        Me.SDate.Name = "SDate"
        Me.SDate.Size = New System.Drawing.Size(108, 20)
        Me.SDate.TabIndex = 51
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(151, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "التاريخ"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ToolStrip3)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.SDate)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Syear)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Smonth)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.EmpName)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.empNo)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.empRank)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.empJob)
        Me.GroupBox1.Controls.Add(Me.LDGV)
        Me.GroupBox1.Controls.Add(Me.AlawaDG)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(601, 446)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sava, Me.Ref, Me.DefValues, Me.currValues, Me.LastMonthVal, Me.cloz})
        Me.ToolStrip3.Location = New System.Drawing.Point(3, 405)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStrip3.Size = New System.Drawing.Size(595, 38)
        Me.ToolStrip3.TabIndex = 53
        Me.ToolStrip3.Text = "ToolStrip1"
        '
        'Sava
        '
        Me.Sava.AutoSize = False
        Me.Sava.Image = My.Resources.Resources.save
        Me.Sava.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Sava.Name = "Sava"
        Me.Sava.Size = New System.Drawing.Size(80, 35)
        Me.Sava.Text = "حفظ"
        '
        'Ref
        '
        Me.Ref.Image = CType(resources.GetObject("Ref.Image"), System.Drawing.Image)
        Me.Ref.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Ref.Name = "Ref"
        Me.Ref.Size = New System.Drawing.Size(58, 35)
        Me.Ref.Text = "انعاش"
        '
        'DefValues
        '
        Me.DefValues.Image = My.Resources.Resources.imagesKDV8PJE5
        Me.DefValues.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DefValues.Name = "DefValues"
        Me.DefValues.Size = New System.Drawing.Size(103, 35)
        Me.DefValues.Text = "القيم الافتراضية"
        '
        'currValues
        '
        Me.currValues.Image = My.Resources.Resources.imagesF6ID001K
        Me.currValues.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.currValues.Name = "currValues"
        Me.currValues.Size = New System.Drawing.Size(85, 35)
        Me.currValues.Text = "القيم الحالية"
        '
        'LastMonthVal
        '
        Me.LastMonthVal.Image = My.Resources.Resources.gear_logo_vector_png_open_2000
        Me.LastMonthVal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LastMonthVal.Name = "LastMonthVal"
        Me.LastMonthVal.Size = New System.Drawing.Size(114, 35)
        Me.LastMonthVal.Text = "قيم الشهر الماضي"
        '
        'cloz
        '
        Me.cloz.Image = CType(resources.GetObject("cloz.Image"), System.Drawing.Image)
        Me.cloz.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cloz.Name = "cloz"
        Me.cloz.Size = New System.Drawing.Size(53, 35)
        Me.cloz.Text = "إغلاق"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(225, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 13)
        Me.Label9.TabIndex = 57
        Me.Label9.Text = "الرتبة الوظيفية"
        '
        'Drank
        '
        Me.Drank.FormattingEnabled = True
        Me.Drank.Location = New System.Drawing.Point(64, 45)
        Me.Drank.Name = "Drank"
        Me.Drank.Size = New System.Drawing.Size(159, 21)
        Me.Drank.TabIndex = 56
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(238, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = "نوع الوظيفة"
        '
        'DJob
        '
        Me.DJob.FormattingEnabled = True
        Me.DJob.Location = New System.Drawing.Point(64, 18)
        Me.DJob.Name = "DJob"
        Me.DJob.Size = New System.Drawing.Size(159, 21)
        Me.DJob.TabIndex = 54
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ToolStrip1)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Drank)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.DJob)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.DateHaul)
        Me.GroupBox2.Controls.Add(Me.dgrid2)
        Me.GroupBox2.Location = New System.Drawing.Point(612, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(305, 445)
        Me.GroupBox2.TabIndex = 58
        Me.GroupBox2.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton12, Me.ToolStripButton13, Me.ToolStripButton4})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 404)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStrip1.Size = New System.Drawing.Size(299, 38)
        Me.ToolStrip1.TabIndex = 58
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.Image = My.Resources.Resources.kodai
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(60, 35)
        Me.ToolStripButton1.Text = "إضافة "
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.AutoSize = False
        Me.ToolStripButton12.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton12.Size = New System.Drawing.Size(70, 30)
        Me.ToolStripButton12.Text = "حذف"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(76, 35)
        Me.ToolStripButton13.Text = "حذف الكل"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(58, 35)
        Me.ToolStripButton4.Text = "انعاش"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(167, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(922, 462)
        Me.GroupBox3.TabIndex = 59
        Me.GroupBox3.TabStop = False
        '
        'G11
        '
        Me.G11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.G11.Controls.Add(Me.GroupBox4)
        Me.G11.Controls.Add(Me.MS)
        Me.G11.Controls.Add(Me.Label11)
        Me.G11.Controls.Add(Me.PictureBox1)
        Me.G11.Dock = System.Windows.Forms.DockStyle.Left
        Me.G11.Location = New System.Drawing.Point(0, 0)
        Me.G11.Name = "G11"
        Me.G11.Size = New System.Drawing.Size(165, 471)
        Me.G11.TabIndex = 60
        Me.G11.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ranksLink)
        Me.GroupBox4.Controls.Add(Me.PictureBox7)
        Me.GroupBox4.Controls.Add(Me.PictureBox2)
        Me.GroupBox4.Controls.Add(Me.employeeLink)
        Me.GroupBox4.Controls.Add(Me.PictureBox4)
        Me.GroupBox4.Controls.Add(Me.alawaLink)
        Me.GroupBox4.Controls.Add(Me.PictureBox5)
        Me.GroupBox4.Controls.Add(Me.PictureBox3)
        Me.GroupBox4.Controls.Add(Me.debitLink)
        Me.GroupBox4.Controls.Add(Me.jobLink)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox4.Font = New System.Drawing.Font("AD-STOOR", 15.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Green
        Me.GroupBox4.Location = New System.Drawing.Point(2, 92)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(162, 196)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "روابط سريعة"
        '
        'ranksLink
        '
        Me.ranksLink.AutoSize = True
        Me.ranksLink.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ranksLink.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ranksLink.Location = New System.Drawing.Point(17, 62)
        Me.ranksLink.Name = "ranksLink"
        Me.ranksLink.Size = New System.Drawing.Size(114, 25)
        Me.ranksLink.TabIndex = 20
        Me.ranksLink.TabStop = True
        Me.ranksLink.Text = "التدرجات الوظيفية"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.clients
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox7.Location = New System.Drawing.Point(130, 66)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(29, 26)
        Me.PictureBox7.TabIndex = 21
        Me.PictureBox7.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.client
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(133, 152)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(27, 26)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'employeeLink
        '
        Me.employeeLink.AutoSize = True
        Me.employeeLink.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.employeeLink.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.employeeLink.Location = New System.Drawing.Point(17, 150)
        Me.employeeLink.Name = "employeeLink"
        Me.employeeLink.Size = New System.Drawing.Size(118, 25)
        Me.employeeLink.TabIndex = 9
        Me.employeeLink.TabStop = True
        Me.employeeLink.Text = "الموظفين و العمال"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.money
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Location = New System.Drawing.Point(133, 94)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox4.TabIndex = 7
        Me.PictureBox4.TabStop = False
        '
        'alawaLink
        '
        Me.alawaLink.AutoSize = True
        Me.alawaLink.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.alawaLink.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.alawaLink.Location = New System.Drawing.Point(26, 93)
        Me.alawaLink.Name = "alawaLink"
        Me.alawaLink.Size = New System.Drawing.Size(109, 25)
        Me.alawaLink.TabIndex = 6
        Me.alawaLink.TabStop = True
        Me.alawaLink.Text = "البدلات و العلاوات"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = My.Resources.Resources.cats
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Location = New System.Drawing.Point(131, 37)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(29, 26)
        Me.PictureBox5.TabIndex = 8
        Me.PictureBox5.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.reposit
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(133, 124)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(27, 26)
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'debitLink
        '
        Me.debitLink.AutoSize = True
        Me.debitLink.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.debitLink.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.debitLink.Location = New System.Drawing.Point(0, 122)
        Me.debitLink.Name = "debitLink"
        Me.debitLink.Size = New System.Drawing.Size(135, 25)
        Me.debitLink.TabIndex = 4
        Me.debitLink.TabStop = True
        Me.debitLink.Text = "السلفيات و الخصومات"
        '
        'jobLink
        '
        Me.jobLink.AutoSize = True
        Me.jobLink.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jobLink.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.jobLink.Location = New System.Drawing.Point(50, 37)
        Me.jobLink.Name = "jobLink"
        Me.jobLink.Size = New System.Drawing.Size(84, 25)
        Me.jobLink.TabIndex = 0
        Me.jobLink.TabStop = True
        Me.jobLink.Text = "أنواع الوظائف"
        '
        'MS
        '
        Me.MS.AutoSize = True
        Me.MS.Location = New System.Drawing.Point(92, 274)
        Me.MS.Name = "MS"
        Me.MS.Size = New System.Drawing.Size(10, 13)
        Me.MS.TabIndex = 13
        Me.MS.Text = "."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("AD-STOOR", 14.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.LimeGreen
        Me.Label11.Location = New System.Drawing.Point(20, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(102, 29)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "إعداد المرتبات"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.spare
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(121, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 31)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'prepareSalary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1098, 471)
        Me.Controls.Add(Me.G11)
        Me.Controls.Add(Me.GroupBox3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "prepareSalary"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "إعداد المرتبات"
        CType(Me.dgrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlawaDG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.G11.ResumeLayout(False)
        Me.G11.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateHaul As System.Windows.Forms.TextBox
    Friend WithEvents dgrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents AlawaDG As System.Windows.Forms.DataGridView
    Friend WithEvents LDGV As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents empRank As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents empJob As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents empNo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents EmpName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Smonth As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Syear As System.Windows.Forms.ComboBox
    Friend WithEvents SDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents Sava As System.Windows.Forms.ToolStripButton
    Friend WithEvents Ref As System.Windows.Forms.ToolStripButton
    Friend WithEvents cloz As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Drank As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DJob As System.Windows.Forms.ComboBox
    Friend WithEvents staffNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DefValues As System.Windows.Forms.ToolStripButton
    Friend WithEvents currValues As System.Windows.Forms.ToolStripButton
    Friend WithEvents LastMonthVal As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents alawaName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents G11 As System.Windows.Forms.GroupBox
    Friend WithEvents MS As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ranksLink As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents employeeLink As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents alawaLink As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents debitLink As System.Windows.Forms.LinkLabel
    Friend WithEvents jobLink As System.Windows.Forms.LinkLabel
End Class
