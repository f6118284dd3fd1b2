Imports iTextSharp.text
Imports iTextSharp.text.pdf

''' <summary>
''' Makes the PDFs the tests need and reads them back.
''' </summary>
Module TestPdf

    Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "pdftests_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Writes a PDF of the given pages; with a password it opens only with that password.</summary>
    Sub Make(filePath As String, pages As Integer, Optional password As String = Nothing)
        Using fs As New FileStream(filePath, FileMode.Create)
            Dim doc As New Document()
            Dim writer As PdfWriter = PdfWriter.GetInstance(doc, fs)
            If password IsNot Nothing Then writer.SetEncryption(PdfWriter.ENCRYPTION_AES_128, password, "owner", 0)
            doc.Open()
            For i As Integer = 1 To pages
                If i > 1 Then doc.NewPage()
                doc.Add(New Paragraph("page " & i))
            Next
            doc.Close()
        End Using
    End Sub

    ''' <summary>The page count; throws BadPasswordException when the password doesn't open it.</summary>
    Function PageCount(filePath As String, Optional password As String = Nothing) As Integer
        Dim reader As PdfReader = If(password Is Nothing, New PdfReader(filePath), New PdfReader(filePath, Text.Encoding.ASCII.GetBytes(password)))
        Using reader
            Return reader.NumberOfPages
        End Using
    End Function

End Module
