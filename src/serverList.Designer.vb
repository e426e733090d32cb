<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class serverList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(serverList))
        Me.cmbServers = New System.Windows.Forms.ComboBox()
        Me.UpServ = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.shMessage = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmbServers
        '
        Me.cmbServers.FormattingEnabled = True
        Me.cmbServers.Location = New System.Drawing.Point(38, 62)
        Me.cmbServers.Name = "cmbServers"
        Me.cmbServers.Size = New System.Drawing.Size(236, 21)
        Me.cmbServers.TabIndex = 0
        '
        'UpServ
        '
        Me.UpServ.Location = New System.Drawing.Point(199, 95)
        Me.UpServ.Name = "UpServ"
        Me.UpServ.Size = New System.Drawing.Size(75, 23)
        Me.UpServ.TabIndex = 4
        Me.UpServ.Text = "حفظ البيانات"
        Me.UpServ.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(118, 95)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "الغاء الأمر"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'shMessage
        '
        Me.shMessage.Location = New System.Drawing.Point(35, 8)
        Me.shMessage.Name = "shMessage"
        Me.shMessage.Size = New System.Drawing.Size(329, 37)
        Me.shMessage.TabIndex = 6
        Me.shMessage.Text = "."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(281, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "حدد سيرفر قاعدة البيانات"
        '
        'serverList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 167)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.shMessage)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.UpServ)
        Me.Controls.Add(Me.cmbServers)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "serverList"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "قائمة السيرفرات"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbServers As System.Windows.Forms.ComboBox
    Friend WithEvents UpServ As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents shMessage As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
