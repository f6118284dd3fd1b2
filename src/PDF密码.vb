' A form that adds or removes a PDF open password for the file selected in the main form's grid,
' then writes the result back to that grid row. On load it resolves the file path and probes
' whether the PDF opens without a password; the outcome sets Button1's caption. That caption later
' picks which worker runs. Each worker writes a rewritten copy to a temp file, swaps it in place
' of the original, and reports through OperationMessage and a Boolean.
Imports iTextSharp.text.pdf
Imports System.IO
Imports iTextSharp.text
Public Class PDF密码

    ''' <summary>
    ''' Set once in Load from grid column 1 and reused by Button1_Click; both fields hold the
    ''' original file name as typed in the grid, trimmed.
    ''' </summary>
    Private pdffileName As String
    Private pdffilePath As String

    ''' <summary>
    ''' Cleared before each operation; Button1_Click matches its exact text against the success
    ''' strings below, so they must stay identical.
    ''' </summary>
    Public Property OperationMessage As String = ""

    ''' <summary>
    ''' Returns True only after the encrypted copy has replaced the original; on any exception the
    ''' original file is left or restored unchanged only as far as the moves completed.
    ''' </summary>
    Public Function 加密码(ByVal filePath As String, ByVal openPassword As String) As Boolean
        Dim tempOutputFile As String = Path.Combine(Path.GetTempPath(), $"PDFTemp_{Guid.NewGuid()}.pdf")
        Dim reader As PdfReader = Nothing

        Try
            ' Opens without a password first; if that throws, it retries with the typed password
            ' in the same bytes that SetEncryption makes of it.
            Try
                reader = New PdfReader(filePath)
            Catch
                reader = New PdfReader(filePath, DocWriter.GetIsoBytes(openPassword))
            End Try

            Using fs As New FileStream(tempOutputFile, FileMode.Create, FileAccess.Write)
                Using stamper As New PdfStamper(reader, fs)
                    ' Permissions are passed as 0 and the owner password as empty, so only the
                    ' typed password is set as the open password.
                    stamper.SetEncryption(PdfWriter.ENCRYPTION_AES_128, openPassword, "", 0)
                End Using
            End Using

            ' The reader is closed before the file moves so the original can be renamed; Finally
            ' closes it again harmlessly.
            reader.Close()

            ' The original is renamed aside first so the temp copy can take its name; the backup
            ' is removed once the swap has succeeded.
            Dim backupFile As String = filePath & ".bak"
            If File.Exists(backupFile) Then File.Delete(backupFile)
            File.Move(filePath, backupFile)
            File.Move(tempOutputFile, filePath)

            If File.Exists(backupFile) Then File.Delete(backupFile)

            OperationMessage = "加密成功！"
            Return True

        Catch ex As BadPasswordException
            OperationMessage = ex.Message
            Return False
        Catch ex As Exception
            OperationMessage = ex.Message
            Return False
        Finally
            If reader IsNot Nothing Then
                reader.Close()
                reader.Dispose()
            End If
            ' After success the temp file has already been moved, so this only removes a leftover
            ' copy from a failed run.
            CleanupTempFile(tempOutputFile)
        End Try
    End Function

    Private Sub CleanupTempFile(tempPath As String)
        Try
            If File.Exists(tempPath) Then File.Delete(tempPath)
        Catch
            ' 清理失败不影响主流程
        End Try
    End Sub


    Public Function 删密码(ByVal filePath As String, ByVal oldOpenPassword As String) As Boolean
        ' GetTempFileName creates an empty file that the FileStream below overwrites.
        Dim tempFile As String = Path.GetTempFileName()
        Try
            ' The user password alone lets PdfCopy read the pages; a wrong password still throws here
            ' and is reported by the Catch below.
            PdfReader.AllowOpenWithFullPermissions = True
            Using reader As New PdfReader(filePath, DocWriter.GetIsoBytes(oldOpenPassword))
                Using doc As New Document()
                    Using fs As New FileStream(tempFile, FileMode.Create)
                        Using writer As New PdfCopy(doc, fs)
                            doc.Open()
                            ' Pages are numbered from 1 to NumberOfPages inclusive; PdfCopy writes
                            ' them with no encryption, which drops the password.
                            For i As Integer = 1 To reader.NumberOfPages
                                writer.AddPage(writer.GetImportedPage(reader, i))
                            Next
                            doc.Close()
                        End Using
                    End Using
                End Using
            End Using
            File.Delete(filePath)
            File.Move(tempFile, filePath)
            OperationMessage = "密码已删除！"
            Return True
        Catch ex As Exception
            If File.Exists(tempFile) Then File.Delete(tempFile)

            OperationMessage = "解密失败：可能是密码错误或文件损坏。" & ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A PDF that opens without a password returns False; BadPasswordException means it needs one.
    ''' Any other failure shows a message and falls out of the function, returning the default
    ''' False.
    ''' </summary>
    Function IsPdfEncrypted(ByVal filePath As String) As Boolean ' 检查PDF是否有密码
        Try
            Using reader As New PdfReader(filePath)
                Return False
            End Using
        Catch ex As BadPasswordException
            Return True
        Catch ex As Exception
            MsgBox("PDF检查失败：" & ex.Message)
        End Try
    End Function

    Private Sub 取消Button_Click(sender As Object, e As EventArgs) Handles 取消Button.Click   '取消
        Me.Close()
    End Sub


    Private Sub PDF密码_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PDF密码TextBox.Text = "" 'TextBox默认空
        ' Reads grid column 1 of the main form's current row; a null cell leaves pdffileName as
        ' Nothing.
        pdffileName = Form1.DataGridView1.CurrentRow.Cells(1).Value?.ToString().Trim()
        pdffilePath = IO.Path.Combine(Form1.路径TextBox.Text, pdffileName)
        ' The caption set here is the only state Button1_Click uses to choose encrypt or decrypt.
        If IsPdfEncrypted(pdffilePath) Then
            Button1.Text = "删除密码"
        Else
            Button1.Text = "添加密码"
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click '添加、删除PDF密码

        If Not IO.File.Exists(pdffilePath) Then
            MsgBox("要加密的PDF文件不存在")
            Exit Sub
        End If

        Dim success As Boolean = False
        OperationMessage = ""

        If Button1.Text = "添加密码" Then
            success = 加密码(pdffilePath, PDF密码TextBox.Text)
        ElseIf Button1.Text = "删除密码" Then
            success = 删密码(pdffilePath, PDF密码TextBox.Text)
        End If

        If success Then
            MsgBox(OperationMessage, MsgBoxStyle.Information, "提示")
            ' Column 4 of the grid row is updated only when the message equals one of the two
            ' success texts set by the workers.
            If OperationMessage = "加密成功！" Then
                Form1.DataGridView1.CurrentRow.Cells(4).Value = "是"
            End If
            If OperationMessage = "密码已删除！" Then
                Form1.DataGridView1.CurrentRow.Cells(4).Value = "否"
            End If
            Me.Close()
        Else
            MsgBox(OperationMessage, MsgBoxStyle.Critical, "错误")
        End If
    End Sub


End Class
