''' <summary>
''' Imported by the user form; it holds no member yet.
''' </summary>
Public NotInheritable Class singleton

End Class
