' Entry point the host loads through plugin.IPlugin: it reports a fixed name, title, description
' and icon, and on Invoke shows the plugin manager form modally over an overlay of the host
' window.
Imports plugin
Imports gen.general
Imports dlg

Public Class main
    Implements plugin.IPlugin


    Public ReadOnly Property Description As String Implements plugin.IPlugin.Description
        Get
            Return "Add, Remove or Update Plugin"
        End Get
    End Property

    Public ReadOnly Property Icon As System.Drawing.Bitmap Implements plugin.IPlugin.Icon
        Get
            Return My.Resources.icon
        End Get
    End Property

    Public Sub Invoke(currentuser As String, sender As Object, mainapps As System.Windows.Forms.Form, onclose As Action) Implements plugin.IPlugin.Invoke
        Dim form As New frmMain
        dialog.MAINFORM = mainapps

        Dim overlay As Windows.Forms.Form = generalFunc.OverlayForm(mainapps)
        ' ShowDialog blocks until frmMain closes, so the form and the overlay are disposed only
        ' afterwards, and onclose runs last, once both are gone.
        form.ShowDialog()
        form.Dispose()
        overlay.Dispose()
        onclose.Invoke()
    End Sub

    Public ReadOnly Property Title As String Implements plugin.IPlugin.Title
        Get
            Return "Manage Plugin"
        End Get
    End Property

    Public ReadOnly Property Name As String Implements plugin.IPlugin.Name
        Get
            Return "pluginmanager"
        End Get
    End Property
End Class
