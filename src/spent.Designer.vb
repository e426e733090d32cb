<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class spent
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
        Me.gb1 = New System.Windows.Forms.GroupBox
        Me.Comm = New System.Windows.Forms.ToolStrip
        Me.save = New System.Windows.Forms.ToolStripButton
        Me.delete = New System.Windows.Forms.ToolStripButton
        Me.deleteall = New System.Windows.Forms.ToolStripButton
        Me.refrech = New System.Windows.Forms.ToolStripButton
        Me.exitFrom = New System.Windows.Forms.ToolStripButton
        Me.dgrid = New System.Windows.Forms.DataGridView
        Me.catNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.catName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.G11 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.itemsLink = New System.Windows.Forms.LinkLabel
        Me.invLink = New System.Windows.Forms.LinkLabel
        Me.salaryLink = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.gb1.SuspendLayout()
        Me.Comm.SuspendLayout()
        CType(Me.dgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.G11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb1
        '
        Me.gb1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.gb1.Controls.Add(Me.Comm)
        Me.gb1.Controls.Add(Me.dgrid)
        Me.gb1.Location = New System.Drawing.Point(175, 7)
        Me.gb1.Name = "gb1"
        Me.gb1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.gb1.Size = New System.Drawing.Size(430, 290)
        Me.gb1.TabIndex = 15
        Me.gb1.TabStop = False
        '
        'Comm
        '
        Me.Comm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.save, Me.delete, Me.deleteall, Me.refrech, Me.exitFrom})
        Me.Comm.Name = "Comm"
        Me.Comm.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Comm.TabIndex = 10
        '
        'save
        '
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(60, 35)
        Me.save.Text = "حفظ"
        '
        'delete
        '
        Me.delete.Name = "delete"
        Me.delete.Size = New System.Drawing.Size(60, 35)
        Me.delete.Text = "حذف"
        '
        'deleteall
        '
        Me.deleteall.Name = "deleteall"
        Me.deleteall.Size = New System.Drawing.Size(60, 35)
        Me.deleteall.Text = "حذف الكل"
        '
        'refrech
        '
        Me.refrech.Name = "refrech"
        Me.refrech.Size = New System.Drawing.Size(60, 35)
        Me.refrech.Text = "تحديث"
        '
        'exitFrom
        '
        Me.exitFrom.Name = "exitFrom"
        Me.exitFrom.Size = New System.Drawing.Size(60, 35)
        Me.exitFrom.Text = "إغلاق"
        '
        'dgrid
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle1.Font = New System.Drawing.Font("AD-STOOR", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.catNo, Me.catName})
        Me.dgrid.EnableHeadersVisualStyles = False
        Me.dgrid.Location = New System.Drawing.Point(13, 17)
        Me.dgrid.Name = "dgrid"
        Me.dgrid.Size = New System.Drawing.Size(403, 229)
        Me.dgrid.TabIndex = 2
        '
        'catNo
        '
        Me.catNo.DataPropertyName = "catNo"
        Me.catNo.HeaderText = "الرقم"
        Me.catNo.Name = "catNo"
        Me.catNo.Width = 80
        '
        'catName
        '
        Me.catName.DataPropertyName = "catName"
        Me.catName.HeaderText = "اسم الفئة"
        Me.catName.Name = "catName"
        Me.catName.Width = 200
        '
        'G11
        '
        Me.G11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.G11.Controls.Add(Me.GroupBox1)
        Me.G11.Controls.Add(Me.Label1)
        Me.G11.Dock = System.Windows.Forms.DockStyle.Left
        Me.G11.Name = "G11"
        Me.G11.Size = New System.Drawing.Size(164, 314)
        Me.G11.TabIndex = 16
        Me.G11.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.itemsLink)
        Me.GroupBox1.Controls.Add(Me.invLink)
        Me.GroupBox1.Controls.Add(Me.salaryLink)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("AD-STOOR", 15.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GroupBox1.Location = New System.Drawing.Point(9, 71)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(150, 175)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "روابط سريعة"
        '
        'itemsLink
        '
        Me.itemsLink.AutoSize = True
        Me.itemsLink.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itemsLink.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.itemsLink.Location = New System.Drawing.Point(10, 37)
        Me.itemsLink.Name = "itemsLink"
        Me.itemsLink.TabIndex = 0
        Me.itemsLink.TabStop = True
        Me.itemsLink.Text = "عناصر الصرف"
        '
        'invLink
        '
        Me.invLink.AutoSize = True
        Me.invLink.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invLink.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.invLink.Location = New System.Drawing.Point(10, 68)
        Me.invLink.Name = "invLink"
        Me.invLink.TabIndex = 1
        Me.invLink.TabStop = True
        Me.invLink.Text = "تسجيل فواتير"
        '
        'salaryLink
        '
        Me.salaryLink.AutoSize = True
        Me.salaryLink.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salaryLink.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.salaryLink.Location = New System.Drawing.Point(10, 99)
        Me.salaryLink.Name = "salaryLink"
        Me.salaryLink.TabIndex = 2
        Me.salaryLink.TabStop = True
        Me.salaryLink.Text = "مرتبات العاملين"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("AD-STOOR", 14.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(6, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "فئات الصرف"
        '
        'spent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(625, 314)
        Me.Controls.Add(Me.G11)
        Me.Controls.Add(Me.gb1)
        Me.Name = "spent"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "فئات الصرف"
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        Me.Comm.ResumeLayout(False)
        Me.Comm.PerformLayout()
        CType(Me.dgrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.G11.ResumeLayout(False)
        Me.G11.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents Comm As System.Windows.Forms.ToolStrip
    Friend WithEvents save As System.Windows.Forms.ToolStripButton
    Friend WithEvents delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents deleteall As System.Windows.Forms.ToolStripButton
    Friend WithEvents refrech As System.Windows.Forms.ToolStripButton
    Friend WithEvents exitFrom As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgrid As System.Windows.Forms.DataGridView
    Friend WithEvents catNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents G11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents itemsLink As System.Windows.Forms.LinkLabel
    Friend WithEvents invLink As System.Windows.Forms.LinkLabel
    Friend WithEvents salaryLink As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
