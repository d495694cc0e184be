' Stands in for the schedule module work.exe, which the program starts, watches and stops. It posts
' nothing: it runs until schedule_stop.dat appears in the program's data folder (and removes it),
' and starts again when schedule_restart.dat appears (and removes that). frmMain finds it running
' through generalFunc.IsWorkModuleRun.
Imports gen.general.generalFunc
Imports gen.IO.ioFunc

Module workFunc
    Sub Main()
        Dim stopfile As String = UserAppDataDir() & "\schedule_stop.dat"
        Dim restartfile As String = UserAppDataDir() & "\schedule_restart.dat"
        WriteLog("work.Main", "Start schedule module", EventLogEntryType.Information)
        Do Until FileExists(stopfile)
            If FileExists(restartfile) Then
                DeleteFile(restartfile)
                WriteLog("work.Main", "Restart schedule module", EventLogEntryType.Information)
            End If
            Threading.Thread.Sleep(500)
        Loop
        DeleteFile(stopfile)
        WriteLog("work.Main", "Stop schedule module", EventLogEntryType.Information)
    End Sub
End Module
