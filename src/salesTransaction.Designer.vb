<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class salesTransaction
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(salesTransaction))
        Me.G11 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.spentTrans = New System.Windows.Forms.LinkLabel
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.deskTrans = New System.Windows.Forms.LinkLabel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.currList = New System.Windows.Forms.LinkLabel
        Me.purTrans = New System.Windows.Forms.LinkLabel
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.deskState = New System.Windows.Forms.LinkLabel
        Me.currTrans = New System.Windows.Forms.LinkLabel
        Me.Label11 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.duration = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.REnd = New System.Windows.Forms.DateTimePicker
        Me.RStat = New System.Windows.Forms.DateTimePicker
        Me.dgrid = New System.Windows.Forms.DataGridView
        Me.ClicName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.inPounds = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.remZero = New System.Windows.Forms.CheckBox
        Me.Comm = New System.Windows.Forms.ToolStrip
        Me.savPrCard = New System.Windows.Forms.ToolStripButton
        Me.exitFrom = New System.Windows.Forms.ToolStripButton
        Me.G11.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Comm.SuspendLayout()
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
        Me.G11.Size = New System.Drawing.Size(171, 436)
        Me.G11.TabIndex = 31
        Me.G11.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox17)
        Me.GroupBox3.Controls.Add(Me.spentTrans)
        Me.GroupBox3.Controls.Add(Me.PictureBox6)
        Me.GroupBox3.Controls.Add(Me.deskTrans)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.currList)
        Me.GroupBox3.Controls.Add(Me.purTrans)
        Me.GroupBox3.Controls.Add(Me.PictureBox5)
        Me.GroupBox3.Controls.Add(Me.PictureBox12)
        Me.GroupBox3.Controls.Add(Me.deskState)
        Me.GroupBox3.Controls.Add(Me.currTrans)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox3.Font = New System.Drawing.Font("AD-STOOR", 15.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Green
        Me.GroupBox3.Location = New System.Drawing.Point(9, 96)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(159, 203)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "روابط سريعة"
        '
        'PictureBox17
        '
        Me.PictureBox17.BackgroundImage = Global.VeldaVik.My.Resources.Resources.logot
        Me.PictureBox17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox17.Location = New System.Drawing.Point(122, 174)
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
        Me.spentTrans.Location = New System.Drawing.Point(19, 176)
        Me.spentTrans.Name = "spentTrans"
        Me.spentTrans.Size = New System.Drawing.Size(103, 25)
        Me.spentTrans.TabIndex = 22
        Me.spentTrans.TabStop = True
        Me.spentTrans.Text = "حركة المصروفات"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = Global.VeldaVik.My.Resources.Resources.sitems
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.Location = New System.Drawing.Point(121, 148)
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
        Me.deskTrans.Location = New System.Drawing.Point(26, 146)
        Me.deskTrans.Name = "deskTrans"
        Me.deskTrans.Size = New System.Drawing.Size(93, 25)
        Me.deskTrans.TabIndex = 18
        Me.deskTrans.TabStop = True
        Me.deskTrans.Text = "عمليات الخزينة"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = Global.VeldaVik.My.Resources.Resources.money
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(122, 122)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox2.TabIndex = 17
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = Global.VeldaVik.My.Resources.Resources.sales
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(121, 38)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(27, 28)
        Me.PictureBox3.TabIndex = 10
        Me.PictureBox3.TabStop = False
        '
        'currList
        '
        Me.currList.AutoSize = True
        Me.currList.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.currList.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.currList.Location = New System.Drawing.Point(27, 120)
        Me.currList.Name = "currList"
        Me.currList.Size = New System.Drawing.Size(90, 25)
        Me.currList.TabIndex = 16
        Me.currList.TabStop = True
        Me.currList.Text = "قائمة العملات"
        '
        'purTrans
        '
        Me.purTrans.AutoSize = True
        Me.purTrans.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.purTrans.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.purTrans.Location = New System.Drawing.Point(17, 40)
        Me.purTrans.Name = "purTrans"
        Me.purTrans.Size = New System.Drawing.Size(101, 25)
        Me.purTrans.TabIndex = 9
        Me.purTrans.TabStop = True
        Me.purTrans.Text = "حركة المشتريات"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = Global.VeldaVik.My.Resources.Resources.dolar
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Location = New System.Drawing.Point(121, 67)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox5.TabIndex = 8
        Me.PictureBox5.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackgroundImage = Global.VeldaVik.My.Resources.Resources.khazina
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox12.Location = New System.Drawing.Point(121, 96)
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
        Me.deskState.Location = New System.Drawing.Point(44, 95)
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
        Me.currTrans.Location = New System.Drawing.Point(26, 67)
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
        Me.Label11.Location = New System.Drawing.Point(18, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(115, 31)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "حركة المبيعات"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.VeldaVik.My.Resources.Resources.purchase
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(129, 28)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 29)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(391, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "المدة"
        '
        'duration
        '
        Me.duration.FormattingEnabled = True
        Me.duration.Items.AddRange(New Object() {"يومياً", "أسبوعياً", "شهرياً", "سنوياً"})
        Me.duration.Location = New System.Drawing.Point(240, 35)
        Me.duration.Name = "duration"
        Me.duration.Size = New System.Drawing.Size(129, 21)
        Me.duration.TabIndex = 44
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(373, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 14)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "الفترة بين"
        '
        'REnd
        '
        Me.REnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.REnd.Location = New System.Drawing.Point(105, 12)
        Me.REnd.Name = "REnd"
        Me.REnd.Size = New System.Drawing.Size(129, 20)
        Me.REnd.TabIndex = 43
        '
        'RStat
        '
        Me.RStat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.RStat.Location = New System.Drawing.Point(240, 12)
        Me.RStat.Name = "RStat"
        Me.RStat.Size = New System.Drawing.Size(129, 20)
        Me.RStat.TabIndex = 42
        '
        'dgrid
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle3.Font = New System.Drawing.Font("AD-STOOR", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ClicName, Me.inPounds})
        Me.dgrid.EnableHeadersVisualStyles = False
        Me.dgrid.Location = New System.Drawing.Point(14, 62)
        Me.dgrid.Name = "dgrid"
        Me.dgrid.Size = New System.Drawing.Size(463, 328)
        Me.dgrid.TabIndex = 41
        '
        'ClicName
        '
        Me.ClicName.DataPropertyName = "items"
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClicName.DefaultCellStyle = DataGridViewCellStyle4
        Me.ClicName.HeaderText = "البيان"
        Me.ClicName.Name = "ClicName"
        Me.ClicName.Width = 220
        '
        'inPounds
        '
        Me.inPounds.DataPropertyName = "amount"
        Me.inPounds.HeaderText = "المبيعات بالجنيه"
        Me.inPounds.Name = "inPounds"
        Me.inPounds.Width = 160
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.remZero)
        Me.GroupBox1.Controls.Add(Me.Comm)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.duration)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.REnd)
        Me.GroupBox1.Controls.Add(Me.RStat)
        Me.GroupBox1.Controls.Add(Me.dgrid)
        Me.GroupBox1.Location = New System.Drawing.Point(184, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(494, 422)
        Me.GroupBox1.TabIndex = 46
        Me.GroupBox1.TabStop = False
        '
        'remZero
        '
        Me.remZero.AutoSize = True
        Me.remZero.Location = New System.Drawing.Point(110, 38)
        Me.remZero.Name = "remZero"
        Me.remZero.Size = New System.Drawing.Size(125, 17)
        Me.remZero.TabIndex = 48
        Me.remZero.Text = "احفاء البيانات الصفرية"
        Me.remZero.UseVisualStyleBackColor = True
        '
        'Comm
        '
        Me.Comm.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Comm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.savPrCard, Me.exitFrom})
        Me.Comm.Location = New System.Drawing.Point(3, 394)
        Me.Comm.Name = "Comm"
        Me.Comm.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Comm.Size = New System.Drawing.Size(488, 25)
        Me.Comm.TabIndex = 47
        Me.Comm.Text = "ToolStrip1"
        '
        'savPrCard
        '
        Me.savPrCard.Image = Global.VeldaVik.My.Resources.Resources.print
        Me.savPrCard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.savPrCard.Name = "savPrCard"
        Me.savPrCard.Size = New System.Drawing.Size(60, 22)
        Me.savPrCard.Text = " طباعة"
        '
        'exitFrom
        '
        Me.exitFrom.Image = Global.VeldaVik.My.Resources.Resources.images__2_1
        Me.exitFrom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.exitFrom.Name = "exitFrom"
        Me.exitFrom.Size = New System.Drawing.Size(53, 22)
        Me.exitFrom.Text = "إغلاق"
        '
        'salesTransaction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 436)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.G11)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "salesTransaction"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "حركة المبيعات"
        Me.G11.ResumeLayout(False)
        Me.G11.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Comm.ResumeLayout(False)
        Me.Comm.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents G11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents duration As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents REnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents RStat As System.Windows.Forms.DateTimePicker
    Friend WithEvents dgrid As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Comm As System.Windows.Forms.ToolStrip
    Friend WithEvents savPrCard As System.Windows.Forms.ToolStripButton
    Friend WithEvents exitFrom As System.Windows.Forms.ToolStripButton
    Friend WithEvents ClicName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents inPounds As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents deskTrans As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents currList As System.Windows.Forms.LinkLabel
    Friend WithEvents purTrans As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents deskState As System.Windows.Forms.LinkLabel
    Friend WithEvents currTrans As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents spentTrans As System.Windows.Forms.LinkLabel
    Friend WithEvents remZero As System.Windows.Forms.CheckBox
End Class
