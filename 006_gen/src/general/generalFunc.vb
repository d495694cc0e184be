Imports System.Threading

Namespace general
''' <summary>
''' Helpers every part shares: work off the UI thread and timers on it, the event log, folders,
''' names and versions of the running program, date and text formats, and the ListView, TextBox and
''' picture helpers of the forms. Callbacks of the background and timer helpers always run on the
''' UI thread, so they may touch controls.
''' </summary>
Public Module generalFunc

    ''' <summary>
    ''' Set by the application when the network comes and goes. Forms read it before a server call.
    ''' </summary>
    Public NETWORKAVAIABLE As Boolean = True

#Region "Enum"
    ''' <summary>
    ''' Several names stand for one format, as the forms name them.
    ''' </summary>
    Enum DateFormatType
        Simple24Hour
        Days
        ExtendFullNotCurrentYear
        FullNotCurrentYear
        Full
        LongDateTime
        FullDateTime
        ShortDate
        Month_Name
        DateTime
        ddNmmNyyyyNhhNmmNss
    End Enum

    ''' <summary>
    ''' mbasic is the light site, every other name the full site.
    ''' </summary>
    Enum FBurltype
        Normal = 0
        www = 0
        Facebook = 0
        user = 0
        mbasic = 1
    End Enum

    Enum GetListViewItemNameType
        All = 0
        TEXT = 0
        Selected = 1
        SelectedItems = 1
        Tag = 1
    End Enum
#End Region

#Region "Thread"
    ''' <summary>
    ''' Stands for the argument of a BGFunc whose function takes none. Only Nothing is of this type.
    ''' </summary>
    Public NotInheritable Class noarg
        Private Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Runs func(arg) on a background thread, then callback(result) on the UI thread. An exception
    ''' in func is written to the event log and callback gets the default result (Nothing, False, 0).
    ''' flag is kept for the callers and changes nothing.
    ''' </summary>
    Public Sub BGFunc(Of TArg, TResult)(func As Func(Of TArg, TResult), Optional callback As Action(Of TResult) = Nothing, Optional arg As TArg = Nothing, Optional flag As Object = Nothing)
        Dim ui As SynchronizationContext = TryCast(SynchronizationContext.Current, WindowsFormsSynchronizationContext)
        Dim t As New Thread(Sub()
                                Dim result As TResult = Nothing
                                Try
                                    result = func.Invoke(arg)
                                Catch ex As Exception
                                    WriteLog("BGFunc", ex.ToString, EventLogEntryType.Error)
                                End Try
                                If callback IsNot Nothing Then OnUIThread(ui, Sub() callback.Invoke(result))
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
    End Sub

    ''' <summary>
    ''' The form for a function that takes no argument, or whose argument is Nothing.
    ''' </summary>
    Public Sub BGFunc(Of TResult)(func As Func(Of Object, TResult), Optional callback As Action(Of TResult) = Nothing, Optional arg As noarg = Nothing, Optional flag As Object = Nothing)
        BGFunc(Of Object, TResult)(func, callback, Nothing, flag)
    End Sub

    ''' <summary>
    ''' Runs action through the WinForms context caught when the work began; without one, through the
    ''' first open form; without a form, at once.
    ''' </summary>
    Private Sub OnUIThread(ui As SynchronizationContext, action As Action)
        If ui IsNot Nothing Then
            ui.Post(Sub(s) action.Invoke(), Nothing)
        ElseIf Application.OpenForms.Count > 0 AndAlso Application.OpenForms(0).IsHandleCreated Then
            Application.OpenForms(0).BeginInvoke(action)
        Else
            action.Invoke()
        End If
    End Sub

    ''' <summary>
    ''' A WinForms timer that calls tick on the UI thread every interval milliseconds until tick
    ''' returns True. The timer is stopped while tick runs.
    ''' </summary>
    Private Sub RunTimer(tick As Func(Of Boolean), interval As Integer)
        Dim t As New Windows.Forms.Timer With {.Interval = Math.Max(1, interval)}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               If tick.Invoke() Then
                                   t.Dispose()
                               Else
                                   t.Start()
                               End If
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Runs action once, interval milliseconds later, on the UI thread.
    ''' </summary>
    Public Sub FuncTimer(action As Action, interval As Integer)
        RunTimer(Function()
                     action.Invoke()
                     Return True
                 End Function, interval)
    End Sub

    ''' <summary>
    ''' Do loopaction Loop Until condition, one pass per tick, then callback.
    ''' </summary>
    Public Sub DoLoopTimer(loopaction As Action, condition As Func(Of Boolean), callback As Action, interval As Integer)
        RunTimer(Function()
                     loopaction.Invoke()
                     If Not condition.Invoke() Then Return False
                     If callback IsNot Nothing Then callback.Invoke()
                     Return True
                 End Function, interval)
    End Sub

    ''' <summary>
    ''' Checks condition every tick and calls callback once it is True.
    ''' </summary>
    Public Sub DoUntilTimer(condition As Func(Of Boolean), callback As Action, interval As Integer)
        RunTimer(Function()
                     If Not condition.Invoke() Then Return False
                     If callback IsNot Nothing Then callback.Invoke()
                     Return True
                 End Function, interval)
    End Sub

    ''' <summary>
    ''' Calls tick count times, one per interval, then complete.
    ''' </summary>
    Public Sub ForLoopTimer(count As Integer, tick As Action, complete As Action, interval As Integer)
        Dim i As Integer = 0
        RunTimer(Function()
                     If i < count Then
                         i += 1
                         tick.Invoke()
                         If i < count Then Return False
                     End If
                     If complete IsNot Nothing Then complete.Invoke()
                     Return True
                 End Function, interval)
    End Sub

    ''' <summary>
    ''' Calls action(item, index) for one item per interval, then complete.
    ''' </summary>
    Public Sub ForEachTimer(Of T)(items As List(Of T), action As Action(Of T, Integer), complete As Action, interval As Integer)
        Dim i As Integer = 0
        RunTimer(Function()
                     If items IsNot Nothing AndAlso i < items.Count Then
                         action.Invoke(items(i), i)
                         i += 1
                         If i < items.Count Then Return False
                     End If
                     If complete IsNot Nothing Then complete.Invoke()
                     Return True
                 End Function, interval)
    End Sub

    Public Sub ClearMemory()
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
#End Region

#Region "Log"
    ''' <summary>
    ''' One line of a log entry: a caption and its value.
    ''' </summary>
    Public Class WriteLogArg
        Public title As String
        Public value As Object

        Sub New(_title As String, _value As Object)
            title = _title
            value = _value
        End Sub
    End Class

    ''' <summary>
    ''' The event id frmLog reads entries by.
    ''' </summary>
    Private Const LOG_EVENTID As Integer = 10510

    ''' <summary>
    ''' Writes to the Application event log with title as the source, which frmLog shows as the
    ''' title and message as HTML. Nothing is written when the event log is off in setting, and only
    ''' warnings and errors when "keep warning and error log only" is on.
    ''' </summary>
    Public Sub WriteLog(title As String, message As String, type As EventLogEntryType)
        Try
            If Not setting.settingFunc.KeepEventLog Then Return
            If setting.settingFunc.KeepErrorAndWarningLog AndAlso type <> EventLogEntryType.Error AndAlso type <> EventLogEntryType.Warning Then Return
            If Not EventLog.SourceExists(title) Then EventLog.CreateEventSource(title, "Application")
            EventLog.WriteEntry(title, If(message, ""), type, LOG_EVENTID)
        Catch ex As Exception
            ' A log that cannot be written must not stop the work that logs.
        End Try
    End Sub

    Public Sub WriteLog(title As String, type As EventLogEntryType)
        WriteLog(title, "", type)
    End Sub

    Public Sub WriteLog(title As String, args As WriteLogArg(), Optional type As EventLogEntryType = EventLogEntryType.Information)
        Dim html As String = "<ul>"
        If args IsNot Nothing Then
            For Each a In args
                If a IsNot Nothing Then html += "<li>" & a.title & " : <b>" & If(a.value Is Nothing, "", a.value.ToString) & "</b></li>"
            Next
        End If
        WriteLog(title, html & "</ul>", type)
    End Sub

    Public Sub WriteLog(title As String, arg1 As WriteLogArg, arg2 As WriteLogArg, type As EventLogEntryType)
        WriteLog(title, New WriteLogArg() {arg1, arg2}, type)
    End Sub
#End Region

#Region "Application"
    ''' <summary>
    ''' The program's product name (its assembly's name where it has none), and with flag its
    ''' version after it.
    ''' </summary>
    Public Function ApplicationName(Optional flag As Boolean = False) As String
        Dim asm = If(Reflection.Assembly.GetEntryAssembly(), Reflection.Assembly.GetExecutingAssembly())
        Dim product = CType(Attribute.GetCustomAttribute(asm, GetType(Reflection.AssemblyProductAttribute)), Reflection.AssemblyProductAttribute)
        Dim name As String = If(product IsNot Nothing AndAlso product.Product <> "", product.Product, asm.GetName().Name)
        If flag Then name &= " " & ApplicationVersion()
        Return name
    End Function

    Public Function ApplicationVersion() As String
        Dim asm = If(Reflection.Assembly.GetEntryAssembly(), Reflection.Assembly.GetExecutingAssembly())
        Return asm.GetName().Version.ToString
    End Function

    ''' <summary>
    ''' The program's folder.
    ''' </summary>
    Public Function ApplicationDir() As String
        Return Application.StartupPath
    End Function

    ''' <summary>
    ''' The user's own data folder of the program: the roaming application data folder plus the
    ''' product name. It is not created here.
    ''' </summary>
    Public Function UserAppDataDir() As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & ApplicationName(False)
    End Function

    ''' <summary>
    ''' "1.2.3.4" as one number that orders versions: each part takes four digits.
    ''' </summary>
    Public Function VersionToNumber(version As String) As Long
        Dim n As Long = 0
        Dim parts = If(version, "").Split("."c)
        For i = 0 To 3
            Dim p As Long = 0
            If i < parts.Length Then Long.TryParse(parts(i).Trim, p)
            n = n * 10000 + Math.Min(p, 9999)
        Next
        Return n
    End Function

    ''' <summary>
    ''' True when the schedule module work.exe is running. Under Mono a managed program runs as
    ''' mono-sgen, so its command line is looked at too.
    ''' </summary>
    Public Function IsWorkModuleRun() As Boolean
        If Process.GetProcessesByName("work").Length > 0 Then Return True
        If System.IO.Directory.Exists("/proc") Then
            For Each d In System.IO.Directory.GetDirectories("/proc")
                Try
                    Dim cmd = System.IO.File.ReadAllText(d & "/cmdline").Split(Chr(0))
                    If cmd.Any(Function(c) c.Replace("\", "/").EndsWith("/work.exe", StringComparison.OrdinalIgnoreCase) OrElse c.Equals("work.exe", StringComparison.OrdinalIgnoreCase)) Then Return True
                Catch ex As Exception
                End Try
            Next
        End If
        Return False
    End Function

    Public Sub IsWorkModuleRun(callback As Action(Of Boolean))
        BGFunc(Function() IsWorkModuleRun(), callback)
    End Sub

    ''' <summary>
    ''' Starts path with args. The path takes this system's separator: Mono gives a started .exe the
    ''' folder before the last "/" as its own, and loads its libraries from there.
    ''' </summary>
    Public Sub ProcessStart(path As String, Optional args As String = Nothing)
        Process.Start(path.Replace("\"c, System.IO.Path.DirectorySeparatorChar), args)
    End Sub

    Public Function IsWinXP() As Boolean
        With Environment.OSVersion
            Return .Platform = PlatformID.Win32NT AndAlso .Version.Major = 5 AndAlso .Version.Minor >= 1
        End With
    End Function

    ''' <summary>
    ''' The major version of Internet Explorer, 0 where it is not installed.
    ''' </summary>
    Public Function GetIEVersion() As Integer
        Try
            Using k = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Internet Explorer")
                If k IsNot Nothing Then
                    Dim v = CStr(If(k.GetValue("svcVersion"), k.GetValue("Version")))
                    If v IsNot Nothing Then Return CInt(Val(v.Split("."c)(0)))
                End If
            End Using
        Catch ex As Exception
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' 0 when User Account Control is off or absent, else the consent level for administrators.
    ''' </summary>
    Public Function CheckUACLevel() As Integer
        Try
            Using k = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System")
                If k IsNot Nothing AndAlso CInt(If(k.GetValue("EnableLUA"), 0)) <> 0 Then
                    Return Math.Max(1, CInt(If(k.GetValue("ConsentPromptBehaviorAdmin"), 1)))
                End If
            End Using
        Catch ex As Exception
        End Try
        Return 0
    End Function

    Private _lastkeytick As Long = 0
    Private ReadOnly _keylock As New Object

    ''' <summary>
    ''' prefix plus the current time to the tick, fixed width, so keys sort in the order they were
    ''' made. Two keys made in the same tick still differ.
    ''' </summary>
    Public Function GenKeyDate(prefix As String) As String
        Dim tick As Long
        SyncLock _keylock
            tick = Math.Max(Now.Ticks, _lastkeytick + 1)
            _lastkeytick = tick
        End SyncLock
        Return prefix & New Date(tick).ToString("yyyyMMddHHmmssfffffff")
    End Function

    Public Sub OpenInDefaultBrowser(url As String)
        Process.Start(url)
    End Sub

    Public Function FBURL(type As FBurltype, secure As Boolean) As String
        Return If(secure, "https://", "http://") & If(type = FBurltype.mbasic, "mbasic", "www") & ".facebook.com/"
    End Function
#End Region

#Region "Form"
    ''' <summary>
    ''' A dark see-through form laid over owner while a dialog is up. The caller disposes it.
    ''' </summary>
    Public Function OverlayForm(owner As Form) As Form
        Dim f As New Form With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual,
                                .BackColor = Color.Black, .Opacity = 0.5}
        If owner IsNot Nothing Then
            f.Bounds = owner.Bounds
            f.Show(owner)
        Else
            f.Show()
        End If
        Return f
    End Function

    Public Sub CenterScreen(frm As Form)
        Dim area = Screen.FromControl(frm).WorkingArea
        frm.Location = New Point(area.Left + (area.Width - frm.Width) \ 2, area.Top + (area.Height - frm.Height) \ 2)
    End Sub

    ''' <summary>
    ''' Ctrl+A selects all the text of a TextBox or all the rows of a ListView.
    ''' </summary>
    Public Sub SetCtrlA(ctrl As Control)
        AddHandler ctrl.KeyDown, Sub(sender As Object, e As KeyEventArgs)
                                     If e.Control AndAlso e.KeyCode = Keys.A Then
                                         If TypeOf sender Is TextBoxBase Then
                                             CType(sender, TextBoxBase).SelectAll()
                                         ElseIf TypeOf sender Is ListView Then
                                             For Each i As ListViewItem In CType(sender, ListView).Items
                                                 i.Selected = True
                                             Next
                                         End If
                                         e.SuppressKeyPress = True
                                     End If
                                 End Sub
    End Sub

    ''' <summary>
    ''' Shows the TextBox's Tag in grey while the box is empty and not focused.
    ''' </summary>
    Public Sub SetPlaceHolder(txt As TextBox)
        Dim holder As String = CStr(txt.Tag)
        If String.IsNullOrEmpty(holder) Then Return
        Dim paint = Sub() txt.ForeColor = If(txt.Text = holder, SystemColors.GrayText, SystemColors.WindowText)
        AddHandler txt.TextChanged, Sub() paint()
        AddHandler txt.Enter, Sub()
                                  If txt.Text = holder Then txt.Text = ""
                              End Sub
        AddHandler txt.Leave, Sub()
                                  If txt.Text = "" Then txt.Text = holder
                              End Sub
        If txt.Text = "" AndAlso Not txt.Focused Then txt.Text = holder
        paint()
    End Sub

    ''' <summary>
    ''' The text of the box, "" while it shows its placeholder.
    ''' </summary>
    Public Function TextBoxValue(txt As TextBox) As String
        If txt.Tag IsNot Nothing AndAlso txt.Text = CStr(txt.Tag) Then Return ""
        Return txt.Text
    End Function

    Public Function IsTextBoxNotEmpty(ParamArray txt() As TextBox) As Boolean
        Return txt.All(Function(t) TextBoxValue(t).Trim <> "")
    End Function

    ''' <summary>
    ''' The contact email kept for an account.
    ''' </summary>
    Public Property UserContactEmail(email As String) As String
        Get
            Return registry.registryFunc.Read(Of String)("account\" & email, "contactemail", Nothing, False)
        End Get
        Set(value As String)
            registry.registryFunc.Write(Of String)("account\" & email, "contactemail", value)
        End Set
    End Property
#End Region

#Region "ListView"
    ''' <summary>
    ''' Gives column the width left over by the other columns, at least minwidth.
    ''' </summary>
    Public Sub ListViewColumnSize(lv As ListView, column As Integer, minwidth As Integer)
        If lv Is Nothing OrElse column >= lv.Columns.Count Then Return
        Dim others As Integer = 0
        For Each c As ColumnHeader In lv.Columns
            If c.Index <> column Then others += c.Width
        Next
        lv.Columns(column).Width = Math.Max(minwidth, lv.ClientSize.Width - others - SystemInformation.VerticalScrollBarWidth)
    End Sub

    ''' <summary>
    ''' Puts the row made by createitem for each item at its position, replacing the row there or
    ''' adding one (Nothing adds none), reporting the count done to
    ''' progress, then calls complete. The list's sorter is off while the rows are matched by position,
    ''' and sorts them once complete has trimmed the rest.
    ''' </summary>
    Public Sub AddListViewItem(Of T)(lv As ListView, items As List(Of T), createitem As Func(Of ListView, T, ListViewItem), complete As Action, flag As Boolean, progress As Action(Of Integer))
        Dim sorter = lv.ListViewItemSorter
        lv.ListViewItemSorter = Nothing
        lv.BeginUpdate()
        If items IsNot Nothing AndAlso createitem IsNot Nothing Then
            Dim row = 0
            For i = 0 To items.Count - 1
                Dim li = createitem.Invoke(lv, items(i))
                If li IsNot Nothing Then
                    ' Rows are matched to items by position: a reload replaces the row, the caller trims the rest.
                    ' The replaced row leaves its group, which would count it on.
                    If row < lv.Items.Count Then lv.Items(row).Group = Nothing : lv.Items(row) = li Else lv.Items.Add(li)
                    row += 1
                End If
                If progress IsNot Nothing Then progress.Invoke(i + 1)
            Next
        End If
        lv.EndUpdate()
        If complete IsNot Nothing Then complete.Invoke()
        lv.ListViewItemSorter = sorter
    End Sub

    Public Sub ListViewAddItems(Of T)(lv As ListView, items As List(Of T), createitem As Func(Of ListView, T, ListViewItem), progress As Action(Of Integer), complete As Action)
        AddListViewItem(Of T)(lv, items, createitem, complete, False, progress)
    End Sub

    ''' <summary>
    ''' Ticks or unticks every row, or only the selected ones.
    ''' </summary>
    Public Sub CheckListViewItem(lv As ListView, check As Boolean, complete As Action, selectedonly As Boolean, progress As Action(Of Integer))
        Dim rows = If(selectedonly, lv.SelectedItems.Cast(Of ListViewItem).ToList, lv.Items.Cast(Of ListViewItem).ToList)
        lv.BeginUpdate()
        For i = 0 To rows.Count - 1
            rows(i).Checked = check
            If progress IsNot Nothing Then progress.Invoke(i + 1)
        Next
        lv.EndUpdate()
        If complete IsNot Nothing Then complete.Invoke()
    End Sub

    ''' <summary>
    ''' The texts of column of all or of the selected rows, joined for a log line.
    ''' </summary>
    Public Function GetListViewItemName(lv As ListView, column As Integer, Optional type As GetListViewItemNameType = GetListViewItemNameType.All) As String
        Dim rows = If(type = GetListViewItemNameType.Selected, lv.SelectedItems.Cast(Of ListViewItem), lv.Items.Cast(Of ListViewItem))
        Return String.Join(", ", rows.Select(Function(r) If(column < r.SubItems.Count, r.SubItems(column).Text, r.Text)))
    End Function

    ''' <summary>
    ''' Column click: sorts by that column through the list's ColumnSorter, turning the order round
    ''' on a second click.
    ''' </summary>
    Public Sub SortColumn(sender As Object, e As ColumnClickEventArgs)
        Dim lv As ListView = sender
        Dim sorter = TryCast(lv.ListViewItemSorter, ColumnSorter)
        If sorter Is Nothing Then
            sorter = New ColumnSorter
            lv.ListViewItemSorter = sorter
        End If
        If sorter.SortColumn = e.Column Then
            sorter.Order = If(sorter.Order = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
        Else
            sorter.SortColumn = e.Column
            sorter.Order = SortOrder.Ascending
        End If
        lv.Sort()
    End Sub

    ''' <summary>
    ''' True when the mouse is on the given column of a row.
    ''' </summary>
    Public Function IsOnColumn(sender As Object, e As MouseEventArgs, column As Integer) As Boolean
        Dim info = CType(sender, ListView).HitTest(e.Location)
        Return info.Item IsNot Nothing AndAlso info.SubItem IsNot Nothing AndAlso info.Item.SubItems.IndexOf(info.SubItem) = column
    End Function
#End Region

#Region "Text"
    ''' <summary>
    ''' Nothing (and an unset Date) gives nullvalue.
    ''' </summary>
    Public Function DateFormat(value As Object, type As DateFormatType, nullvalue As String) As String
        If value Is Nothing OrElse Not TypeOf value Is Date Then Return nullvalue
        Dim d As Date = value
        If d = Date.MinValue Then Return nullvalue
        Dim year As String = If(d.Year = Now.Year, "", " yyyy")
        Select Case type
            Case DateFormatType.Simple24Hour : Return d.ToString("HH:mm")
            Case DateFormatType.Days : Return d.ToString("d MMM yyyy")
            Case DateFormatType.ExtendFullNotCurrentYear : Return d.ToString("dddd, d MMMM" & year & " h:mm tt")
            Case DateFormatType.FullNotCurrentYear : Return d.ToString("d MMMM" & year & " h:mm tt")
            Case DateFormatType.Full : Return d.ToString("dddd, d MMMM yyyy")
            Case DateFormatType.LongDateTime : Return d.ToString("dddd, d MMMM yyyy h:mm:ss tt")
            Case DateFormatType.FullDateTime : Return d.ToString("d MMM yyyy h:mm tt")
            Case DateFormatType.ShortDate : Return d.ToString("d MMM yyyy")
            Case DateFormatType.Month_Name : Return d.ToString("d MMMM yyyy")
            Case DateFormatType.DateTime : Return d.ToString("dd/MM/yyyy h:mm tt")
            Case Else : Return d.ToString("dd/MM/yyyy HH:mm:ss")
        End Select
    End Function

    ''' <summary>
    ''' 3725 gives "1 hour 2 minutes 5 seconds", or "1h 2m 5s" with flag.
    ''' </summary>
    Public Function PrettyDuration(seconds As Integer, flag As Boolean) As String
        Dim ts = TimeSpan.FromSeconds(Math.Max(0, seconds))
        Dim parts As New List(Of String)
        Dim add = Sub(n As Integer, name As String, c As String)
                      If n > 0 OrElse (parts.Count = 0 AndAlso c = "s") Then parts.Add(If(flag, n & c, n & " " & name & If(n = 1, "", "s")))
                  End Sub
        add(CInt(Math.Floor(ts.TotalHours)), "hour", "h")
        add(ts.Minutes, "minute", "m")
        add(ts.Seconds, "second", "s")
        Return String.Join(" ", parts)
    End Function

    Public Function RemoveHTML(html As String) As String
        If html Is Nothing Then Return Nothing
        Return Net.WebUtility.HtmlDecode(Text.RegularExpressions.Regex.Replace(html, "<[^>]*>", ""))
    End Function

    Public Function CombineList(list As List(Of String), separator As String) As String
        If list Is Nothing Then Return ""
        Return String.Join(separator, list)
    End Function

    ''' <summary>
    ''' A list for a log entry: each text on its own numbered line under title.
    ''' </summary>
    Public Function ListOfStringToHtml(list As List(Of String), title As String) As String
        Dim html As String = "<ul>"
        If list IsNot Nothing Then
            For i = 0 To list.Count - 1
                html += "<li>" & title & " " & (i + 1) & " : " & Net.WebUtility.HtmlEncode(list(i)) & "</li>"
            Next
        End If
        Return html & "</ul>"
    End Function

    Public Function GetListOfStringName(list As List(Of String)) As String
        Return CombineList(list, ", ")
    End Function
#End Region

#Region "Picture"
    ''' <summary>
    ''' Asks for a picture file. callback gets (path, Nothing), or (Nothing, error) when the file is
    ''' no picture, or (Nothing, Nothing) when the user cancels.
    ''' </summary>
    Public Sub GetPictureFile(callback As Action(Of String, String))
        Using d As New OpenFileDialog With {.Filter = "Picture|*.jpg;*.jpeg;*.png;*.gif;*.bmp", .Multiselect = False}
            If d.ShowDialog() = DialogResult.OK Then
                Try
                    Using Image.FromFile(d.FileName)
                    End Using
                Catch ex As Exception
                    callback.Invoke(Nothing, "The file is not a picture.")
                    Return
                End Try
                callback.Invoke(d.FileName, Nothing)
            Else
                callback.Invoke(Nothing, Nothing)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Copies the picture into the account's picture folder and returns the copy's path, Nothing on
    ''' failure. The path takes this system's separator: Mono's GDI+ (New Bitmap, Image.FromFile) does
    ''' not map "\".
    ''' </summary>
    Public Function SavePictureToDB(path As String, email As String) As String
        Try
            Dim dir = UserAppDataDir() & "\data" & If(String.IsNullOrEmpty(email), "", "\" & email) & "\picture\"
            System.IO.Directory.CreateDirectory(dir)
            Dim newpath = dir & GenKeyDate("") & System.IO.Path.GetExtension(path)
            System.IO.File.Copy(path, newpath)
            Return newpath.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function ConvertImageFiletoBytes(path As String) As Byte()
        Return System.IO.File.ReadAllBytes(path)
    End Function

    ''' <summary>
    ''' Reads a picture into an in-memory copy so the file is not held open.
    ''' </summary>
    Public Function LoadPicture(path As String) As Image
        Using src As Image = Image.FromFile(path)
            Return New Bitmap(src)
        End Using
    End Function
#End Region

#Region "Message data"
    ''' <summary>
    ''' A suggestion handed to the worker that sends it.
    ''' </summary>
    Public Class SuggestionArg(Of T1, T2, T3, T4, T5, T6, T7)
        Public contact As T1
        Public title As T2
        Public msg As T3
        Public picture As T4
        Public appversion As T5
        Public sender As T6
        Public contactviaemail As T7

        Sub New(_contact As T1, _title As T2, _msg As T3, _picture As T4, _appversion As T5, _sender As T6, _contactviaemail As T7)
            contact = _contact : title = _title : msg = _msg : picture = _picture
            appversion = _appversion : sender = _sender : contactviaemail = _contactviaemail
        End Sub
    End Class

    ''' <summary>
    ''' A bug report handed to the worker that sends it.
    ''' </summary>
    Public Class BugReportArg(Of T1, T2, T3, T4, T5, T6, T7, T8, T9, T10, T11)
        Public contact As T1
        Public os As T2
        Public ie As T3
        Public uac As T4
        Public appversion As T5
        Public expdate As T6
        Public title As T7
        Public msg As T8
        Public picture As T9
        Public sender As T10
        Public contactviaemail As T11

        Sub New(_contact As T1, _os As T2, _ie As T3, _uac As T4, _appversion As T5, _expdate As T6, _title As T7, _msg As T8, _picture As T9, _sender As T10, _contactviaemail As T11)
            contact = _contact : os = _os : ie = _ie : uac = _uac : appversion = _appversion : expdate = _expdate
            title = _title : msg = _msg : picture = _picture : sender = _sender : contactviaemail = _contactviaemail
        End Sub
    End Class
#End Region

End Module
End Namespace
