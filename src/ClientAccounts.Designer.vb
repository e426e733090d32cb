<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientAccounts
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.clientName = New System.Windows.Forms.ComboBox()
        Me.showAcc = New System.Windows.Forms.Button()
        Me.exitFrom = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(290, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "اسم العميل"
        '
        'clientName
        '
        Me.clientName.FormattingEnabled = True
        Me.clientName.Location = New System.Drawing.Point(24, 19)
        Me.clientName.Name = "clientName"
        Me.clientName.Size = New System.Drawing.Size(250, 21)
        Me.clientName.TabIndex = 1
        '
        'showAcc
        '
        Me.showAcc.Location = New System.Drawing.Point(174, 56)
        Me.showAcc.Name = "showAcc"
        Me.showAcc.Size = New System.Drawing.Size(100, 25)
        Me.showAcc.TabIndex = 2
        Me.showAcc.Text = "عرض الحساب"
        Me.showAcc.UseVisualStyleBackColor = True
        '
        'exitFrom
        '
        Me.exitFrom.Location = New System.Drawing.Point(24, 56)
        Me.exitFrom.Name = "exitFrom"
        Me.exitFrom.Size = New System.Drawing.Size(75, 25)
        Me.exitFrom.TabIndex = 3
        Me.exitFrom.Text = "إغلاق"
        Me.exitFrom.UseVisualStyleBackColor = True
        '
        'ClientAccounts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 96)
        Me.Controls.Add(Me.exitFrom)
        Me.Controls.Add(Me.showAcc)
        Me.Controls.Add(Me.clientName)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ClientAccounts"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "حساب عميل معين"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents clientName As System.Windows.Forms.ComboBox
    Friend WithEvents showAcc As System.Windows.Forms.Button
    Friend WithEvents exitFrom As System.Windows.Forms.Button
End Class
