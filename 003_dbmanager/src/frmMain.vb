' Backs up, restores and wipes the AutoPost data kept under the user's application data folder.
' Each button handler builds its argument, brings the loading panel to the front, and passes
' BGFunc a worker function and a completion handler. The completion handler brings the editor
' panel back and shows a notification. Export and import copy folders between the data directory
' and a chosen folder. Clear all deletes the whole application data directory, but only after a
' web service confirms the user is an agent.
Imports dlg.dialog
Imports gen.general
Imports gen.IO

Public Class frmMain

    ''' <summary>
    ''' Identity sent to the service's IsAgent check in ClearAll. Nothing in this form assigns it.
    ''' </summary>
    Public currentuser As String

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' The restart panel is made visible only after a successful import or clear all. Yes
        ' therefore tells the caller the stored data changed, and No that it did not.
        If pnl_restart.Visible Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.No
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Routes the Close event of frmBG through btnClose, so the same restart-based dialog result is
    ''' returned.
    ''' </summary>
    Private Sub frmBG_Close(sender As Object, e As EventArgs) Handles frmBG.Close
        btnClose.PerformClick()
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        If fbd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            pnlLoading.BringToFront()
            ' The target is a new folder inside the chosen one, named AutoPost_DB_ plus a 14-digit
            ' timestamp down to the second, so repeated exports normally land in separate folders.
            BGFunc(AddressOf ExportDB, AddressOf ExportComplete,
                   New ExportImportData(fbd.SelectedPath & "\AutoPost_DB_" & Format(Now, "yyyyMMddHHmmss"), chkExport_Replace.Checked, chkExport_Clear.Checked), False)
        End If
    End Sub

    ''' <summary>
    ''' Carries the folder, overwrite flag and clear flag from a button handler to ExportDB or
    ''' ImportDB as a single argument.
    ''' </summary>
    Private Class ExportImportData
        Public location As String
        Public overwrite As Boolean
        Public clear As Boolean
        Public Sub New()

        End Sub
        Public Sub New(ByVal _location As String, ByVal _overwrite As Boolean, ByVal _clear As Boolean)
            location = _location
            overwrite = _overwrite
            clear = _clear
        End Sub
    End Class

    ''' <summary>
    ''' Copies the schedule folder, then each registered user's folder, from the data directory into
    ''' the export location. When no user list is stored, nothing is copied, yet the export is still
    ''' logged and reported as successful.
    ''' </summary>
    Private Function ExportDB(ByVal arg As ExportImportData) As Boolean
        Try

            Dim tmp As List(Of String) = GetUserList()

            If Not tmp Is Nothing AndAlso tmp.Count > 0 Then
                gen.IO.ioFunc.CopyFolder(UserAppDataDir() & "\data\schedule\", arg.location & "\data\schedule\", arg.overwrite)
                For Each item In tmp
                    gen.IO.ioFunc.CopyFolder(UserAppDataDir() & "\data\" & item & "\", arg.location & "\data\" & item & "\", arg.overwrite)
                Next
                ' Deletion runs only after every copy has finished, so an exception during copying
                ' leaves local data in place. The schedule folder is never deleted here.
                If arg.clear Then
                    For Each item In tmp
                        gen.IO.ioFunc.DeleteDirectory(UserAppDataDir() & "\data\" & item & "\")
                    Next
                End If
            End If

            WriteLog("dbmanager.btnExport_Click", "Complete export to <b>" & arg.location & "</b>", EventLogEntryType.SuccessAudit)

            Return True
        Catch ex As Exception
            ' Any exception from copying or deleting ends in False, which ExportComplete shows as
            ' a failure notice.
            WriteLog("dbmanager.btnExport_Click", New WriteLogArg() {New WriteLogArg("Status", "Fail export to " & arg.location), New WriteLogArg("Error", ex.Message)}, EventLogEntryType.Error)
            Return False
        End Try
    End Function

    Private Sub ExportComplete(ByVal result As Boolean)
        pnlEditor.BringToFront()
        If result Then
            noti.Show(noti.ColorStyleType.Alternative, "Export complete", "Current database exported to selected directory", 5000, Nothing, True)
        Else
            noti.Show(noti.ColorStyleType.Error, "Export fail", "Fail to export database. Invalid database.", 5000, Nothing, True)
        End If
    End Sub

    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        If fbd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            pnlLoading.BringToFront()
            BGFunc(AddressOf ImportDB, AddressOf ImportComplete,
                   New ExportImportData(fbd.SelectedPath, chkImport_Replace.Checked, chkImport_Clear.Checked), False)
        End If
    End Sub

    ''' <summary>
    ''' Accepts only a folder whose top level holds exactly one subfolder, named data. Picking an
    ''' AutoPost_DB_ folder made by ExportDB passes. Picking its data folder directly fails, because
    ''' that top level holds the user folders instead.
    ''' </summary>
    Private Shared Function ImportDB(ByVal arg As ExportImportData) As Boolean

        Dim FolderName As List(Of String) = gen.IO.ioFunc.GetDirectoryFolderName(arg.location & "\", Nothing, System.IO.SearchOption.TopDirectoryOnly)

        If Not FolderName Is Nothing AndAlso FolderName.Count = 1 AndAlso FolderName(0) = "data" Then
            'correct
            Dim FolderList As List(Of String) = gen.IO.ioFunc.GetDirectoryFolderName(arg.location & "\data\", Nothing, System.IO.SearchOption.TopDirectoryOnly)

            If Not FolderList Is Nothing AndAlso FolderList.Count > 0 Then

                For Each item In FolderList
                    ' With clear set, each local user folder is deleted before its imported copy
                    ' is written, so it ends up matching the import. Schedule is merged instead,
                    ' subject to the overwrite flag.
                    If item <> "schedule" AndAlso arg.clear Then
                        gen.IO.ioFunc.DeleteDirectory(UserAppDataDir() & "\data\" & item & "\")
                    End If
                    gen.IO.ioFunc.CopyFolder(arg.location & "\data\" & item & "\", UserAppDataDir() & "\data\" & item & "\", arg.overwrite)
                Next

                WriteLog("dbmanager.btnImport_Click", "Complete import from <b>" & arg.location & "</b>", EventLogEntryType.SuccessAudit)

                Return True
            Else
                ' A data folder with no subfolders counts as a failed import, and the log records
                ' what was found.
                WriteLog("dbmanager.btnImport_Click",
                         New WriteLogArg() {
                         New WriteLogArg("Location", arg.location & "\data\"),
                         New WriteLogArg("Folder Count", If(FolderList Is Nothing, 0, FolderList.Count)),
                         New WriteLogArg("First Folder", If(Not FolderList Is Nothing AndAlso FolderList.Count > 0, FolderList(0), "No Folder"))},
                         EventLogEntryType.Error)

                Return False
            End If
        Else
            'incorrect
            WriteLog("dbmanager.btnImport_Click",
                     New WriteLogArg() {
                     New WriteLogArg("Location", arg.location),
                     New WriteLogArg("Folder Count", If(FolderName Is Nothing, 0, FolderName.Count)),
                     New WriteLogArg("First Folder", If(Not FolderName Is Nothing AndAlso FolderName.Count > 0, FolderName(0), "No Folder"))},
                     EventLogEntryType.Error)

            Return False
        End If
    End Function

    Private Sub ImportComplete(ByVal result As Boolean)
        pnlEditor.BringToFront()
        If result Then
            noti.Show(noti.ColorStyleType.Alternative, "Import complete", "Current database imported to selected directory", 5000, Nothing, True)
            ' Showing the restart panel makes btnClose return Yes when the form closes.
            pnl_restart.Visible = True
            lbl_restart.Visible = True
        Else
            noti.Show(noti.ColorStyleType.Error, "Import fail", "Fail to import database.", 5000, Nothing, True)
        End If
    End Sub

    Private Function GetUserList() As List(Of String)
        ' The registry value holds user names separated by semicolons. When the value is missing,
        ' Nothing is returned and ExportDB skips copying.
        Dim list As String = gen.registry.registryFunc.Read(Of String)("account", "user", Nothing, True)
        If Not list Is Nothing Then
            Dim ListArray As String() = list.Split(";"c)
            If Not ListArray Is Nothing AndAlso ListArray.Count > 0 Then
                Return ListArray.ToList
            End If
        End If
        Return Nothing
    End Function

    Private Sub btnClearAll_Click(sender As Object, e As EventArgs) Handles btnClearAll.Click
        Dim msg As String = "Are you sure to clear all your AutoPost data?"
        Dim stl = MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question
        Dim isDont = False
        Dim res = dlg.dialog.MsgBox(msg, stl, Nothing, Nothing, isDont, Nothing, Nothing, Nothing, Nothing, ctrl.btn.ButtonStyle.DangerButton, ctrl.btn.ButtonStyle.CloseButton, ctrl.btn.ButtonStyle.CloseButton, My.Resources.database_delete1)

        ' Only Yes proceeds. No, Cancel or closing the dialog leave the data untouched.
        If res = Windows.Forms.DialogResult.Yes Then
            pnlLoading.BringToFront()
            BGFunc(AddressOf ClearAll, AddressOf ClearAllComplete, currentuser, 0)
        End If
    End Sub

    ''' <summary>
    ''' Returns a status code that ClearAllComplete maps to a message: 0 means deleted, 1 means
    ''' deletion failed, and 2 means the service reports the user is not an agent.
    ''' </summary>
    Private Shared Function ClearAll(ByVal arg As String) As Integer
        Dim brg = New service_plugin.pluginSoapClient
        Dim agent As Boolean
        Try
            agent = brg.IsAgent(arg)
            brg.Close()
        Catch
            ' Abort releases the client after a failed call. The exception is then rethrown, so no
            ' deletion happens.
            brg.Abort()
            Throw
        End Try
        If agent Then
            ' Deletes the whole application data directory, not just its data subfolder.
            If gen.IO.ioFunc.DeleteDirectory(UserAppDataDir() & "\") Then
                WriteLog("dbmanager.btnClearAll", "Complete clear all database", EventLogEntryType.SuccessAudit)
                Return 0
            Else
                WriteLog("dbmanager.btnClearAll", "Fail clear all database", EventLogEntryType.Error)
                Return 1
            End If
        Else
            WriteLog("dbmanager.btnClearAll", "Cannot clear database, unsupported user role", EventLogEntryType.Error)
            Return 2
        End If
    End Function
    Private Sub ClearAllComplete(ByVal result As Integer)
        pnlEditor.BringToFront()
        ' Codes outside 0 to 2 show no notification, though the editor panel has already been
        ' restored.
        Select Case result
            Case 0
                noti.Show(noti.ColorStyleType.Alternative, "Clear all complete", "Please restart AutoPost", 5000, Nothing, True)
                pnl_restart.Visible = True
                lbl_restart.Visible = True
            Case 1
                noti.Show(noti.ColorStyleType.Error, "Clear all fail", "Fail clear all data. Please try again later.", 5000, Nothing, True)
            Case 2
                noti.Show(noti.ColorStyleType.Error, "Clear all fail", "You must admin or agent to use this function.", 5000, Nothing, True)
        End Select
    End Sub

End Class
