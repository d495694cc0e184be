Imports gen.general

Public Class baseitem
    Private id As String = ""
    Public viewid As String = ""
    Public userid As String = ""

    ''' <summary>
    ''' Overridable so a subclass can redirect the key; the base version reads and writes the
    ''' private id, which starts as an empty string until set.
    ''' </summary>
    Public Overridable Property key() As String
        Get
            Return id
        End Get
        Set(value As String)
            id = value
        End Set
    End Property
    ''' <summary>
    ''' Base items report "ID" as the key name, and a subclass overrides this for another name.
    ''' </summary>
    Public Overridable Function keyname() As String
        Return "ID"
    End Function
    ''' <summary>
    ''' The base accepts every item, so any checks come from subclass overrides.
    ''' </summary>
    Public Overridable Function validate() As Boolean
        Return True
    End Function

    Public Overridable Function generate_id() As String
        ' Subclasses change the id by overriding generate_prefix.
        Return generalFunc.GenKeyDate(generate_prefix)
    End Function
    Public Overridable Function generate_viewid() As String
        ' Returns Nothing unless a subclass supplies a view id.
        Return Nothing
    End Function
    ''' <summary>
    ''' The empty default means generate_id hands GenKeyDate an empty prefix.
    ''' </summary>
    Public Overridable Function generate_prefix() As String
        Return ""
    End Function

End Class
