Imports System.IO

Namespace IO
''' <summary>
''' Files and folders of the program's data. Answers a failure with False or Nothing instead of an
''' exception where the callers test the result.
''' </summary>
Public Module ioFunc

#Region "Folder"
    Public Sub CreateDirectory(path As String)
        Directory.CreateDirectory(path)
    End Sub

    Public Function DirectoryExists(path As String) As Boolean
        Return Directory.Exists(path)
    End Function

    ''' <summary>
    ''' True when the folder is gone afterwards, also when there was none.
    ''' </summary>
    Public Function DeleteDirectory(path As String) As Boolean
        Try
            If Directory.Exists(path) Then Directory.Delete(path, True)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies source with everything under it into dest. A file already in dest is replaced only
    ''' with overwrite. A missing source copies nothing.
    ''' </summary>
    Public Sub CopyFolder(source As String, dest As String, overwrite As Boolean)
        If Not Directory.Exists(source) Then Return
        Directory.CreateDirectory(dest)
        For Each f In Directory.GetFiles(source)
            Dim target = System.IO.Path.Combine(dest, System.IO.Path.GetFileName(f))
            If overwrite OrElse Not File.Exists(target) Then File.Copy(f, target, True)
        Next
        For Each d In Directory.GetDirectories(source)
            CopyFolder(d, System.IO.Path.Combine(dest, System.IO.Path.GetFileName(d)), overwrite)
        Next
    End Sub

    ''' <summary>
    ''' Copies as CopyFolder does, then removes source.
    ''' </summary>
    Public Sub MoveFolder(source As String, dest As String, overwrite As Boolean)
        CopyFolder(source, dest, overwrite)
        Directory.Delete(source, True)
    End Sub

    Private Function Pattern(extension As String, searchpattern As String) As String
        If searchpattern IsNot Nothing Then Return searchpattern
        Return "*." & extension
    End Function

    Public Function GetDirectoryFileCount(path As String, extension As String, Optional pattern As String = Nothing) As Integer
        If Not Directory.Exists(path) Then Return 0
        Return Directory.GetFiles(path, ioFunc.Pattern(extension, pattern)).Length
    End Function

    ''' <summary>
    ''' The files of path with the extension (or matching pattern), as names without the extension,
    ''' or as full paths with fullpath. An empty list when the folder does not exist.
    ''' </summary>
    Public Function GetDirectoryFileName(path As String, extension As String, Optional pattern As String = Nothing, Optional searchoption As SearchOption = SearchOption.TopDirectoryOnly, Optional fullpath As Boolean = False) As List(Of String)
        If Not Directory.Exists(path) Then Return New List(Of String)
        Dim files = Directory.GetFiles(path, ioFunc.Pattern(extension, pattern), searchoption)
        If fullpath Then Return files.ToList
        Return files.Select(Function(f) System.IO.Path.GetFileNameWithoutExtension(f)).ToList
    End Function

    ''' <summary>
    ''' The names of the folders in path.
    ''' </summary>
    Public Function GetDirectoryFolderName(path As String, pattern As String, searchoption As SearchOption) As List(Of String)
        If Not Directory.Exists(path) Then Return New List(Of String)
        Return Directory.GetDirectories(path, If(pattern, "*"), searchoption).Select(Function(d) System.IO.Path.GetFileName(d)).ToList
    End Function

    ''' <summary>
    ''' The latest change in the folder: its own time (a file added, renamed or removed) or the
    ''' newest of its files with the extension (a file rewritten).
    ''' </summary>
    Public Function GetDirectoryLastModify(path As String, extension As String, pattern As String) As DateTime
        If Not Directory.Exists(path) Then Return DateTime.MinValue
        Dim last = Directory.GetLastWriteTime(path)
        For Each f In Directory.GetFiles(path, ioFunc.Pattern(extension, pattern))
            Dim t = File.GetLastWriteTime(f)
            If t > last Then last = t
        Next
        Return last
    End Function
#End Region

#Region "File"
    Public Function FileExists(path As String) As Boolean
        Return File.Exists(path)
    End Function

    Public Function GetFileLastModify(path As String) As DateTime
        Return File.GetLastWriteTime(path)
    End Function

    ''' <summary>
    ''' True when the file is gone afterwards, also when there was none.
    ''' </summary>
    Public Function DeleteFile(path As String) As Boolean
        Try
            If File.Exists(path) Then File.Delete(path)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function RenameFile(oldPath As String, newPath As String) As Boolean
        Try
            File.Move(oldPath, newPath)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub SaveTextFile(path As String, text As String)
        Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path))
        File.WriteAllText(path, text)
    End Sub

    ''' <summary>
    ''' Downloads url to path on a background thread; callback gets True when the file arrived.
    ''' </summary>
    Public Sub DownloadFile(url As String, path As String, callback As Action(Of Boolean), Optional flag As Object = Nothing)
        general.generalFunc.BGFunc(Of String, Boolean)(
            Function(arg As String)
                Try
                    Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path))
                    Using c As New Net.WebClient
                        c.DownloadFile(arg, path)
                    End Using
                    Return True
                Catch ex As Exception
                    DeleteFile(path)
                    Return False
                End Try
            End Function, callback, url, flag)
    End Sub
#End Region

#Region "XML"
    ''' <summary>
    ''' The object kept in the XML file, Nothing when the file is missing or unreadable.
    ''' </summary>
    Public Function LoadXMLFile(Of T)(path As String) As T
        Try
            Using s = File.OpenRead(path)
                Return CType(New Xml.Serialization.XmlSerializer(GetType(T)).Deserialize(s), T)
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Writes value as XML to a side file, then puts it in place, so a failed write leaves the old
    ''' file whole.
    ''' </summary>
    Public Function SaveXMLFile(Of T)(path As String, value As T) As Boolean
        Try
            Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path))
            Dim tmp = path & ".tmp"
            Using s = File.Create(tmp)
                Dim xs As New Xml.Serialization.XmlSerializer(GetType(T))
                xs.Serialize(s, value)
            End Using
            If File.Exists(path) Then File.Delete(path)
            File.Move(tmp, path)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function Serialize(Of T)(value As T) As String
        Using w As New StringWriter
            Dim xs As New Xml.Serialization.XmlSerializer(GetType(T))
            xs.Serialize(w, value)
            Return w.ToString
        End Using
    End Function

    Public Function Deserialize(Of T)(data As String) As T
        Using r As New StringReader(data)
            Return CType(New Xml.Serialization.XmlSerializer(GetType(T)).Deserialize(r), T)
        End Using
    End Function
#End Region

End Module
End Namespace
