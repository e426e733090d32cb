<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class stors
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(stors))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.G11 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.pricez = New System.Windows.Forms.LinkLabel()
        Me.sbillsManager = New System.Windows.Forms.LinkLabel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.clNames = New System.Windows.Forms.LinkLabel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.sbillsBack = New System.Windows.Forms.LinkLabel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.dailySale = New System.Windows.Forms.LinkLabel()
        Me.ntComps = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.catCName = New System.Windows.Forms.ComboBox()
        Me.CDGV = New System.Windows.Forms.DataGridView()
        Me.orderTypeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.itemName1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.amountInStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.repo1 = New System.Windows.Forms.Label()
        Me.billShow = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TransMan = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.targetRepo = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.sourceRepo = New System.Windows.Forms.ComboBox()
        Me.Comm = New System.Windows.Forms.ToolStrip()
        Me.savetransp = New System.Windows.Forms.ToolStripButton()
        Me.transNow = New System.Windows.Forms.ToolStripButton()
        Me.PrCard = New System.Windows.Forms.ToolStripButton()
        Me.delete = New System.Windows.Forms.ToolStripButton()
        Me.refrech = New System.Windows.Forms.ToolStripButton()
        Me.exitFrom = New System.Windows.Forms.ToolStripButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.commen = New System.Windows.Forms.TextBox()
        Me.GenNumbers = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.transNum = New System.Windows.Forms.TextBox()
        Me.purDG = New System.Windows.Forms.DataGridView()
        Me.catName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.catUnit = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.catNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.repoNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CDGVDist = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CTName = New System.Windows.Forms.ComboBox()
        Me.repo2 = New System.Windows.Forms.Label()
        Me.remItems = New System.Windows.Forms.Button()
        Me.insItems = New System.Windows.Forms.Button()
        Me.G11.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Comm.SuspendLayout()
        CType(Me.purDG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDGVDist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("AD-STOOR", 15.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label12.Location = New System.Drawing.Point(36, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 31)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "ترحيل بضاعة"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.G11.Size = New System.Drawing.Size(168, 509)
        Me.G11.TabIndex = 37
        Me.G11.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.transport
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(132, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(34, 33)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox7)
        Me.GroupBox3.Controls.Add(Me.pricez)
        Me.GroupBox3.Controls.Add(Me.sbillsManager)
        Me.GroupBox3.Controls.Add(Me.PictureBox6)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.clNames)
        Me.GroupBox3.Controls.Add(Me.PictureBox4)
        Me.GroupBox3.Controls.Add(Me.sbillsBack)
        Me.GroupBox3.Controls.Add(Me.PictureBox5)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.dailySale)
        Me.GroupBox3.Controls.Add(Me.ntComps)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox3.Font = New System.Drawing.Font("AD-STOOR", 15.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Green
        Me.GroupBox3.Location = New System.Drawing.Point(-4, 93)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(169, 233)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "روابط سريعة"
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
        Me.pricez.Location = New System.Drawing.Point(81, 178)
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
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.company2
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(140, 66)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(27, 26)
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'dailySale
        '
        Me.dailySale.AutoSize = True
        Me.dailySale.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dailySale.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dailySale.Location = New System.Drawing.Point(29, 149)
        Me.dailySale.Name = "dailySale"
        Me.dailySale.Size = New System.Drawing.Size(106, 25)
        Me.dailySale.TabIndex = 4
        Me.dailySale.TabStop = True
        Me.dailySale.Text = "المبيعات اليومية"
        '
        'ntComps
        '
        Me.ntComps.AutoSize = True
        Me.ntComps.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ntComps.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ntComps.Location = New System.Drawing.Point(44, 68)
        Me.ntComps.Name = "ntComps"
        Me.ntComps.Size = New System.Drawing.Size(93, 25)
        Me.ntComps.TabIndex = 0
        Me.ntComps.TabStop = True
        Me.ntComps.Text = "شركات العملاء"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(217, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "الفئة"
        '
        'catCName
        '
        Me.catCName.FormattingEnabled = True
        Me.catCName.Location = New System.Drawing.Point(11, 24)
        Me.catCName.Name = "catCName"
        Me.catCName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.catCName.Size = New System.Drawing.Size(194, 21)
        Me.catCName.TabIndex = 12
        '
        'CDGV
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("AD-STOOR", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Chocolate
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CDGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.CDGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CDGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.orderTypeName, Me.itemName1, Me.amountInStock})
        Me.CDGV.EnableHeadersVisualStyles = False
        Me.CDGV.Location = New System.Drawing.Point(11, 51)
        Me.CDGV.Name = "CDGV"
        Me.CDGV.Size = New System.Drawing.Size(237, 398)
        Me.CDGV.TabIndex = 3
        '
        'orderTypeName
        '
        Me.orderTypeName.DataPropertyName = "itemName"
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.orderTypeName.DefaultCellStyle = DataGridViewCellStyle3
        Me.orderTypeName.HeaderText = "الصنف"
        Me.orderTypeName.Name = "orderTypeName"
        Me.orderTypeName.Width = 180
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
        Me.amountInStock.HeaderText = "Amount"
        Me.amountInStock.Name = "amountInStock"
        Me.amountInStock.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.repo1)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.catCName)
        Me.GroupBox2.Controls.Add(Me.CDGV)
        Me.GroupBox2.Location = New System.Drawing.Point(914, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(260, 478)
        Me.GroupBox2.TabIndex = 35
        Me.GroupBox2.TabStop = False
        '
        'repo1
        '
        Me.repo1.Location = New System.Drawing.Point(11, 455)
        Me.repo1.Name = "repo1"
        Me.repo1.Size = New System.Drawing.Size(243, 23)
        Me.repo1.TabIndex = 14
        Me.repo1.Text = "."
        Me.repo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'billShow
        '
        Me.billShow.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.billShow.BackColor = System.Drawing.Color.Lime
        Me.billShow.Location = New System.Drawing.Point(162, 11)
        Me.billShow.Name = "billShow"
        Me.billShow.Size = New System.Drawing.Size(38, 21)
        Me.billShow.TabIndex = 34
        Me.billShow.Text = "عرض"
        Me.billShow.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TransMan)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.targetRepo)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.sourceRepo)
        Me.GroupBox1.Controls.Add(Me.billShow)
        Me.GroupBox1.Controls.Add(Me.Comm)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.commen)
        Me.GroupBox1.Controls.Add(Me.GenNumbers)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.DTP1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.transNum)
        Me.GroupBox1.Controls.Add(Me.purDG)
        Me.GroupBox1.Location = New System.Drawing.Point(418, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(458, 483)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(388, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "اسم الموظف"
        '
        'TransMan
        '
        Me.TransMan.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TransMan.Location = New System.Drawing.Point(11, 79)
        Me.TransMan.Name = "TransMan"
        Me.TransMan.Size = New System.Drawing.Size(372, 20)
        Me.TransMan.TabIndex = 41
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(387, 61)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "الى المستودع"
        '
        'targetRepo
        '
        Me.targetRepo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.targetRepo.FormattingEnabled = True
        Me.targetRepo.Location = New System.Drawing.Point(164, 56)
        Me.targetRepo.Name = "targetRepo"
        Me.targetRepo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.targetRepo.Size = New System.Drawing.Size(219, 21)
        Me.targetRepo.TabIndex = 39
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(389, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "من المستودع"
        '
        'sourceRepo
        '
        Me.sourceRepo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.sourceRepo.FormattingEnabled = True
        Me.sourceRepo.Location = New System.Drawing.Point(164, 33)
        Me.sourceRepo.Name = "sourceRepo"
        Me.sourceRepo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.sourceRepo.Size = New System.Drawing.Size(219, 21)
        Me.sourceRepo.TabIndex = 37
        '
        'Comm
        '
        Me.Comm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.savetransp, Me.transNow, Me.PrCard, Me.delete, Me.refrech, Me.exitFrom})
        Me.Comm.Location = New System.Drawing.Point(3, 447)
        Me.Comm.Name = "Comm"
        Me.Comm.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Comm.Size = New System.Drawing.Size(452, 33)
        Me.Comm.TabIndex = 23
        Me.Comm.Text = "ToolStrip1"
        '
        'savetransp
        '
        Me.savetransp.Image = My.Resources.Resources.download
        Me.savetransp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.savetransp.Name = "savetransp"
        Me.savetransp.Size = New System.Drawing.Size(50, 30)
        Me.savetransp.Text = "حفظ"
        '
        'transNow
        '
        Me.transNow.Image = My.Resources.Resources.transp
        Me.transNow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.transNow.Name = "transNow"
        Me.transNow.Size = New System.Drawing.Size(55, 30)
        Me.transNow.Text = "ترحيل"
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
        Me.delete.Text = "الغاء الإذن"
        '
        'refrech
        '
        Me.refrech.Image = My.Resources.Resources.agt_reload
        Me.refrech.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.refrech.Name = "refrech"
        Me.refrech.Size = New System.Drawing.Size(59, 30)
        Me.refrech.Text = "تحديث"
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
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(389, 384)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "ملاحظات"
        '
        'commen
        '
        Me.commen.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.commen.Location = New System.Drawing.Point(71, 380)
        Me.commen.Multiline = True
        Me.commen.Name = "commen"
        Me.commen.Size = New System.Drawing.Size(315, 44)
        Me.commen.TabIndex = 21
        Me.commen.Text = "لا تعليق"
        '
        'GenNumbers
        '
        Me.GenNumbers.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GenNumbers.Location = New System.Drawing.Point(202, 11)
        Me.GenNumbers.Name = "GenNumbers"
        Me.GenNumbers.Size = New System.Drawing.Size(38, 21)
        Me.GenNumbers.TabIndex = 19
        Me.GenNumbers.Text = "توليد"
        Me.GenNumbers.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(118, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "التاريخ"
        '
        'DTP1
        '
        Me.DTP1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(11, 57)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(106, 20)
        Me.DTP1.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(389, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "رقم الإذن"
        '
        'transNum
        '
        Me.transNum.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.transNum.Location = New System.Drawing.Point(242, 11)
        Me.transNum.Name = "transNum"
        Me.transNum.Size = New System.Drawing.Size(141, 20)
        Me.transNum.TabIndex = 15
        '
        'purDG
        '
        Me.purDG.Anchor = System.Windows.Forms.AnchorStyles.Top
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.DarkOrange
        DataGridViewCellStyle4.Font = New System.Drawing.Font("AD-STOOR", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.purDG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.purDG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.purDG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.catName, Me.amount, Me.catUnit, Me.catNo, Me.repoNo})
        Me.purDG.EnableHeadersVisualStyles = False
        Me.purDG.Location = New System.Drawing.Point(9, 105)
        Me.purDG.Name = "purDG"
        Me.purDG.Size = New System.Drawing.Size(440, 266)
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
        '
        'catUnit
        '
        Me.catUnit.DataPropertyName = "parUnits"
        Me.catUnit.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.catUnit.HeaderText = "الوحدة"
        Me.catUnit.Name = "catUnit"
        Me.catUnit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.catUnit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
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
        'CDGVDist
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("AD-STOOR", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Chocolate
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CDGVDist.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.CDGVDist.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CDGVDist.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.CDGVDist.EnableHeadersVisualStyles = False
        Me.CDGVDist.Location = New System.Drawing.Point(172, 41)
        Me.CDGVDist.Name = "CDGVDist"
        Me.CDGVDist.Size = New System.Drawing.Size(241, 388)
        Me.CDGVDist.TabIndex = 16
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "itemName"
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.HeaderText = "الصنف"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 180
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "itemName1"
        Me.DataGridViewTextBoxColumn2.HeaderText = "itemName1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "amount"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(389, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "الفئة"
        '
        'CTName
        '
        Me.CTName.FormattingEnabled = True
        Me.CTName.Location = New System.Drawing.Point(172, 13)
        Me.CTName.Name = "CTName"
        Me.CTName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CTName.Size = New System.Drawing.Size(194, 21)
        Me.CTName.TabIndex = 14
        '
        'repo2
        '
        Me.repo2.Location = New System.Drawing.Point(216, 461)
        Me.repo2.Name = "repo2"
        Me.repo2.Size = New System.Drawing.Size(241, 15)
        Me.repo2.TabIndex = 38
        Me.repo2.Text = "."
        Me.repo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'remItems
        '
        Me.remItems.BackgroundImage = My.Resources.Resources.arrow
        Me.remItems.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.remItems.FlatAppearance.BorderSize = 0
        Me.remItems.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.remItems.Location = New System.Drawing.Point(882, 214)
        Me.remItems.Name = "remItems"
        Me.remItems.Size = New System.Drawing.Size(23, 44)
        Me.remItems.TabIndex = 36
        Me.remItems.UseVisualStyleBackColor = True
        '
        'insItems
        '
        Me.insItems.BackgroundImage = My.Resources.Resources.Untitled_92
        Me.insItems.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.insItems.FlatAppearance.BorderSize = 0
        Me.insItems.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.insItems.Location = New System.Drawing.Point(883, 154)
        Me.insItems.Name = "insItems"
        Me.insItems.Size = New System.Drawing.Size(23, 44)
        Me.insItems.TabIndex = 34
        Me.insItems.UseVisualStyleBackColor = True
        '
        'stors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1183, 509)
        Me.Controls.Add(Me.repo2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CDGVDist)
        Me.Controls.Add(Me.CTName)
        Me.Controls.Add(Me.remItems)
        Me.Controls.Add(Me.insItems)
        Me.Controls.Add(Me.G11)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "stors"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "الترحيل بين المستودعات"
        Me.G11.ResumeLayout(False)
        Me.G11.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Comm.ResumeLayout(False)
        Me.Comm.PerformLayout()
        CType(Me.purDG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDGVDist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents remItems As System.Windows.Forms.Button
    Friend WithEvents insItems As System.Windows.Forms.Button
    Friend WithEvents G11 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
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
    Friend WithEvents dailySale As System.Windows.Forms.LinkLabel
    Friend WithEvents ntComps As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents catCName As System.Windows.Forms.ComboBox
    Friend WithEvents CDGV As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents billShow As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Comm As System.Windows.Forms.ToolStrip
    Friend WithEvents PrCard As System.Windows.Forms.ToolStripButton
    Friend WithEvents delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents refrech As System.Windows.Forms.ToolStripButton
    Friend WithEvents exitFrom As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents commen As System.Windows.Forms.TextBox
    Friend WithEvents GenNumbers As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents transNum As System.Windows.Forms.TextBox
    Friend WithEvents purDG As System.Windows.Forms.DataGridView
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents targetRepo As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents sourceRepo As System.Windows.Forms.ComboBox
    Friend WithEvents catName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catUnit As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents catNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents repoNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CDGVDist As System.Windows.Forms.DataGridView
    Friend WithEvents orderTypeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents itemName1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amountInStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TransMan As System.Windows.Forms.TextBox
    Friend WithEvents transNow As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CTName As System.Windows.Forms.ComboBox
    Friend WithEvents repo1 As System.Windows.Forms.Label
    Friend WithEvents repo2 As System.Windows.Forms.Label
    Friend WithEvents savetransp As System.Windows.Forms.ToolStripButton
End Class
