' Keeps a generic collection of _type items, one XML file per key, in a folder per user and per
' class, and caches file times, item data and file lists in memorydb. Each cache key is a prefix
' joined with classname, userid and either the key or the pattern. GetFile reloads a file only
' when its last-modify time differs from the cached one, and GetListOfFile does the same for the
' folder through IsFolderChanged. GetListOfData, GetFileCount and GetFileByViewID all build on
' that file list, and DeleteFile renames an item's file to "del" and drops its cache entries. The
' constructor must run first, because every path and cache key depends on the userid, classname,
' extention and dbpath it sets.
Imports gen.general
Imports gen.IO
Imports gen.memorydb

Partial Public MustInherit Class basecollection(Of _type As baseitem)
    Inherits base
    '================================================================
    'There is no data when userid = "" ->
    '* cache should contain last modify date of folder per userid
    '================================================================
    Private Const FOLDER_MODIFY_DATE As String = "OMD"      'OMD + Class + User + Pattenid
    Private Const FOLDER_ITEM_COUNT As String = "CMD"       'CMD + Class + User + Pattenid
    '================================================================
    'There is no data when userid = "" ->
    '* cache should contain last modify date of file per id per userid
    '================================================================
    Private Const FILE_MODIFY_DATE As String = "IMD"        'IMD + Class + User + id 
    '================================================================
    'There is no data when userid = "" ->
    '* cache should contain list of key of file per userid
    '================================================================
    Private Const LIST_OF_FILEID As String = "LOF"          'LOF + Class + User + Pattenid
    '================================================================
    'There is no data when userid = "" ->
    '* cache should contain last modify date of file per id per userid
    'Data is stored in cache while WriteFile & Load file is call
    '================================================================
    Private Const FILEDATA As String = "FDT"                'FDT + Class + User + id
    ''' <summary>
    ''' Joined into the folder path and into every cache key; an empty string leaves the user folder
    ''' out, so that data is shared across users.
    ''' </summary>
    Public userid As String             'user account information file
    ''' <summary>
    ''' Starts as a relative folder name. The constructor replaces it with a full path ending in a
    ''' backslash, so file names are built by plain concatenation of dbpath, key, "." and extention.
    ''' </summary>
    Public dbpath As String = "data"       'data storage path
    Public classname As String = "unknowtype"            'class type application
    Public extention As String = "xml"              'extention file

    Public Sub New(Optional _userid As String = "Please provide userid on MyBase.New", _
                   Optional _classname As String = Nothing, _
                   Optional _extention As String = "xml")

        Dim defaultuserid = "Please provide userid on MyBase.New"

        ' Both the default placeholder text and Nothing are rejected, so derived classes must pass
        ' a userid explicitly; an empty string is still accepted.
        If (_userid = defaultuserid) Or (_userid Is Nothing) Then
            Throw New Exception("BaseCollection : Please provide userid on MyBase.New.")
        End If
        userid = _userid
        ' "del" is reserved because DeleteFile marks removed items by renaming them to that
        ' extension.
        If _extention = "del" Then Throw New Exception("Invalid file extention.")
        extention = _extention
        If _classname Is Nothing Then
            ' By default the full type name of _type is used, so each item type gets its own
            ' folder and its own cache keys.
            classname = GetType(_type).ToString
        Else
            classname = _classname
        End If
        If userid <> "" Then
            Me.dbpath = generalFunc.UserAppDataDir & "\" & dbpath & "\" & userid & "\" & classname & "\"
        Else
            Me.dbpath = generalFunc.UserAppDataDir & "\" & dbpath & "\" & classname & "\"
        End If
    End Sub

    'Generate Last Modify time for that folder
    Private Function IsFolderChanged(Optional sessionname As String = Nothing, Optional patten As String = Nothing) As Boolean
        ' A Nothing patten joins as empty, so the unpatterned call uses the key made of
        ' FOLDER_MODIFY_DATE, classname and userid only.
        If sessionname Is Nothing Then sessionname = FOLDER_MODIFY_DATE & classname & userid & patten
        Dim lastmodifydate = GetDirectoryLastModify(dbpath, extention, patten)
        ' Returns True on the first call for a key and whenever the folder time differs, storing
        ' the new time each time. It returns False only when the time equals the cached one.
        ' Callers rely on that first True to fill the list cache.
        If Not memorydbFunc.IsExists(sessionname) Then
            memorydbFunc.Write(sessionname, lastmodifydate)
        Else
            If memorydbFunc.Read(Of DateTime)(sessionname) = lastmodifydate Then
                Return False
            Else
                memorydbFunc.Write(sessionname, lastmodifydate)
            End If
        End If
        Return True
    End Function

    'Load contents form File to specific vartiable
    Private Function Load(filepath As String, filename As String) As _type
        ' The filename argument is not used; filepath is already the full path.
        Return LoadXMLFile(Of _type)(filepath)
    End Function
    'Save file content to HDD
    Private Function Save(filepath As String, filename As String, class1 As _type) As Boolean
        Return SaveXMLFile(Of _type)(filepath, class1)
    End Function
    Public Function GetFile(key As String, Optional forceread As Boolean = False) As _type
        'Generate filename
        Dim filename = dbpath & key & "." & extention
#Region "Check file Exists - IsFolderChanged"
        ' A missing file returns Nothing and leaves the cache untouched.
        If FileExists(filename) Then
#End Region
#Region "Check Cache - Relate to Key - FILEDATA & FILE_MODIFY_DATE"
            ' A forced read goes straight to disk and neither reads nor updates the cache.
            If forceread Then
                Return Load(filename, key)
            Else
                Dim sessionname = FILE_MODIFY_DATE & classname & userid & key
                Dim vardata = FILEDATA & classname & userid & key
                Dim lastmodifydate = GetFileLastModify(filename)
                'Condition : free file - need load new
                If Not memorydbFunc.IsExists(sessionname) Then 'Create sessioname with sessionid = file last modify id
                    memorydbFunc.Write(sessionname, lastmodifydate)
                    memorydbFunc.Write(vardata, Load(filename, key))
                    'Condition : file change - need load new
                ElseIf memorydbFunc.Read(Of DateTime)(sessionname) <> lastmodifydate Then
                    memorydbFunc.Write(sessionname, lastmodifydate)
                    memorydbFunc.Write(vardata, Load(filename, key))
                End If
                'Condition : file read
                Return memorydbFunc.Read(Of _type)(vardata)
            End If
#End Region
        Else
            Return Nothing
        End If
    End Function
    Public Function IsExists(key As String) As Boolean
        Dim filename = dbpath & key & "." & extention
        'Validate
        If FileExists(filename) Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function GetListOfFile(Optional patten As String = Nothing) As List(Of String)
        If patten Is Nothing Then
            ' An empty folder returns Nothing without consulting the cached list.
            If GetDirectoryFileCount(dbpath, extention) > 0 Then
                ' The list is re-read from disk only when the folder time changed; otherwise the
                ' cached list is returned.
                If IsFolderChanged() Then
                    Dim filelist = GetDirectoryFileName(dbpath, extention, patten)
                    memorydbFunc.Write(LIST_OF_FILEID & classname & userid, filelist)
                End If
                Return memorydbFunc.Read(Of List(Of String))(LIST_OF_FILEID & classname & userid)
            End If
        Else
            If GetDirectoryFileCount(dbpath, extention) > 0 Then
                ' Each pattern gets its own folder time and list cache, so patterned and
                ' unpatterned lists refresh independently.
                If IsFolderChanged(patten:=patten) Then
                    Dim filelist = GetDirectoryFileName(dbpath, extention, patten)
                    memorydbFunc.Write(LIST_OF_FILEID & classname & userid & patten, filelist)
                End If
                Return memorydbFunc.Read(Of List(Of String))(LIST_OF_FILEID & classname & userid & patten)
            End If
        End If
        Return Nothing
    End Function

#Region "List data"
    Public Function GetListOfData(Optional patten As String = Nothing, Optional limitload As Integer = -1) As List(Of _type)
        Dim flist = GetListOfFile(patten)
        If flist IsNot Nothing AndAlso flist.Count > 0 Then
            ' A limitload of -1 (the default) loads every file.
            If limitload > -1 Then
                If flist.Count <= limitload Then
#Region " -- load full data"
                    ' Keys whose file returns Nothing are dropped from the result.
                    Return (From tmp In flist Let dt = GetFile(tmp, False) Where dt IsNot Nothing Select dt).ToList
#End Region
                Else
#Region " -- load limit file"
                    ' Example: with 10 files and limitload 3, flag is 7, so the loop runs i = 9,
                    ' 8, 7 and returns the last three entries of the list in reverse order.
                    Dim flag = flist.Count - limitload
                    Dim tmp = New List(Of _type)
                    For i = flist.Count - 1 To flag Step -1
                        Dim item = GetFile(flist(i), False)
                        tmp.Add(item)
                    Next
                    Return tmp
#End Region
                End If
            Else
#Region " -- load full data"
                Return (From tmp In flist Let dt = GetFile(tmp, False) Where dt IsNot Nothing Select dt).ToList
#End Region
            End If
        End If
        Return Nothing
    End Function
#End Region

    Public Function GetFileCount(Optional patten As String = Nothing) As Integer
        Dim flist = GetListOfFile(patten)
        If flist IsNot Nothing AndAlso flist.Count > 0 Then
            Return flist.Count
        End If
        ' Both a Nothing list and an empty list count as 0.
        Return 0
    End Function
    Default Public Property File(_key As String) As _type
        Get
            Return GetFile(_key, False)
        End Get
        Set(value As _type)
            ' The key argument is not used here; the value goes to SaveFile with both flags False.
            SaveFile(value, False, False)
        End Set
    End Property

#Region "Select"
    Public Function GetFileByViewID(viewid As String) As _type
        Dim flist = GetListOfFile()
        If flist IsNot Nothing AndAlso flist.Count > 0 Then
            ' Loads every listed file through the cache and returns the first whose viewid
            ' matches, or Nothing.
            Return (From tmp In flist Let dt = GetFile(tmp, False) Where dt IsNot Nothing AndAlso dt.viewid = viewid Select dt).FirstOrDefault
        End If
        Return Nothing
    End Function

#End Region

    Public Overridable Function DeleteFile(key As String) As Boolean
        'Delete file = rename file *.xml to *.del
        Dim oldfilename, newfilename As String
        ' Only an item that currently loads is deleted; this call also refreshes its cache entry.
        Dim dt = GetFile(key, False)
        If dt IsNot Nothing Then
            oldfilename = dbpath & key & "." & extention
            newfilename = dbpath & key & "." & "del"
            ' Any earlier .del file for the same key is removed first so the rename can proceed.
            ' If that removal reports failure, nothing is renamed and the method returns False.
            If ioFunc.DeleteFile(newfilename) Then
#Region "Rename sucessfull"
                If RenameFile(oldfilename, newfilename) Then
                    Dim sessionname = FILE_MODIFY_DATE & classname & userid & key
                    Dim vardata = FILEDATA & classname & userid & key
                    'Remove cache
                    memorydbFunc.Delete(sessionname)
                    memorydbFunc.Delete(vardata)
                    Return True
                End If
#End Region
            End If
        End If
        Return False
    End Function
    Public Sub DeleteAll(Optional force As Boolean = False)
        ' Without force, each listed file is renamed through DeleteFile, leaving .del files
        ' behind. With force, the whole folder is removed, including those files.
        If force = False Then
            Dim filelist = GetListOfFile()
            If filelist IsNot Nothing AndAlso filelist.Count > 0 Then
                For Each s In filelist
                    DeleteFile(s)
                Next
            End If
        Else
            ioFunc.DeleteDirectory(dbpath)
        End If
    End Sub


    Public Function clone(class1 As _type) As _type
        ' Makes a copy through a serialize and deserialize round trip, so the result does not
        ' share object references with class1.
        Dim serialized = ioFunc.Serialize(Of _type)(class1)
        Return ioFunc.Deserialize(Of _type)(serialized)
    End Function

End Class
