' Stands in for the schedule module work.exe, which the program starts (generalFunc.ProcessStart),
' finds running (generalFunc.IsWorkModuleRun) and talks to through files in its data folder
' (generalFunc.UserAppDataDir). It posts nothing: each scan takes the queue files that
' ScheduleManagerFunc writes (data\schedule\<start date ticks>\<email> <scheduleid>[ <sessionid>].queue)
' whose start date is due, marks the work with schedule_work.dat and data\queue\<name>.run while it
' handles one, and removes the queue file. schedule_restart.dat begins the scan anew and
' schedule_stop.dat ends the module; each is removed once seen.
Imports gen.general.generalFunc
Imports gen.IO.ioFunc

Module workFunc

    Private STOPFILE As String = UserAppDataDir() & "\schedule_stop.dat"
    Private RESTARTFILE As String = UserAppDataDir() & "\schedule_restart.dat"
    Private WORKFILE As String = UserAppDataDir() & "\schedule_work.dat"
    Private SCHEDULEPATH As String = UserAppDataDir() & "\data\schedule\"
    Private QUEUEPATH As String = UserAppDataDir() & "\data\queue\"

    Sub Main()
        WriteLog("work.Main", "Start schedule module", EventLogEntryType.Information)
        Do Until FileExists(STOPFILE)
            If FileExists(RESTARTFILE) Then
                DeleteFile(RESTARTFILE)
                WriteLog("work.Main", "Restart schedule module", EventLogEntryType.Information)
            End If
            Scan()
            Threading.Thread.Sleep(1000)
        Loop
        DeleteFile(STOPFILE)
        WriteLog("work.Main", "Stop schedule module", EventLogEntryType.Information)
    End Sub

    ''' <summary>
    ''' Handles the due queue files, oldest start date first, until a stop or restart is asked for.
    ''' </summary>
    Private Sub Scan()
        For Each folder In GetDirectoryFolderName(SCHEDULEPATH, Nothing, IO.SearchOption.TopDirectoryOnly).OrderBy(Function(f) f.PadLeft(19, "0"c))
            Dim ticks As Long
            If Not Long.TryParse(folder, ticks) OrElse ticks > Now.Ticks Then Continue For
            For Each file In GetDirectoryFileName(SCHEDULEPATH & folder, "queue", Nothing, IO.SearchOption.TopDirectoryOnly, True)
                If FileExists(STOPFILE) OrElse FileExists(RESTARTFILE) Then Exit Sub
                Dim runfile As String = QUEUEPATH & IO.Path.GetFileNameWithoutExtension(file) & ".run"
                SaveTextFile(WORKFILE, "")
                SaveTextFile(runfile, "")
                WriteLog("work.Scan", "Schedule " & IO.Path.GetFileNameWithoutExtension(file), EventLogEntryType.Information)
                DeleteFile(file)
                DeleteFile(runfile)
                DeleteFile(WORKFILE)
            Next
            If GetDirectoryFileCount(SCHEDULEPATH & folder, "queue") = 0 Then DeleteDirectory(SCHEDULEPATH & folder)
        Next
    End Sub
End Module
