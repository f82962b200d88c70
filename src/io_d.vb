' Reads and writes whole files as UTF-8 text, and bolds on Form1's calendar each date named by a
' .cal file in the working directory.
Imports System.IO

Module io_d
    Function ReadFile(ByVal file As String) As String
        Dim fileStream As Stream = IO.File.Open(file, FileMode.Open)
        Dim fileb(FileLen(file) - 1) As Byte
        fileStream.Read(fileb, 0, FileLen(file))
        Dim encoding As New System.Text.UTF8Encoding
        fileStream.Close()
        Return encoding.GetString(fileb)
    End Function
    Sub WriteText(ByVal text As String, ByVal file As String)
        ' CreateNew fails on an existing file, so any old copy is deleted first.
        If FileIO.FileSystem.FileExists(file) Then FileIO.FileSystem.DeleteFile(file)
        Dim fileStream As Stream = IO.File.Open(file, FileMode.CreateNew)
        Dim encoding As New System.Text.UTF8Encoding()
        Dim bytelist As Byte() = encoding.GetBytes(text)
        fileStream.Write(bytelist, 0, bytelist.Length)
        fileStream.Flush()
        fileStream.Close()
    End Sub
    Sub GetCalFiles()
        Dim folder As New System.IO.DirectoryInfo(System.Environment.CurrentDirectory)
        Dim fileList As System.IO.FileInfo() = folder.GetFiles("*.cal")
        Dim fileData As System.DateTime() = New System.DateTime(0) {}
        Dim calFile As System.IO.FileInfo
        For Each calFile In fileList
            ' Drops the four-character extension and converts the rest to a date; the array always
            ' keeps one spare slot at the end.
            fileData(fileData.GetUpperBound(0)) = Mid(calFile.Name, 1, calFile.Name.Length - 4)
            ReDim Preserve fileData(fileData.GetUpperBound(0) + 1)
        Next
        ' Trims the spare slot; with no .cal files this leaves an empty array.
        ReDim Preserve fileData(fileData.GetUpperBound(0) - 1)
        Form1.MonthCalendar1.BoldedDates = fileData
    End Sub
End Module
