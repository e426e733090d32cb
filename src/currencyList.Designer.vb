<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class currencyList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(currencyList))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.G11 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.spentTrans = New System.Windows.Forms.LinkLabel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.deskTrans = New System.Windows.Forms.LinkLabel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.purTrans = New System.Windows.Forms.LinkLabel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.salesTrans = New System.Windows.Forms.LinkLabel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.deskState = New System.Windows.Forms.LinkLabel()
        Me.currTrans = New System.Windows.Forms.LinkLabel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gb1 = New System.Windows.Forms.GroupBox()
        Me.Comm = New System.Windows.Forms.ToolStrip()
        Me.save = New System.Windows.Forms.ToolStripButton()
        Me.printList = New System.Windows.Forms.ToolStripButton()
        Me.delete = New System.Windows.Forms.ToolStripButton()
        Me.deleteall = New System.Windows.Forms.ToolStripButton()
        Me.refrech = New System.Windows.Forms.ToolStripButton()
        Me.exitFrom = New System.Windows.Forms.ToolStripButton()
        Me.dgrid = New System.Windows.Forms.DataGridView()
        Me.ClicNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClicName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.inPounds = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.G11.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb1.SuspendLayout()
        Me.Comm.SuspendLayout()
        CType(Me.dgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'G11
        '
        Me.G11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.G11.Controls.Add(Me.GroupBox3)
        Me.G11.Controls.Add(Me.Label11)
        Me.G11.Controls.Add(Me.PictureBox1)
        Me.G11.Dock = System.Windows.Forms.DockStyle.Left
        Me.G11.Location = New System.Drawing.Point(0, 0)
        Me.G11.Name = "G11"
        Me.G11.Size = New System.Drawing.Size(173, 391)
        Me.G11.TabIndex = 31
        Me.G11.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox17)
        Me.GroupBox3.Controls.Add(Me.spentTrans)
        Me.GroupBox3.Controls.Add(Me.PictureBox6)
        Me.GroupBox3.Controls.Add(Me.deskTrans)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.purTrans)
        Me.GroupBox3.Controls.Add(Me.PictureBox4)
        Me.GroupBox3.Controls.Add(Me.salesTrans)
        Me.GroupBox3.Controls.Add(Me.PictureBox5)
        Me.GroupBox3.Controls.Add(Me.PictureBox12)
        Me.GroupBox3.Controls.Add(Me.deskState)
        Me.GroupBox3.Controls.Add(Me.currTrans)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox3.Font = New System.Drawing.Font("AD-STOOR", 15.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Green
        Me.GroupBox3.Location = New System.Drawing.Point(5, 94)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(168, 220)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "روابط سريعة"
        '
        'PictureBox17
        '
        Me.PictureBox17.BackgroundImage = My.Resources.Resources.logot
        Me.PictureBox17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox17.Location = New System.Drawing.Point(130, 171)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(27, 28)
        Me.PictureBox17.TabIndex = 23
        Me.PictureBox17.TabStop = False
        '
        'spentTrans
        '
        Me.spentTrans.AutoSize = True
        Me.spentTrans.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spentTrans.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spentTrans.Location = New System.Drawing.Point(27, 173)
        Me.spentTrans.Name = "spentTrans"
        Me.spentTrans.Size = New System.Drawing.Size(103, 25)
        Me.spentTrans.TabIndex = 22
        Me.spentTrans.TabStop = True
        Me.spentTrans.Text = "حركة المصروفات"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = My.Resources.Resources.sitems
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.Location = New System.Drawing.Point(131, 148)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox6.TabIndex = 19
        Me.PictureBox6.TabStop = False
        '
        'deskTrans
        '
        Me.deskTrans.AutoSize = True
        Me.deskTrans.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deskTrans.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.deskTrans.Location = New System.Drawing.Point(36, 146)
        Me.deskTrans.Name = "deskTrans"
        Me.deskTrans.Size = New System.Drawing.Size(93, 25)
        Me.deskTrans.TabIndex = 18
        Me.deskTrans.TabStop = True
        Me.deskTrans.Text = "عمليات الخزينة"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.sales
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(131, 38)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(27, 28)
        Me.PictureBox3.TabIndex = 10
        Me.PictureBox3.TabStop = False
        '
        'purTrans
        '
        Me.purTrans.AutoSize = True
        Me.purTrans.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.purTrans.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.purTrans.Location = New System.Drawing.Point(27, 40)
        Me.purTrans.Name = "purTrans"
        Me.purTrans.Size = New System.Drawing.Size(101, 25)
        Me.purTrans.TabIndex = 9
        Me.purTrans.TabStop = True
        Me.purTrans.Text = "حركة المشتريات"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.purchase
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Location = New System.Drawing.Point(131, 93)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox4.TabIndex = 7
        Me.PictureBox4.TabStop = False
        '
        'salesTrans
        '
        Me.salesTrans.AutoSize = True
        Me.salesTrans.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salesTrans.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.salesTrans.Location = New System.Drawing.Point(30, 92)
        Me.salesTrans.Name = "salesTrans"
        Me.salesTrans.Size = New System.Drawing.Size(95, 25)
        Me.salesTrans.TabIndex = 6
        Me.salesTrans.TabStop = True
        Me.salesTrans.Text = "حركة المبيعات"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = My.Resources.Resources.dolar
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Location = New System.Drawing.Point(131, 67)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox5.TabIndex = 8
        Me.PictureBox5.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackgroundImage = My.Resources.Resources.khazina
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox12.Location = New System.Drawing.Point(131, 121)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(27, 26)
        Me.PictureBox12.TabIndex = 5
        Me.PictureBox12.TabStop = False
        '
        'deskState
        '
        Me.deskState.AutoSize = True
        Me.deskState.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deskState.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.deskState.Location = New System.Drawing.Point(54, 120)
        Me.deskState.Name = "deskState"
        Me.deskState.Size = New System.Drawing.Size(74, 25)
        Me.deskState.TabIndex = 4
        Me.deskState.TabStop = True
        Me.deskState.Text = "حالة الخزينة"
        '
        'currTrans
        '
        Me.currTrans.AutoSize = True
        Me.currTrans.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.currTrans.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.currTrans.Location = New System.Drawing.Point(36, 67)
        Me.currTrans.Name = "currTrans"
        Me.currTrans.Size = New System.Drawing.Size(91, 25)
        Me.currTrans.TabIndex = 0
        Me.currTrans.TabStop = True
        Me.currTrans.Text = "محول العملات"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("AD-STOOR", 15.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label11.Location = New System.Drawing.Point(21, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 31)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "قائمة العملات"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.company1
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(130, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 33)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.Comm)
        Me.gb1.Controls.Add(Me.dgrid)
        Me.gb1.Location = New System.Drawing.Point(183, 25)
        Me.gb1.Name = "gb1"
        Me.gb1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.gb1.Size = New System.Drawing.Size(577, 333)
        Me.gb1.TabIndex = 32
        Me.gb1.TabStop = False
        '
        'Comm
        '
        Me.Comm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.save, Me.printList, Me.delete, Me.deleteall, Me.refrech, Me.exitFrom})
        Me.Comm.Location = New System.Drawing.Point(3, 292)
        Me.Comm.Name = "Comm"
        Me.Comm.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Comm.Size = New System.Drawing.Size(571, 38)
        Me.Comm.TabIndex = 10
        Me.Comm.Text = "ToolStrip1"
        '
        'save
        '
        Me.save.AutoSize = False
        Me.save.Image = CType(resources.GetObject("save.Image"), System.Drawing.Image)
        Me.save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(60, 35)
        Me.save.Text = "حفظ"
        '
        'printList
        '
        Me.printList.Image = My.Resources.Resources.print
        Me.printList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.printList.Name = "printList"
        Me.printList.Size = New System.Drawing.Size(57, 35)
        Me.printList.Text = "طباعة"
        '
        'delete
        '
        Me.delete.AutoSize = False
        Me.delete.BackColor = System.Drawing.Color.Transparent
        Me.delete.Image = CType(resources.GetObject("delete.Image"), System.Drawing.Image)
        Me.delete.ImageTransparentColor = System.Drawing.Color.White
        Me.delete.Name = "delete"
        Me.delete.RightToLeftAutoMirrorImage = True
        Me.delete.Size = New System.Drawing.Size(70, 30)
        Me.delete.Text = "حذف"
        '
        'deleteall
        '
        Me.deleteall.Image = CType(resources.GetObject("deleteall.Image"), System.Drawing.Image)
        Me.deleteall.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.deleteall.Name = "deleteall"
        Me.deleteall.Size = New System.Drawing.Size(76, 35)
        Me.deleteall.Text = "حذف الكل"
        '
        'refrech
        '
        Me.refrech.Image = CType(resources.GetObject("refrech.Image"), System.Drawing.Image)
        Me.refrech.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.refrech.Name = "refrech"
        Me.refrech.Size = New System.Drawing.Size(59, 35)
        Me.refrech.Text = "تحديث"
        '
        'exitFrom
        '
        Me.exitFrom.Image = CType(resources.GetObject("exitFrom.Image"), System.Drawing.Image)
        Me.exitFrom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.exitFrom.Name = "exitFrom"
        Me.exitFrom.Size = New System.Drawing.Size(53, 35)
        Me.exitFrom.Text = "إغلاق"
        '
        'dgrid
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle8.Font = New System.Drawing.Font("AD-STOOR", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ClicNo, Me.ClicName, Me.inPounds})
        Me.dgrid.EnableHeadersVisualStyles = False
        Me.dgrid.Location = New System.Drawing.Point(9, 35)
        Me.dgrid.Name = "dgrid"
        Me.dgrid.Size = New System.Drawing.Size(556, 254)
        Me.dgrid.TabIndex = 2
        '
        'ClicNo
        '
        Me.ClicNo.DataPropertyName = "currencyNo"
        Me.ClicNo.HeaderText = "الرقم"
        Me.ClicNo.Name = "ClicNo"
        '
        'ClicName
        '
        Me.ClicName.DataPropertyName = "currencyName"
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClicName.DefaultCellStyle = DataGridViewCellStyle9
        Me.ClicName.HeaderText = "العملة"
        Me.ClicName.Name = "ClicName"
        Me.ClicName.Width = 200
        '
        'inPounds
        '
        Me.inPounds.DataPropertyName = "inPounds"
        Me.inPounds.HeaderText = "القيمة بالجنيه السوداني"
        Me.inPounds.Name = "inPounds"
        Me.inPounds.Width = 180
        '
        'currencyList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(766, 391)
        Me.Controls.Add(Me.gb1)
        Me.Controls.Add(Me.G11)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "currencyList"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "قائمة العملات"
        Me.G11.ResumeLayout(False)
        Me.G11.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        Me.Comm.ResumeLayout(False)
        Me.Comm.PerformLayout()
        CType(Me.dgrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents G11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents Comm As System.Windows.Forms.ToolStrip
    Friend WithEvents save As System.Windows.Forms.ToolStripButton
    Friend WithEvents delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents deleteall As System.Windows.Forms.ToolStripButton
    Friend WithEvents refrech As System.Windows.Forms.ToolStripButton
    Friend WithEvents exitFrom As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgrid As System.Windows.Forms.DataGridView
    Friend WithEvents ClicNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClicName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents inPounds As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents deskTrans As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents purTrans As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents salesTrans As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents deskState As System.Windows.Forms.LinkLabel
    Friend WithEvents currTrans As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents spentTrans As System.Windows.Forms.LinkLabel
    Friend WithEvents printList As System.Windows.Forms.ToolStripButton
End Class
