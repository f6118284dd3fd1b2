<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PDF密码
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
        Me.PDF密码TextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.取消Button = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'PDF密码TextBox
        '
        Me.PDF密码TextBox.Location = New System.Drawing.Point(107, 35)
        Me.PDF密码TextBox.Name = "PDF密码TextBox"
        Me.PDF密码TextBox.Size = New System.Drawing.Size(237, 21)
        Me.PDF密码TextBox.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(60, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "密码："
        '
        '取消Button
        '
        Me.取消Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.取消Button.Location = New System.Drawing.Point(268, 82)
        Me.取消Button.Name = "取消Button"
        Me.取消Button.Size = New System.Drawing.Size(76, 38)
        Me.取消Button.TabIndex = 3
        Me.取消Button.Text = "取消"
        Me.取消Button.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Turquoise
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(62, 82)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(168, 38)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'PDF密码
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(410, 150)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.取消Button)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PDF密码TextBox)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PDF密码"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PDF密码"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PDF密码TextBox As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents 取消Button As Button
    Friend WithEvents Button1 As Button
End Class
