<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class importers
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.icompanyName = New System.Windows.Forms.ComboBox
        Me.Comm = New System.Windows.Forms.ToolStrip
        Me.save = New System.Windows.Forms.ToolStripButton
        Me.delete = New System.Windows.Forms.ToolStripButton
        Me.deleteall = New System.Windows.Forms.ToolStripButton
        Me.refrech = New System.Windows.Forms.ToolStripButton
        Me.exitFrom = New System.Windows.Forms.ToolStripButton
        Me.dgrid = New System.Windows.Forms.DataGridView
        Me.importerNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.importerName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.G11 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.imComp = New System.Windows.Forms.LinkLabel
        Me.PiBill = New System.Windows.Forms.LinkLabel
        Me.billManager = New System.Windows.Forms.LinkLabel
        Me.billBack = New System.Windows.Forms.LinkLabel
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
        Me.gb1.Controls.Add(Me.Label2)
        Me.gb1.Controls.Add(Me.icompanyName)
        Me.gb1.Controls.Add(Me.Comm)
        Me.gb1.Controls.Add(Me.dgrid)
        Me.gb1.Location = New System.Drawing.Point(175, 7)
        Me.gb1.Name = "gb1"
        Me.gb1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.gb1.Size = New System.Drawing.Size(430, 330)
        Me.gb1.TabIndex = 15
        Me.gb1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(341, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "الشركة"
        '
        'icompanyName
        '
        Me.icompanyName.FormattingEnabled = True
        Me.icompanyName.Location = New System.Drawing.Point(126, 17)
        Me.icompanyName.Name = "icompanyName"
        Me.icompanyName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.icompanyName.Size = New System.Drawing.Size(208, 21)
        Me.icompanyName.TabIndex = 9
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
        Me.dgrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.importerNo, Me.importerName})
        Me.dgrid.EnableHeadersVisualStyles = False
        Me.dgrid.Location = New System.Drawing.Point(13, 44)
        Me.dgrid.Name = "dgrid"
        Me.dgrid.Size = New System.Drawing.Size(403, 242)
        Me.dgrid.TabIndex = 2
        '
        'importerNo
        '
        Me.importerNo.DataPropertyName = "importerNo"
        Me.importerNo.HeaderText = "الرقم"
        Me.importerNo.Name = "importerNo"
        Me.importerNo.Width = 80
        '
        'importerName
        '
        Me.importerName.DataPropertyName = "importerName"
        Me.importerName.HeaderText = "اسم المورد"
        Me.importerName.Name = "importerName"
        Me.importerName.Width = 200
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
        Me.GroupBox1.Controls.Add(Me.imComp)
        Me.GroupBox1.Controls.Add(Me.PiBill)
        Me.GroupBox1.Controls.Add(Me.billManager)
        Me.GroupBox1.Controls.Add(Me.billBack)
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
        'imComp
        '
        Me.imComp.AutoSize = True
        Me.imComp.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.imComp.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.imComp.Location = New System.Drawing.Point(10, 37)
        Me.imComp.Name = "imComp"
        Me.imComp.TabIndex = 0
        Me.imComp.TabStop = True
        Me.imComp.Text = "شركات توريد"
        '
        'PiBill
        '
        Me.PiBill.AutoSize = True
        Me.PiBill.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PiBill.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PiBill.Location = New System.Drawing.Point(10, 68)
        Me.PiBill.Name = "PiBill"
        Me.PiBill.TabIndex = 1
        Me.PiBill.TabStop = True
        Me.PiBill.Text = "فاتورة مشتريات"
        '
        'billManager
        '
        Me.billManager.AutoSize = True
        Me.billManager.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.billManager.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.billManager.Location = New System.Drawing.Point(10, 99)
        Me.billManager.Name = "billManager"
        Me.billManager.TabIndex = 2
        Me.billManager.TabStop = True
        Me.billManager.Text = "إدارة فواتير مشتريات"
        '
        'billBack
        '
        Me.billBack.AutoSize = True
        Me.billBack.Font = New System.Drawing.Font("AD-STOOR", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.billBack.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.billBack.Location = New System.Drawing.Point(10, 130)
        Me.billBack.Name = "billBack"
        Me.billBack.TabIndex = 3
        Me.billBack.TabStop = True
        Me.billBack.Text = "مرتجع مشتريات"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("AD-STOOR", 14.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(6, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "أسماء الموردين"
        '
        'importers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(625, 354)
        Me.Controls.Add(Me.G11)
        Me.Controls.Add(Me.gb1)
        Me.Name = "importers"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "أسماء الموردين"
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
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents icompanyName As System.Windows.Forms.ComboBox
    Friend WithEvents Comm As System.Windows.Forms.ToolStrip
    Friend WithEvents save As System.Windows.Forms.ToolStripButton
    Friend WithEvents delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents deleteall As System.Windows.Forms.ToolStripButton
    Friend WithEvents refrech As System.Windows.Forms.ToolStripButton
    Friend WithEvents exitFrom As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgrid As System.Windows.Forms.DataGridView
    Friend WithEvents importerNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents importerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents G11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents imComp As System.Windows.Forms.LinkLabel
    Friend WithEvents PiBill As System.Windows.Forms.LinkLabel
    Friend WithEvents billManager As System.Windows.Forms.LinkLabel
    Friend WithEvents billBack As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
