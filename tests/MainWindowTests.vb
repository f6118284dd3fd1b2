Imports System.Drawing
Imports System.Windows.Forms
Imports 作业批量打印

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The main window as the program joins it: its default instance, grid, right-click menu and About button.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Sub TheProgramStartsAndStaysOpen()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "part.exe")
        Using program As Process = Process.Start("mono", """" & exe & """")
            ' WaitForExit is False if the process still runs after 8 seconds, so an early exit
            ' fails the test; Kill ends it, as disposing does not.
            Assert.False(program.WaitForExit(8000))
            program.Kill()
        End Using
    End Sub

    ''' <summary>Shows Form1 listing a folder with a plain PDF, an encrypted PDF and a text file.</summary>
    Private Function ListedForm() As Form1
        Dim folder As String = NewFolder()
        Make(Path.Combine(folder, "plain.pdf"), 1)
        Make(Path.Combine(folder, "locked.pdf"), 1, "abc")
        File.WriteAllText(Path.Combine(folder, "note.txt"), "x")
        ' The default instance is shared between tests, which the assembly setting runs one at a
        ' time.
        Dim form As Form1 = 作业批量打印.My.MyProject.Forms.Form1
        form.Show()
        form.路径TextBox.Text = folder
        ' Only *.pdf files are listed, so note.txt yields no row and the grid holds two.
        form.列出PDF文件()
        Return form
    End Function

    <Fact>
    Sub ListingAFolderShowsItsPdfsWithTheirFlags()
        Dim form As Form1 = ListedForm()
        ' Column 1 holds the file name and column 4 the 是/否 flag; keying by name makes the check
        ' independent of the order GetFiles returns.
        Dim flags = form.DataGridView1.Rows.Cast(Of DataGridViewRow)().ToDictionary(Function(r) CStr(r.Cells(1).Value), Function(r) CStr(r.Cells(4).Value))
        Assert.Equal(New Dictionary(Of String, String) From {{"plain.pdf", "否"}, {"locked.pdf", "是"}}, flags)
        form.Close()
    End Sub

    ''' <summary>Right-clicks the grid at a point, then clicks PDF加密; returns the dialog's button text, or Nothing when none opened.</summary>
    Private Function RightClickPdf加密(form As Form1, at As Point) As String
        Dim shown As String = Nothing
        Dim dialog As PDF密码 = 作业批量打印.My.MyProject.Forms.PDF密码
        Dim onShown As EventHandler = Sub()
                                          shown = dialog.Button1.Text
                                          ' ShowDialog blocks inside PerformClick, so the close is
                                          ' posted to run after Shown returns, ending the modal
                                          ' loop.
                                          dialog.BeginInvoke(New MethodInvoker(AddressOf dialog.Close))
                                      End Sub
        AddHandler dialog.Shown, onShown
        ' OnMouseDown is protected, so reflection raises the grid's MouseDown to reach Form1's
        ' row-selecting handler.
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(form.DataGridView1, {New MouseEventArgs(MouseButtons.Right, 1, at.X, at.Y, 0)})
        form.PDF加密ToolStripMenuItem.PerformClick()
        ' The dialog instance is reused across calls, so its handler is removed each time.
        RemoveHandler dialog.Shown, onShown
        Return shown
    End Function

    <Fact>
    Sub Pdf加密OpensTheDialogForTheRowUnderTheMouse()
        Dim form As Form1 = ListedForm()
        Dim grid As DataGridView = form.DataGridView1
        For Each row As DataGridViewRow In grid.Rows
            Dim cell As Rectangle = grid.GetCellDisplayRectangle(1, row.Index, False)
            Dim expected As String = If(CStr(row.Cells(1).Value) = "locked.pdf", "删除密码", "添加密码")
            Assert.Equal(expected, RightClickPdf加密(form, New Point(cell.X + 5, cell.Y + 5)))
            Assert.Same(row, grid.CurrentRow)
        Next
        ' A point near the bottom edge lies below both rows, so no row is current and the menu
        ' opens nothing.
        Assert.Null(RightClickPdf加密(form, New Point(5, grid.Height - 5)))
        form.Close()
    End Sub

    <Fact>
    Sub AboutOpensAndItsButtonClosesIt()
        Dim form As Form1 = 作业批量打印.My.MyProject.Forms.Form1
        form.Show()
        Dim about As 关于 = 作业批量打印.My.MyProject.Forms.关于
        Dim wasOpen As Boolean
        AddHandler about.Shown, Sub()
                                    ' Shown fires inside the modal loop, so Visible is True here;
                                    ' Button1 must close the dialog for the click below to return.
                                    wasOpen = about.Visible
                                    about.Button1.PerformClick()
                                End Sub
        form.关于Button.PerformClick()
        Assert.True(wasOpen)
        Assert.False(about.Visible)
        form.Close()
    End Sub

End Class
