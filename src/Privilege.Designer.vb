<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Privilege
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.SavPriv = New System.Windows.Forms.ToolStripButton()
        Me.clozz = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.user = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BasicDataEntering = New System.Windows.Forms.CheckBox()
        Me.EssDataEntering = New System.Windows.Forms.CheckBox()
        Me.CriticalDataEntering1 = New System.Windows.Forms.CheckBox()
        Me.CriticalDataEntering2 = New System.Windows.Forms.CheckBox()
        Me.priOperations = New System.Windows.Forms.CheckBox()
        Me.advOperations = New System.Windows.Forms.CheckBox()
        Me.AuditingOperations = New System.Windows.Forms.CheckBox()
        Me.priSecurity = New System.Windows.Forms.CheckBox()
        Me.advSecurity = New System.Windows.Forms.CheckBox()
        Me.dispQuery = New System.Windows.Forms.CheckBox()
        Me.dispReports = New System.Windows.Forms.CheckBox()
        Me.G11 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.G11.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SavPriv, Me.clozz})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 222)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(387, 25)
        Me.ToolStrip1.TabIndex = 12
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'SavPriv
        '
        Me.SavPriv.Name = "SavPriv"
        Me.SavPriv.Size = New System.Drawing.Size(99, 22)
        Me.SavPriv.Text = "حفظ الصلاحيات"
        '
        'clozz
        '
        Me.clozz.Name = "clozz"
        Me.clozz.Size = New System.Drawing.Size(53, 22)
        Me.clozz.Text = "إغلاق"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.user)
        Me.GroupBox1.Controls.Add(Me.ToolStrip1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.BasicDataEntering)
        Me.GroupBox1.Controls.Add(Me.EssDataEntering)
        Me.GroupBox1.Controls.Add(Me.CriticalDataEntering1)
        Me.GroupBox1.Controls.Add(Me.CriticalDataEntering2)
        Me.GroupBox1.Controls.Add(Me.priOperations)
        Me.GroupBox1.Controls.Add(Me.advOperations)
        Me.GroupBox1.Controls.Add(Me.AuditingOperations)
        Me.GroupBox1.Controls.Add(Me.priSecurity)
        Me.GroupBox1.Controls.Add(Me.advSecurity)
        Me.GroupBox1.Controls.Add(Me.dispQuery)
        Me.GroupBox1.Controls.Add(Me.dispReports)
        Me.GroupBox1.Location = New System.Drawing.Point(222, 29)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox1.Size = New System.Drawing.Size(393, 250)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        '
        'user
        '
        Me.user.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.user.FormattingEnabled = True
        Me.user.Location = New System.Drawing.Point(133, 22)
        Me.user.Name = "user"
        Me.user.Size = New System.Drawing.Size(171, 21)
        Me.user.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(306, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "اسم المستخدم"
        '
        'BasicDataEntering
        '
        Me.BasicDataEntering.AutoSize = True
        Me.BasicDataEntering.Location = New System.Drawing.Point(180, 55)
        Me.BasicDataEntering.Name = "BasicDataEntering"
        Me.BasicDataEntering.Size = New System.Drawing.Size(150, 17)
        Me.BasicDataEntering.TabIndex = 19
        Me.BasicDataEntering.Text = "إدخال البيانات الأساسية"
        '
        'EssDataEntering
        '
        Me.EssDataEntering.AutoSize = True
        Me.EssDataEntering.Location = New System.Drawing.Point(18, 55)
        Me.EssDataEntering.Name = "EssDataEntering"
        Me.EssDataEntering.Size = New System.Drawing.Size(150, 17)
        Me.EssDataEntering.TabIndex = 20
        Me.EssDataEntering.Text = "إدخال البيانات الضرورية"
        '
        'CriticalDataEntering1
        '
        Me.CriticalDataEntering1.AutoSize = True
        Me.CriticalDataEntering1.Location = New System.Drawing.Point(180, 80)
        Me.CriticalDataEntering1.Name = "CriticalDataEntering1"
        Me.CriticalDataEntering1.Size = New System.Drawing.Size(150, 17)
        Me.CriticalDataEntering1.TabIndex = 21
        Me.CriticalDataEntering1.Text = "إدخال فواتير الشراء"
        '
        'CriticalDataEntering2
        '
        Me.CriticalDataEntering2.AutoSize = True
        Me.CriticalDataEntering2.Location = New System.Drawing.Point(18, 80)
        Me.CriticalDataEntering2.Name = "CriticalDataEntering2"
        Me.CriticalDataEntering2.Size = New System.Drawing.Size(150, 17)
        Me.CriticalDataEntering2.TabIndex = 22
        Me.CriticalDataEntering2.Text = "إدخال فواتير البيع"
        '
        'priOperations
        '
        Me.priOperations.AutoSize = True
        Me.priOperations.Location = New System.Drawing.Point(180, 105)
        Me.priOperations.Name = "priOperations"
        Me.priOperations.Size = New System.Drawing.Size(150, 17)
        Me.priOperations.TabIndex = 23
        Me.priOperations.Text = "العمليات الأساسية"
        '
        'advOperations
        '
        Me.advOperations.AutoSize = True
        Me.advOperations.Location = New System.Drawing.Point(18, 105)
        Me.advOperations.Name = "advOperations"
        Me.advOperations.Size = New System.Drawing.Size(150, 17)
        Me.advOperations.TabIndex = 24
        Me.advOperations.Text = "العمليات المتقدمة"
        '
        'AuditingOperations
        '
        Me.AuditingOperations.AutoSize = True
        Me.AuditingOperations.Location = New System.Drawing.Point(180, 130)
        Me.AuditingOperations.Name = "AuditingOperations"
        Me.AuditingOperations.Size = New System.Drawing.Size(150, 17)
        Me.AuditingOperations.TabIndex = 25
        Me.AuditingOperations.Text = "عمليات المراجعة"
        '
        'priSecurity
        '
        Me.priSecurity.AutoSize = True
        Me.priSecurity.Location = New System.Drawing.Point(18, 130)
        Me.priSecurity.Name = "priSecurity"
        Me.priSecurity.Size = New System.Drawing.Size(150, 17)
        Me.priSecurity.TabIndex = 26
        Me.priSecurity.Text = "تغيير كلمة المرور"
        '
        'advSecurity
        '
        Me.advSecurity.AutoSize = True
        Me.advSecurity.Location = New System.Drawing.Point(180, 155)
        Me.advSecurity.Name = "advSecurity"
        Me.advSecurity.Size = New System.Drawing.Size(150, 17)
        Me.advSecurity.TabIndex = 27
        Me.advSecurity.Text = "إدارة المستخدمين"
        '
        'dispQuery
        '
        Me.dispQuery.AutoSize = True
        Me.dispQuery.Location = New System.Drawing.Point(18, 155)
        Me.dispQuery.Name = "dispQuery"
        Me.dispQuery.Size = New System.Drawing.Size(150, 17)
        Me.dispQuery.TabIndex = 28
        Me.dispQuery.Text = "عرض الاستعلامات"
        '
        'dispReports
        '
        Me.dispReports.AutoSize = True
        Me.dispReports.Location = New System.Drawing.Point(180, 180)
        Me.dispReports.Name = "dispReports"
        Me.dispReports.Size = New System.Drawing.Size(150, 17)
        Me.dispReports.TabIndex = 29
        Me.dispReports.Text = "عرض التقارير"
        '
        'G11
        '
        Me.G11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.G11.Controls.Add(Me.Label11)
        Me.G11.Dock = System.Windows.Forms.DockStyle.Left
        Me.G11.Location = New System.Drawing.Point(0, 0)
        Me.G11.Name = "G11"
        Me.G11.Size = New System.Drawing.Size(192, 300)
        Me.G11.TabIndex = 34
        Me.G11.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("AD-STOOR", 15.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label11.Location = New System.Drawing.Point(22, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(125, 31)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "منح الصلاحيات"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Privilege
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(646, 300)
        Me.Controls.Add(Me.G11)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.Name = "Privilege"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "منح الصلاحيات"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.G11.ResumeLayout(False)
        Me.G11.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents SavPriv As System.Windows.Forms.ToolStripButton
    Friend WithEvents clozz As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents user As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BasicDataEntering As System.Windows.Forms.CheckBox
    Friend WithEvents EssDataEntering As System.Windows.Forms.CheckBox
    Friend WithEvents CriticalDataEntering1 As System.Windows.Forms.CheckBox
    Friend WithEvents CriticalDataEntering2 As System.Windows.Forms.CheckBox
    Friend WithEvents priOperations As System.Windows.Forms.CheckBox
    Friend WithEvents advOperations As System.Windows.Forms.CheckBox
    Friend WithEvents AuditingOperations As System.Windows.Forms.CheckBox
    Friend WithEvents priSecurity As System.Windows.Forms.CheckBox
    Friend WithEvents advSecurity As System.Windows.Forms.CheckBox
    Friend WithEvents dispQuery As System.Windows.Forms.CheckBox
    Friend WithEvents dispReports As System.Windows.Forms.CheckBox
    Friend WithEvents G11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
