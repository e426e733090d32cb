<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SPimporter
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
        Me.G11 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.dgrid = New System.Windows.Forms.DataGridView()
        Me.ibillNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ibillDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.icurrency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.totalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.payedMoney = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.remainedMoney = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.backMoney = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.impos = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.toto = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.payd = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.remn = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.back = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Comm = New System.Windows.Forms.ToolStrip()
        Me.exitFrom = New System.Windows.Forms.ToolStripButton()
        Me.G11.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Comm.SuspendLayout()
        Me.SuspendLayout()
        '
        'G11
        '
        Me.G11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.G11.Controls.Add(Me.Label11)
        Me.G11.Controls.Add(Me.PictureBox1)
        Me.G11.Dock = System.Windows.Forms.DockStyle.Left
        Me.G11.Location = New System.Drawing.Point(0, 0)
        Me.G11.Name = "G11"
        Me.G11.Size = New System.Drawing.Size(170, 446)
        Me.G11.TabIndex = 31
        Me.G11.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("AD-STOOR", 15.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label11.Location = New System.Drawing.Point(6, 29)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 31)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "حساب مورد"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.importers
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(128, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(34, 29)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'dgrid
        '
        Me.dgrid.AllowUserToAddRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle1.Font = New System.Drawing.Font("AD-STOOR", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ibillNo, Me.ibillDate, Me.icurrency, Me.totalPrice, Me.payedMoney, Me.remainedMoney, Me.backMoney})
        Me.dgrid.EnableHeadersVisualStyles = False
        Me.dgrid.Location = New System.Drawing.Point(9, 46)
        Me.dgrid.Name = "dgrid"
        Me.dgrid.ReadOnly = True
        Me.dgrid.Size = New System.Drawing.Size(473, 262)
        Me.dgrid.TabIndex = 32
        '
        'ibillNo
        '
        Me.ibillNo.DataPropertyName = "ibillNo"
        Me.ibillNo.HeaderText = "رقم الفاتورة"
        Me.ibillNo.Name = "ibillNo"
        Me.ibillNo.ReadOnly = True
        '
        'ibillDate
        '
        Me.ibillDate.DataPropertyName = "ibillDate"
        Me.ibillDate.HeaderText = "التاريخ"
        Me.ibillDate.Name = "ibillDate"
        Me.ibillDate.ReadOnly = True
        Me.ibillDate.Width = 75
        '
        'icurrency
        '
        Me.icurrency.DataPropertyName = "icurrency"
        Me.icurrency.HeaderText = "العملة"
        Me.icurrency.Name = "icurrency"
        Me.icurrency.ReadOnly = True
        Me.icurrency.Width = 70
        '
        'totalPrice
        '
        Me.totalPrice.DataPropertyName = "totalPrice"
        Me.totalPrice.HeaderText = "الإجمالي"
        Me.totalPrice.Name = "totalPrice"
        Me.totalPrice.ReadOnly = True
        Me.totalPrice.Width = 65
        '
        'payedMoney
        '
        Me.payedMoney.DataPropertyName = "payedMoney"
        Me.payedMoney.HeaderText = "المدفوع"
        Me.payedMoney.Name = "payedMoney"
        Me.payedMoney.ReadOnly = True
        Me.payedMoney.Width = 65
        '
        'remainedMoney
        '
        Me.remainedMoney.DataPropertyName = "remainedMoney"
        Me.remainedMoney.HeaderText = "المتبقي"
        Me.remainedMoney.Name = "remainedMoney"
        Me.remainedMoney.ReadOnly = True
        Me.remainedMoney.Width = 65
        '
        'backMoney
        '
        Me.backMoney.DataPropertyName = "backMoney"
        Me.backMoney.HeaderText = "المرتجع"
        Me.backMoney.Name = "backMoney"
        Me.backMoney.ReadOnly = True
        Me.backMoney.Width = 65
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(420, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "المورد"
        '
        'impos
        '
        Me.impos.FormattingEnabled = True
        Me.impos.Location = New System.Drawing.Point(226, 15)
        Me.impos.Name = "impos"
        Me.impos.Size = New System.Drawing.Size(188, 21)
        Me.impos.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(420, 320)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "الإجمالي"
        '
        'toto
        '
        Me.toto.Location = New System.Drawing.Point(300, 317)
        Me.toto.Name = "toto"
        Me.toto.ReadOnly = True
        Me.toto.Size = New System.Drawing.Size(114, 20)
        Me.toto.TabIndex = 41
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(180, 320)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "المدفوع"
        '
        'payd
        '
        Me.payd.Location = New System.Drawing.Point(60, 317)
        Me.payd.Name = "payd"
        Me.payd.ReadOnly = True
        Me.payd.Size = New System.Drawing.Size(114, 20)
        Me.payd.TabIndex = 43
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(420, 350)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "المتبقي"
        '
        'remn
        '
        Me.remn.Location = New System.Drawing.Point(300, 347)
        Me.remn.Name = "remn"
        Me.remn.ReadOnly = True
        Me.remn.Size = New System.Drawing.Size(114, 20)
        Me.remn.TabIndex = 45
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(180, 350)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "المرتجع"
        '
        'back
        '
        Me.back.Location = New System.Drawing.Point(60, 347)
        Me.back.Name = "back"
        Me.back.ReadOnly = True
        Me.back.Size = New System.Drawing.Size(114, 20)
        Me.back.TabIndex = 47
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Comm)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.impos)
        Me.GroupBox1.Controls.Add(Me.dgrid)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.toto)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.payd)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.remn)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.back)
        Me.GroupBox1.Location = New System.Drawing.Point(185, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(491, 429)
        Me.GroupBox1.TabIndex = 40
        Me.GroupBox1.TabStop = False
        '
        'Comm
        '
        Me.Comm.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Comm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.exitFrom})
        Me.Comm.Location = New System.Drawing.Point(3, 401)
        Me.Comm.Name = "Comm"
        Me.Comm.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Comm.Size = New System.Drawing.Size(485, 25)
        Me.Comm.TabIndex = 47
        Me.Comm.Text = "ToolStrip1"
        '
        'exitFrom
        '
        Me.exitFrom.Image = My.Resources.Resources.images__2_1
        Me.exitFrom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.exitFrom.Name = "exitFrom"
        Me.exitFrom.Size = New System.Drawing.Size(53, 22)
        Me.exitFrom.Text = "إغلاق"
        '
        'SPimporter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(689, 446)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.G11)
        Me.Name = "SPimporter"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "حساب مورد معين"
        Me.G11.ResumeLayout(False)
        Me.G11.PerformLayout()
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
    Friend WithEvents dgrid As System.Windows.Forms.DataGridView
    Friend WithEvents ibillNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ibillDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents icurrency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents totalPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents payedMoney As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remainedMoney As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents backMoney As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents impos As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents toto As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents payd As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents remn As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents back As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Comm As System.Windows.Forms.ToolStrip
    Friend WithEvents exitFrom As System.Windows.Forms.ToolStripButton
End Class
