Imports gen.general
Imports dlg

''' <summary>
''' The plug-in the program's Plugins screen finds in plugin\dbmanager.dll. It opens frmMain for
''' the current user over the host window, and restarts the program when frmMain answers Yes.
''' </summary>
Public Class main
    Implements plugin.IPlugin

    Public ReadOnly Property Description As String Implements plugin.IPlugin.Description
        Get
            Return "Export, Import or Clear database"
        End Get
    End Property

    Public ReadOnly Property Icon As System.Drawing.Bitmap Implements plugin.IPlugin.Icon
        Get
            Return My.Resources.folder_database
        End Get
    End Property

    Public Sub Invoke(currentuser As String, sender As Object, mainapps As System.Windows.Forms.Form, onclose As Action) Implements plugin.IPlugin.Invoke
        Dim form As New frmMain
        form.currentuser = currentuser
        dialog.MAINFORM = mainapps

        Dim overlay As Windows.Forms.Form = generalFunc.OverlayForm(mainapps)
        Dim res As DialogResult = form.ShowDialog()
        form.Dispose()
        overlay.Dispose()
        onclose.Invoke()
        If res = DialogResult.Yes Then Application.Restart()
    End Sub

    Public ReadOnly Property Title As String Implements plugin.IPlugin.Title
        Get
            Return "Database Manager"
        End Get
    End Property

    Public ReadOnly Property Name As String Implements plugin.IPlugin.Name
        Get
            Return "dbmanager"
        End Get
    End Property
End Class
