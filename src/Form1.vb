''' <summary>
''' Main window: lists the PDF files of a folder; its grid's right-click menu opens PDF密码 for a row.
''' </summary>
Public Class Form1

    Private Sub 浏览Button_Click(sender As Object, e As EventArgs) Handles 浏览Button.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            路径TextBox.Text = FolderBrowserDialog1.SelectedPath
            列出PDF文件()
        End If
    End Sub

    ''' <summary>
    ''' Lists the *.pdf files in 路径TextBox's folder: 序号, 文件名, empty 页数 and 尺寸, and 加密 as 是/否.
    ''' </summary>
    Friend Sub 列出PDF文件()
        DataGridView1.Rows.Clear()
        Dim files As String() = IO.Directory.GetFiles(路径TextBox.Text, "*.pdf")
        For i As Integer = 0 To files.Length - 1
            Dim 加密 As String = If(PDF密码.IsPdfEncrypted(files(i)), "是", "否")
            DataGridView1.Rows.Add(i + 1, IO.Path.GetFileName(files(i)), "", "", 加密)
        Next
    End Sub

    ' A right click makes the row under the mouse the current one; outside the rows there is none.
    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown
        If e.Button <> MouseButtons.Right Then Exit Sub
        Dim hit As DataGridView.HitTestInfo = DataGridView1.HitTest(e.X, e.Y)
        If hit.RowIndex >= 0 Then
            DataGridView1.CurrentCell = DataGridView1.Rows(hit.RowIndex).Cells(Math.Max(hit.ColumnIndex, 0))
        Else
            DataGridView1.CurrentCell = Nothing
        End If
    End Sub

    Private Sub PDF加密ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PDF加密ToolStripMenuItem.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        PDF密码.ShowDialog()
    End Sub

    Private Sub 关于Button_Click(sender As Object, e As EventArgs) Handles 关于Button.Click
        关于.ShowDialog()
    End Sub

End Class
