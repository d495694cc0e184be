Namespace Global.plugin
''' <summary>
''' What the program's Plugins screen reads off each type it finds in plugin\*.dll: Name and
''' Title name the button, Icon and Description fill the tips panel, and Invoke runs the plug-in
''' for the current user's email over the main window, calling onclose when it is done.
''' </summary>
Public Interface IPlugin
    ReadOnly Property Name As String
    ReadOnly Property Title As String
    ReadOnly Property Description As String
    ReadOnly Property Icon As System.Drawing.Bitmap
    Sub Invoke(currentuser As String, sender As Object, mainapps As System.Windows.Forms.Form, onclose As Action)
End Interface
End Namespace
