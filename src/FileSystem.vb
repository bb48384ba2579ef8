' These helpers fill a ListView with a folder's files and sizes, and return drive or subfolder
' names as string arrays. ListFoldersFiles shows a message box on failure. GetLogicalDrives
' returns the exception text as the array's only element. GetDirectories shows a message box and
' raises clsError, so callers learn of an empty path (code 101) or any other failure.
Imports RMA.Rhino
Imports RMA.UI
Imports System.IO

Public Class FileSystem
    Public Event clsError(ByVal Number As Long, ByVal Description As String)

    Public Sub ListFoldersFiles(ByVal path As String, ByVal lvTemp As ListView, Optional ByVal sExtFilter As String = "*.*")
        Try
            ' An extension such as ".dwg" becomes "*.dwg"; the default "*.*" is passed unchanged.
            If Not sExtFilter = "*.*" Then sExtFilter = "*" & sExtFilter
            Dim f As New IO.DirectoryInfo(path)
            Dim _file As IO.FileInfo
            Dim s As Int16
            Dim sns As Long
            Dim files() As System.IO.FileInfo
            files = f.GetFiles(sExtFilter)

            ' Clearing first makes the counter s equal each new item's index, so the size sub-item
            ' goes onto the row just added.
            lvTemp.Items.Clear()

            s = 0
            For Each _file In files
                ' The division gives a Double that is rounded half to even when stored in the
                ' Long: 1536 bytes gives 1.5, which becomes 2; 2560 bytes gives 2.5, which becomes
                ' 2; and 512 bytes gives 0.5, which becomes 0.
                sns = _file.Length / 1024
                ' Files that round to zero, empty ones included, are shown as 1 KB.
                If sns < 1 Then sns = 1
                lvTemp.Items.Add(_file.Name)
                lvTemp.Items(s).SubItems.Add(sns & " Кб")  ' file size in KB
                s = s + 1
            Next
        Catch ex As Exception
            MsgBox("Error " & ex.ToString)
        End Try
    End Sub

    Public Function GetLogicalDrives() As String()
        Dim i As Int16
        Dim drives() As String
        Try
            'Возвращает имена логических дисков компьютера, с данным форматом:
            '<буква диска>:\
            For Each DiskName As String In Directory.GetLogicalDrives()
                ReDim Preserve drives(i + 1)
                drives(i) = DiskName
                i += 1
            Next
            Return drives
        Catch ioe As IOException
            ' On error the caller receives the message text in place of drive names.
            Return New String() {ioe.Message}
        Catch sec As System.Security.SecurityException
            Return New String() {sec.Message}
        End Try
    End Function

    Public Function GetDirectories(ByVal Path As String, Optional ByVal Filter As String = "*.*") As String()

        Dim d As DirectoryInfo
        Dim di As DirectoryInfo
        Dim i As Int16
        Dim dirs() As String

        On Error GoTo err_init
        'Если в метод передается пустая строка, вместо пути,
        'то завершаем выполнение функциии
        If Path = String.Empty Then GoTo exit_init

        'Объявляем переменную типа DirectoryInfo,
        'инициализируем ее определенным путем.
        d = New DirectoryInfo(Path)

        i = 0
        'Проверяем на наличие каталогов
        For Each di In d.GetDirectories(Filter)
            ReDim Preserve dirs(i + 1)
            'Возвращаем имена найденных каталогов
            dirs(i) = di.Name
            i += 1
        Next

        Return dirs

err_init:
        ' Any error after On Error lands here: a critical message box, then clsError with the same
        ' number and text, and the function returns Nothing.
        MsgBox(Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        RaiseEvent clsError(Err.Number, Err.Description)
        Exit Function

exit_init:
        RaiseEvent clsError(101, "Path cannot be empty")
    End Function

End Class
