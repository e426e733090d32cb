<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewUser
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
        Me.SavNew = New System.Windows.Forms.ToolStripButton()
        Me.clozz = New System.Windows.Forms.ToolStripButton()
        Me.userType = New System.Windows.Forms.ComboBox()
        Me.pswd2 = New System.Windows.Forms.TextBox()
        Me.pswd1 = New System.Windows.Forms.TextBox()
        Me.Fname = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.user = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SavNew, Me.clozz})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 192)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(387, 25)
        Me.ToolStrip1.TabIndex = 12
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'SavNew
        '
        Me.SavNew.Name = "SavNew"
        Me.SavNew.Size = New System.Drawing.Size(99, 22)
        Me.SavNew.Text = "حفظ المستخدم"
        '
        'clozz
        '
        Me.clozz.Name = "clozz"
        Me.clozz.Size = New System.Drawing.Size(53, 22)
        Me.clozz.Text = "إغلاق"
        '
        'userType
        '
        Me.userType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.userType.FormattingEnabled = True
        Me.userType.Items.AddRange(New Object() {"ضيف", "مدخل بيانات", "مدير البرنامج"})
        Me.userType.Location = New System.Drawing.Point(172, 125)
        Me.userType.Name = "userType"
        Me.userType.Size = New System.Drawing.Size(133, 21)
        Me.userType.TabIndex = 11
        '
        'pswd2
        '
        Me.pswd2.Location = New System.Drawing.Point(172, 99)
        Me.pswd2.Name = "pswd2"
        Me.pswd2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pswd2.Size = New System.Drawing.Size(133, 20)
        Me.pswd2.TabIndex = 10
        '
        'pswd1
        '
        Me.pswd1.Location = New System.Drawing.Point(172, 73)
        Me.pswd1.Name = "pswd1"
        Me.pswd1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pswd1.Size = New System.Drawing.Size(133, 20)
        Me.pswd1.TabIndex = 9
        '
        'Fname
        '
        Me.Fname.Location = New System.Drawing.Point(18, 47)
        Me.Fname.Name = "Fname"
        Me.Fname.Size = New System.Drawing.Size(287, 20)
        Me.Fname.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(311, 102)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "تأكيد كلمة المرور"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(328, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "كلمة المرور"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(313, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "نوع المستخدم"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.user)
        Me.GroupBox1.Controls.Add(Me.ToolStrip1)
        Me.GroupBox1.Controls.Add(Me.userType)
        Me.GroupBox1.Controls.Add(Me.pswd2)
        Me.GroupBox1.Controls.Add(Me.pswd1)
        Me.GroupBox1.Controls.Add(Me.Fname)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(222, 29)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox1.Size = New System.Drawing.Size(393, 220)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        '
        'user
        '
        Me.user.Location = New System.Drawing.Point(133, 22)
        Me.user.Name = "user"
        Me.user.Size = New System.Drawing.Size(171, 20)
        Me.user.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(319, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "الاسم الكامل"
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
        Me.Label11.Text = "مستخدم جديد"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NewUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(646, 300)
        Me.Controls.Add(Me.G11)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.Name = "NewUser"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "انشاء مستخدم جديد"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.G11.ResumeLayout(False)
        Me.G11.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents SavNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents userType As System.Windows.Forms.ComboBox
    Friend WithEvents pswd2 As System.Windows.Forms.TextBox
    Friend WithEvents pswd1 As System.Windows.Forms.TextBox
    Friend WithEvents Fname As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents user As System.Windows.Forms.TextBox
    Friend WithEvents clozz As System.Windows.Forms.ToolStripButton
    Friend WithEvents G11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
