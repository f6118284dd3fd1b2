Imports iTextSharp.text.pdf
Imports 作业批量打印

Public Class PasswordTests

    <Fact>
    Sub AddingThenRemovingThePasswordKeepsThePages()
        Dim file As String = Path.Combine(NewFolder(), "a.pdf")
        Make(file, 2)
        ' The dialog is never shown; its methods act on the file directly and report through
        ' OperationMessage.
        Dim dialog As New PDF密码()

        Assert.True(dialog.加密码(file, "abc"))
        Assert.Equal("加密成功！", dialog.OperationMessage)
        ' Reading without the password now fails, while the user password "abc" opens both pages.
        Assert.Throws(Of BadPasswordException)(Function() PageCount(file))
        Assert.Equal(2, PageCount(file, "abc"))

        Assert.False(dialog.删密码(file, "wrong"))
        Assert.StartsWith("解密失败", dialog.OperationMessage)
        ' A wrong password leaves the file still encrypted.
        Assert.Throws(Of BadPasswordException)(Function() PageCount(file))

        Assert.True(dialog.删密码(file, "abc"))
        Assert.Equal("密码已删除！", dialog.OperationMessage)
        Assert.Equal(2, PageCount(file))
    End Sub

End Class
