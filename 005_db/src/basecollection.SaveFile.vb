Imports gen.IO
Imports gen.memorydb

Partial Public MustInherit Class basecollection(Of _type As baseitem)

    'Save item to file (key.xml in dbpath) and to cache, return the stored item or Nothing when it fails
    Public Function SaveFile(class1 As _type, Optional newkey As Boolean = False, Optional forcewrite As Boolean = False) As _type
        If Not class1.validate() Then Return Nothing
        ' An item without a key, or saved with newkey, gets one from generate_id.
        If newkey OrElse class1.key Is Nothing OrElse class1.key = "" Then class1.key = class1.generate_id()
        class1.userid = userid
        Dim filename = dbpath & class1.key & "." & extention
        If Not Save(filename, class1.key, class1) Then Return Nothing
        Dim sessionname = FILE_MODIFY_DATE & classname & userid & class1.key
        Dim vardata = FILEDATA & classname & userid & class1.key
        ' A forced write bypasses the cache like a forced read: the cached copy is dropped, so the
        ' next GetFile loads the file again.
        If forcewrite Then
            memorydbFunc.Delete(sessionname)
            memorydbFunc.Delete(vardata)
        Else
            memorydbFunc.Write(sessionname, GetFileLastModify(filename))
            memorydbFunc.Write(vardata, class1)
        End If
        Return class1
    End Function

End Class
