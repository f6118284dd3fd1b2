<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.路径TextBox = New System.Windows.Forms.TextBox()
        Me.浏览Button = New System.Windows.Forms.Button()
        Me.关于Button = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.序号Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.文件名Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.页数Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.尺寸Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加密Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PDF加密ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        '路径TextBox
        '
        Me.路径TextBox.Location = New System.Drawing.Point(12, 20)
        Me.路径TextBox.Name = "路径TextBox"
        Me.路径TextBox.ReadOnly = True
        Me.路径TextBox.Size = New System.Drawing.Size(460, 21)
        Me.路径TextBox.TabIndex = 0
        '
        '浏览Button
        '
        Me.浏览Button.Location = New System.Drawing.Point(484, 14)
        Me.浏览Button.Name = "浏览Button"
        Me.浏览Button.Size = New System.Drawing.Size(90, 32)
        Me.浏览Button.TabIndex = 1
        Me.浏览Button.Text = "浏览"
        Me.浏览Button.UseVisualStyleBackColor = True
        '
        '关于Button
        '
        Me.关于Button.Location = New System.Drawing.Point(586, 14)
        Me.关于Button.Name = "关于Button"
        Me.关于Button.Size = New System.Drawing.Size(90, 32)
        Me.关于Button.TabIndex = 2
        Me.关于Button.Text = "关于"
        Me.关于Button.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.序号Column, Me.文件名Column, Me.页数Column, Me.尺寸Column, Me.加密Column})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Location = New System.Drawing.Point(12, 58)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(664, 380)
        Me.DataGridView1.TabIndex = 3
        '
        '序号Column
        '
        Me.序号Column.HeaderText = "序号"
        Me.序号Column.Name = "序号Column"
        Me.序号Column.Width = 60
        '
        '文件名Column
        '
        Me.文件名Column.HeaderText = "文件名"
        Me.文件名Column.Name = "文件名Column"
        Me.文件名Column.Width = 300
        '
        '页数Column
        '
        Me.页数Column.HeaderText = "页数"
        Me.页数Column.Name = "页数Column"
        Me.页数Column.Width = 70
        '
        '尺寸Column
        '
        Me.尺寸Column.HeaderText = "尺寸"
        Me.尺寸Column.Name = "尺寸Column"
        Me.尺寸Column.Width = 80
        '
        '加密Column
        '
        Me.加密Column.HeaderText = "加密"
        Me.加密Column.Name = "加密Column"
        Me.加密Column.Width = 70
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PDF加密ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(125, 26)
        '
        'PDF加密ToolStripMenuItem
        '
        Me.PDF加密ToolStripMenuItem.Name = "PDF加密ToolStripMenuItem"
        Me.PDF加密ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.PDF加密ToolStripMenuItem.Text = "PDF加密"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 450)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.关于Button)
        Me.Controls.Add(Me.浏览Button)
        Me.Controls.Add(Me.路径TextBox)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "作业批量打印"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 路径TextBox As System.Windows.Forms.TextBox
    Friend WithEvents 浏览Button As System.Windows.Forms.Button
    Friend WithEvents 关于Button As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents 序号Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 文件名Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 页数Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 尺寸Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加密Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PDF加密ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
