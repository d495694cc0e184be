Imports System.Runtime.InteropServices
Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Copies every change in network availability into the shared flag. Startup sets the same
        ''' flag from the state at launch, so between them the flag follows connectivity for the
        ''' whole run.
        ''' </summary>
        Private Sub MyApplication_NetworkAvailabilityChanged(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged
            gen.general.generalFunc.NETWORKAVAIABLE = e.IsNetworkAvailable
        End Sub

        ''' <summary>
        ''' Named mutex that allows only one running instance. Startup assigns it and tries to take
        ''' ownership, and Shutdown releases it.
        ''' </summary>
        Private mutex As Threading.Mutex

        ''' <summary>
        ''' Declares the Windows API that registers a command line to relaunch the process after a
        ''' crash or system restart. The string and integer flags are passed straight through to the
        ''' native call.
        ''' </summary>
        <DllImport("kernel32.dll", EntryPoint:="RegisterApplicationRestart", CharSet:=CharSet.Auto)>
        Public Shared Function RegisterApplicationRestart(ByVal pszCommandline As String, ByVal dwFlags As Integer) As UInteger
        End Function

        ''' <summary>
        ''' Only the thread whose WaitOne succeeded owns a mutex, so the release has to happen on
        ''' that same thread. It also relies on startup having assigned the field and taken
        ''' ownership.
        ''' </summary>
        Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
            mutex.ReleaseMutex()
        End Sub

        ''' <summary>
        ''' Steps run in a fixed order. First the single-instance check, then initialisation and
        ''' logging. Next a pending installer may be launched, the data folder is migrated, and a
        ''' product key is obtained. Only after all of that do the schedule module and the
        ''' background jobs start. The installer check comes first so an update can take over before
        ''' any data is moved or any key is requested.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Const Id As String = "{fed3108f-015c-4d18-a10a-2959cbf46503}"
            ' The "Global\" prefix makes the mutex visible across every session on the machine,
            ' not just the current one. initiallyOwned is False, so ownership is taken only by the
            ' WaitOne below.
            mutex = New Threading.Mutex(False, "Global\" + Id)
            GC.KeepAlive(mutex)

            ' WaitOne(0) tests without blocking. False means another process holds the mutex, so
            ' this one shows the error and stops at once with End.
            If mutex.WaitOne(0) = False Then
                dlg.dialog.MsgBox("Existing AutoPost already run. You only can run 1 AutoPost in one time.", MsgBoxStyle.Critical)
                End
            End If

            gen.key.keyFunc.InitKeyValue()
            ' Seeds the flag with the state at launch. Later changes arrive through the
            ' NetworkAvailabilityChanged handler.
            gen.general.generalFunc.NETWORKAVAIABLE = My.Computer.Network.IsAvailable
            gen.general.generalFunc.WriteLog("MyApplication_Startup", EventLogEntryType.Information)

            ' Decides whether startup goes on to normal operation. It is set to False only in the
            ' update branch and before the key prompt, and it becomes True again once a product
            ' key is stored or already present.
            Dim newInstance As Boolean = True
            If gen.setting.settingFunc.AutoUpdate = True Then
                Dim d_update_dir As String = gen.general.generalFunc.UserAppDataDir() & "\update"
                Dim d_download_dir As String = gen.general.generalFunc.UserAppDataDir() & "\download"
                ' The download folder is removed on every start while auto update is on, so
                ' anything left from an earlier run is dropped.
                gen.IO.ioFunc.DeleteDirectory(d_download_dir)
                If gen.IO.ioFunc.DirectoryExists(d_update_dir) Then
                    If gen.IO.ioFunc.GetDirectoryFileCount(d_update_dir, "exe") > 0 Then
                        ' Only the first .exe found is considered; any other installers in the
                        ' folder are ignored.
                        Dim s_update_apps As String = gen.IO.ioFunc.GetDirectoryFileName(d_update_dir, "exe").FirstOrDefault
                        If s_update_apps Is Nothing = False Then
                            Try
                                Dim fv = FileVersionInfo.GetVersionInfo(s_update_apps)
                                ' The installer runs only if its product version converts to a
                                ' larger number than the running version. An equal or older
                                ' installer leads to the whole update folder being deleted, so it
                                ' is not checked again on the next start.
                                If gen.general.generalFunc.VersionToNumber(fv.ProductVersion) > gen.general.generalFunc.VersionToNumber(gen.general.generalFunc.ApplicationVersion()) Then
                                    'shutdown work module
                                    If gen.general.generalFunc.IsWorkModuleRun() = True Then
                                        ' Writes an empty marker file. Only its presence matters,
                                        ' since nothing is written into it. The data migration
                                        ' below writes and deletes the same marker.
                                        gen.IO.ioFunc.SaveTextFile(gen.general.generalFunc.UserAppDataDir() + "\schedule_stop.dat", "")
                                        gen.general.generalFunc.WriteLog("MyApplication_Startup", "Stop schedule module for update", EventLogEntryType.Information)
                                    End If

                                    'install new update
                                    If gen.general.generalFunc.IsWinXP() = True Then
                                        ' On XP the installer is started with no arguments, so it
                                        ' runs interactively. Elsewhere it gets /SILENT. In both
                                        ' branches End exits this process straight away, leaving
                                        ' the installer to run on its own.
                                        gen.general.generalFunc.ProcessStart(s_update_apps)
                                        End
                                    Else
                                        gen.general.generalFunc.ProcessStart(s_update_apps, "/SILENT")
                                        End
                                    End If

                                    newInstance = False
                                Else
                                    gen.IO.ioFunc.DeleteDirectory(d_update_dir)
                                End If
                            Catch ex As Exception
                                ' Any exception, whether from reading the version info or from
                                ' starting the installer, discards the update folder. Startup then
                                ' carries on as a normal launch.
                                gen.IO.ioFunc.DeleteDirectory(d_update_dir)
                            End Try
                        Else
                            gen.IO.ioFunc.DeleteDirectory(d_update_dir)
                        End If
                    Else
                        gen.IO.ioFunc.DeleteDirectory(d_update_dir)
                    End If
                End If
            End If

            If newInstance = True Then
                newInstance = False

                ' Moves a data folder found beside the executable into the user's app data folder.
                ' If the user already has one, the copy in the application folder goes to
                ' data_autobackup instead. Example: app data present, user data present, no
                ' backup, so it is moved to data_autobackup. On a later start with the backup in
                ' place, the app copy is deleted.
                If gen.IO.ioFunc.DirectoryExists(gen.general.generalFunc.ApplicationDir() + "\data\") = True Then
                    Dim workmodule_runned As Boolean = False
                    ' The work module is paused with the marker file while folders move.
                    ' workmodule_runned remembers that this code created the marker, so only then
                    ' is it removed afterwards.
                    If gen.general.generalFunc.IsWorkModuleRun() = True Then
                        workmodule_runned = True
                        gen.IO.ioFunc.SaveTextFile(gen.general.generalFunc.UserAppDataDir() + "\schedule_stop.dat", "")
                    End If

                    If gen.IO.ioFunc.DirectoryExists(gen.general.generalFunc.UserAppDataDir() + "\data\") = True Then
                        If gen.IO.ioFunc.DirectoryExists(gen.general.generalFunc.ApplicationDir() + "\data_autobackup\") = True Then
                            gen.IO.ioFunc.DeleteDirectory(gen.general.generalFunc.ApplicationDir() + "\data\")
                        Else
                            gen.IO.ioFunc.MoveFolder(gen.general.generalFunc.ApplicationDir() + "\data\",
                                                  gen.general.generalFunc.ApplicationDir() + "\data_autobackup\", True)
                        End If
                    Else
                        gen.IO.ioFunc.MoveFolder(gen.general.generalFunc.ApplicationDir() + "\data\",
                                              gen.general.generalFunc.UserAppDataDir() + "\data\", True)
                    End If

                    If workmodule_runned = True Then
                        gen.IO.ioFunc.DeleteFile(gen.general.generalFunc.UserAppDataDir() + "\schedule_stop.dat")
                    End If
                End If

                ' Loops until a product key exists or the prompt is cancelled. A stored key ends
                ' the loop with newInstance True. Cancelling, where InputBox returns Nothing,
                ' reaches Exit While with newInstance still False, so the application ends. An
                ' invalid key, a failed info lookup or a "No" answer shows the prompt again.
                While True
                    If gen.setting.settingFunc.ProductKey IsNot Nothing Then
                        newInstance = True
                        Exit While
                    End If

                    Dim pKey = dlg.dialog.InputBox(Of String)("Product Key")
                    If pKey Is Nothing = False Then
                        ' The key is trimmed before validation, so the stored key never has
                        ' surrounding spaces.
                        pKey = Trim(pKey)
                        Dim guestWS As New main.service_guest.guestSoapClient
                        If guestWS.ValidateProductKey(pKey) = True Then
                            Dim pKeyInfo = guestWS.ProductKeyInfo(pKey)
                            If pKeyInfo Is Nothing = False Then
                                ' Agent keys need confirmation through an HTML-formatted message
                                ' showing the fee and the agent's contact details. Non-agent keys
                                ' are stored without asking.
                                If pKeyInfo.isagent = True Then
                                    Dim s_msg As String = ""
                                    s_msg += "Product Key : <b>" & Trim(pKey) & "</b><br/>" & vbNewLine
                                    ' For fixmonthly keys the price is shown as the monthly fee.
                                    ' Otherwise it applies only to the first month, and a fixed
                                    ' next-month fee line is added.
                                    If pKeyInfo.fixmonthly = True Then
                                        ' The normal price appears struck through only when
                                        ' beforediscount is strictly greater than price. Example:
                                        ' price 1234.5 and beforediscount 1500 give "1,234.50"
                                        ' followed by a red struck "1,500.00". Equal values show
                                        ' the price alone.
                                        If pKeyInfo.beforediscount > pKeyInfo.price Then
                                            s_msg += "Monthly Fee : <b>" & pKeyInfo.currency & " " & Format(pKeyInfo.price, "#,##0.00") & "</b>* <s style='color:red'>Normal Price " & pKeyInfo.currency & " " & Format(pKeyInfo.beforediscount, "#,##0.00") & "</s><br/>" & vbNewLine
                                        Else
                                            s_msg += "Monthly Fee : <b>" & pKeyInfo.currency & " " & Format(pKeyInfo.price, "#,##0.00") & "</b>*<br/>" & vbNewLine
                                        End If

                                        s_msg += "<br/>" & vbNewLine
                                    Else
                                        If pKeyInfo.beforediscount > pKeyInfo.price Then
                                            s_msg += "First Month Fee : <b>" & pKeyInfo.currency & " " & Format(pKeyInfo.price, "#,##0.00") & "</b>* <s style='color:red'>Normal Price " & pKeyInfo.currency & " " & Format(pKeyInfo.beforediscount, "#,##0.00") & "</s><br/>" & vbNewLine
                                        Else
                                            s_msg += "First Month Fee : <b>" & pKeyInfo.currency & " " & Format(pKeyInfo.price, "#,##0.00") & "</b>*<br/>" & vbNewLine
                                        End If

                                        s_msg += "Next Month Fee : <b>MYR 10.00</b>*<br/>" & vbNewLine

                                        s_msg += "<br/>" & vbNewLine
                                    End If

                                    s_msg += "<b>Agent Information</b><br/>" & vbNewLine
                                    s_msg += "Name : <b>" & pKeyInfo.name & "</b><br/>" & vbNewLine
                                    s_msg += "Contact : <b>" & pKeyInfo.contactno & "</b><br/>" & vbNewLine
                                    s_msg += "Email : <b><a href='mailto:" & pKeyInfo.contactemail & "' target='_blank'>" & pKeyInfo.contactemail & "</a></b><br/>" & vbNewLine
                                    s_msg += "Facebook : <b><a href='http://www.facebook.com/" & pKeyInfo.fbid & "' target='_blank'>View Facebook</a></b><br/>" & vbNewLine

                                    s_msg += "<br/>" & vbNewLine
                                    s_msg += "Are you sure to use this product key?<br/>" & vbNewLine
                                    s_msg += "<small>* T&C Apply</small><br/>" & vbNewLine
                                    s_msg += "<br/>" & vbNewLine
                                    ' Yes stores the key and allows startup to continue. No uses
                                    ' Continue While to show the key prompt again.
                                    If dlg.dialog.MsgBox(s_msg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = DialogResult.Yes Then
                                        gen.setting.settingFunc.ProductKey = pKey
                                        newInstance = True
                                    Else
                                        Continue While
                                    End If
                                Else
                                    gen.setting.settingFunc.ProductKey = pKey
                                    newInstance = True
                                End If
                            Else
                                dlg.dialog.MsgBox("Fail to load product key information.", MsgBoxStyle.Critical)
                                Continue While
                            End If
                        Else
                            dlg.dialog.MsgBox("Invalid product key.", MsgBoxStyle.Critical)
                            Continue While
                        End If
                    End If

                    ' Reached either after a key was stored, with newInstance True, or after the
                    ' prompt was cancelled, with newInstance False.
                    Exit While
                End While
            End If

            If newInstance = True Then
                gen.general.generalFunc.BGFunc(Function(ByVal arg As Object) As Boolean
                                                   ' Collects files matching *.del in the user data
                                                   ' folder and all its subdirectories, then deletes
                                                   ' each one in the background.
                                                   Dim deleteLs = gen.IO.ioFunc.GetDirectoryFileName(gen.general.generalFunc.UserAppDataDir() & "\data\", "del", "*.del", IO.SearchOption.AllDirectories, True)
                                                   If deleteLs IsNot Nothing AndAlso deleteLs.Count > 0 Then
                                                       For Each d In deleteLs
                                                           gen.IO.ioFunc.DeleteFile(d)
                                                       Next
                                                   End If

                                                   Return True
                                               End Function)

                gen.general.generalFunc.BGFunc(Function(ByVal arg As Object) As Boolean
                                                   ' Writes a Run entry under LocalMachine so Windows
                                                   ' launches work.exe at logon. The path is wrapped in
                                                   ' quotes so spaces in the install folder do not
                                                   ' break the command.
                                                   Dim key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                                                   key.SetValue("AutoPost Schedule", """" & gen.general.generalFunc.ApplicationDir() & "\work.exe""", Microsoft.Win32.RegistryValueKind.String)
                                                   key.Close()

                                                   Return True
                                               End Function)


                ' If the schedule module is not running, work.exe is started and any failure is
                ' logged rather than thrown. If it is already running, the code waits until the
                ' queue is idle and then writes schedule_restart.dat to request a restart.
                If gen.setting.settingFunc.StartScheduleModuleOnStartUp = True Then
                    gen.general.generalFunc.IsWorkModuleRun(
                        Sub(isrun As Boolean)
                            If isrun = False Then
                                Try
                                    gen.general.generalFunc.ProcessStart(gen.general.generalFunc.ApplicationDir + "\work.exe")
                                    gen.general.generalFunc.WriteLog("MyApplication_Startup", "Start schedule module", EventLogEntryType.SuccessAudit)
                                Catch ex As Exception
                                    gen.general.generalFunc.WriteLog("MyApplication_Startup",
                                                             New gen.general.generalFunc.WriteLogArg("Title", "Cannot start schedule module"),
                                                             New gen.general.generalFunc.WriteLogArg("Error", ex.ToString), EventLogEntryType.Error)
                                End Try
                            Else
                                gen.general.generalFunc.WriteLog("MyApplication_Startup", "Wait running schedule before restarting", EventLogEntryType.SuccessAudit)
                                gen.general.generalFunc.DoUntilTimer(
                                    Function() As Boolean
                                        ' A missing queue folder counts as idle, the same as one
                                        ' holding zero .run files.
                                        If gen.IO.ioFunc.DirectoryExists(gen.general.generalFunc.UserAppDataDir() + "\data\queue\") = True Then
                                            If gen.IO.ioFunc.GetDirectoryFileCount(gen.general.generalFunc.UserAppDataDir() + "\data\queue\", "run") = 0 Then
                                                Return True
                                            Else
                                                Return False
                                            End If
                                        Else
                                            Return True
                                        End If
                                    End Function,
                                    Sub()
                                        ' Runs only after the condition above has returned True.
                                        ' The marker is empty, so only its presence matters.
                                        gen.IO.ioFunc.SaveTextFile(gen.general.generalFunc.UserAppDataDir() + "\schedule_restart.dat", "")
                                        gen.general.generalFunc.WriteLog("MyApplication_Startup", "Restart schedule module", EventLogEntryType.Information)
                                    End Sub, 1000)
                            End If
                        End Sub)
                End If

                gen.general.generalFunc.BGFunc(Function(ByVal arg As Object) As Boolean
                                                   Dim prb As New db.db_problemtarget.collection
                                                   ' One-time reset of the stored problem targets. A
                                                   ' stored version of 1 triggers DeleteAll and records
                                                   ' 2, so later starts skip the wipe and only add new
                                                   ' items.
                                                   If gen.setting.settingFunc.ProblemTargetVersion < 2 Then
                                                       prb.DeleteAll(True)
                                                       gen.setting.settingFunc.ProblemTargetVersion = 2
                                                   End If

                                                   Dim guestWS As New main.service_guest.guestSoapClient
                                                   Dim ls = guestWS.GetProblemTarget
                                                   ' The service client is closed right after the
                                                   ' fetch, before the local save loop.
                                                   guestWS.Close()
                                                   If ls IsNot Nothing AndAlso ls.Count > 0 Then
                                                       For Each item In ls
                                                           ' Items that already exist are skipped, so repeated
                                                           ' starts never duplicate stored entries.
                                                           If prb.IsExists(item) = False Then
                                                               prb.SaveFile(New db.db_problemtarget.item(item), False, True)
                                                           End If
                                                       Next
                                                   End If

                                                   Return True
                                               End Function)
            Else
                End
            End If
        End Sub

        ''' <summary>
        ''' While UTTCAP is False, an unhandled exception is logged with its message and full text,
        ''' and ExitApplication is cleared so the application keeps running. When UTTCAP is True,
        ''' ExitApplication keeps its default and the application exits.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            If gen.setting.settingFunc.UTTCAP = False Then
                e.ExitApplication = False
                If e.Exception Is Nothing = False Then
                    gen.general.generalFunc.WriteLog("autopost.UnhandledException",
                                             New gen.general.generalFunc.WriteLogArg("Message", e.Exception.Message),
                                             New gen.general.generalFunc.WriteLogArg("Details", e.Exception.ToString),
                                             EventLogEntryType.Error)
                End If
            End If
        End Sub

    End Class

End Namespace
