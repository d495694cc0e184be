#Region "Imports Statements"

Imports System.IO

#End Region

Namespace ScheduleManager
Module ScheduleManagerFunc

    Private SCHEDULEPATH As String = gen.general.generalFunc.UserAppDataDir() & "\data\schedule\"

    Sub Create(startdate As Date, email As String, scheduleid As String, sessionid As String)
        gen.general.generalFunc.BGFunc(Function(arg)
                                           Delete(arg.email, arg.scheduleid, arg.sessionid, Sub(result)
                                                                                                gen.IO.ioFunc.CreateDirectory(arg.SCHEDULEPATH & arg.startdate.Ticks)
                                                                                                gen.IO.ioFunc.SaveTextFile(arg.SCHEDULEPATH & arg.startdate.Ticks & "\" & arg.email & " " & arg.scheduleid & If(arg.sessionid IsNot Nothing, " " & arg.sessionid, "") & ".queue", "")
                                                                                            End Sub)
                                           Return True
                                       End Function,
                Sub(r)
                End Sub,
                New With {SCHEDULEPATH, email, scheduleid, sessionid, startdate}, False)
    End Sub

    Sub Delete(email As String, scheduleid As String, sessionid As String)
        Delete(email, scheduleid, sessionid, Sub(result)
                                             End Sub)
    End Sub

    Sub Delete(email As String, scheduleid As String, sessionid As String, callback As Action(Of Boolean))
        gen.general.generalFunc.BGFunc(
                Function(arg)
                    Dim files = gen.IO.ioFunc.GetDirectoryFileName(arg.SCHEDULEPATH, "queue", arg.key & ".queue", IO.SearchOption.AllDirectories, True)
                    If files IsNot Nothing AndAlso files.Count > 0 Then
                        For Each i In files
                            Dim file = New IO.FileInfo(i)
                            If file.Directory.GetFiles.Count = 1 Then
                                file.Directory.Delete(True)
                            Else
                                file.Delete()
                            End If
                        Next
                    End If
                    Return True
                End Function,
                Sub(result)
                    callback.Invoke(result)
                End Sub, New With {SCHEDULEPATH, .key = email & " " & scheduleid & If(sessionid IsNot Nothing, " " & sessionid, "*")},
                False)
    End Sub
End Module
End Namespace
