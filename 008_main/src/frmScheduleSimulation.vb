Imports gen.general.generalFunc

''' <summary>
''' Lists when the posts of one schedule would run: every ad to every target in turn, one activity
''' delay apart, each run starting again after the restart interval until the expiry, and a post
''' that falls in a sleep waiting until the sleep ends. The opener sets mysender and schedule right
''' after Launch; the list is built once the form is shown.
''' </summary>
Public Class frmScheduleSimulation
    ''' <summary>
    ''' The form Back returns to: frmSchedule or frmScheduleEditor.
    ''' </summary>
    Friend mysender As Form
    Friend schedule As db.db_schedule.item

    ''' <summary>
    ''' A schedule that restarts every few minutes over months would give more rows than a list can
    ''' show, so only the first posts are listed.
    ''' </summary>
    Private Const SimulationLimit As Integer = 1000

    Private Class argdata
        Public time As Date
        Public ads As String
        Public target As String
        Public Sub New(_time As Date, _ads As String, _target As String)
            time = _time
            ads = _ads
            target = _target
        End Sub
    End Class

    Private Sub me_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Width = MAINFORM.MDIClient.Width
        Me.Height = MAINFORM.MDIClient.Height
    End Sub

    Private Sub me_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Tag = Nothing
        FuncTimer(Sub()
                      LoadSimulation()
                  End Sub, 1)
    End Sub

    Private Sub me_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ListViewColumnSize(lv, 3, 120)
    End Sub

    Private Sub LoadSimulation()
        If schedule Is Nothing Then Exit Sub
        lblFormTitle.Text = "Simulation : " & schedule.name
        lv.Items.Clear()
        pnlFormTitle.Visible = False
        prg.Show(My.Resources.flask)
        BGFunc(Of db.db_schedule.item, List(Of ListViewItem))(
            Function(arg As db.db_schedule.item) As List(Of ListViewItem)
                Dim adsNames As New Dictionary(Of String, String)
                Dim targetNames As New Dictionary(Of String, String)
                Dim adscollection As New db.db_ads.collection(CURRENT_USER.email)
                Dim targetcollection As New db.db_target.collection(CURRENT_USER.email)
                Dim rows As New List(Of ListViewItem)
                For Each p As argdata In Simulate(arg)
                    If Not adsNames.ContainsKey(p.ads) Then
                        Dim a As db.db_ads.item = adscollection.GetFile(p.ads, False)
                        adsNames(p.ads) = If(a IsNot Nothing, a.name, p.ads)
                    End If
                    If Not targetNames.ContainsKey(p.target) Then
                        Dim t As db.db_target.item = targetcollection.GetFile(p.target, False)
                        targetNames(p.target) = If(t IsNot Nothing, t.name, p.target)
                    End If
                    Dim row As New ListViewItem(Format(rows.Count + 1, "#,##0"))
                    row.SubItems.Add(DateFormat(p.time, DateFormatType.DateTime, ""))
                    row.SubItems.Add(ActionToString(arg.action))
                    row.SubItems.Add(adsNames(p.ads))
                    row.SubItems.Add(targetNames(p.target))
                    rows.Add(row)
                Next
                Return rows
            End Function,
            Sub(result As List(Of ListViewItem))
                lv.BeginUpdate()
                lv.Items.AddRange(result.ToArray())
                lv.EndUpdate()
                lblFormTitle.Text = "Simulation : " & schedule.name & " [" & lv.Items.Count & If(lv.Items.Count >= SimulationLimit, " First", "") & " Post]"
                prg.Hide()
                pnlFormTitle.Visible = True
            End Sub, schedule, Nothing)
    End Sub

    ''' <summary>
    ''' Works out the post times. The delay between two posts is the post delay, the bump delay, or
    ''' in post-and-bump mode the larger of the two. A run starts at the start date and again every
    ''' restart interval, or only once when the schedule has none; a run never starts before the
    ''' last post of the one before. Sleeps are minute offsets from the sleep base, which is the
    ''' start date unless the schedule keeps a base of its own.
    ''' </summary>
    Private Shared Function Simulate(s As db.db_schedule.item) As List(Of argdata)
        Dim result As New List(Of argdata)
        If s.PostCount() = 0 Then Return result

        Dim delay As Integer
        Select Case s.action
            Case db.db_schedule.actiontype.post : delay = s.PostDelay()
            Case db.db_schedule.actiontype.bump : delay = s.BumpDelay()
            Case Else : delay = Math.Max(s.PostDelay(), s.BumpDelay())
        End Select
        Dim restart As Integer = ToMinute(s.restart_every, s.restart_every_type)

        Dim base As Date = If(s.basesleep_startdate, s.start, s.basesleep_start)
        Dim sleeps As New List(Of Date())
        If s.sleep IsNot Nothing Then
            For Each i As db.db_schedule.sleep In s.sleep
                sleeps.Add({base.AddMinutes(i.startindex), base.AddMinutes(i.endindex)})
            Next
        End If

        Dim run As Date = s.start
        Dim t As Date = run
        Do
            If t < run Then t = run
            For Each a As String In s.ads
                For Each target As String In s.target
                    ' A post inside a sleep waits for its end; sleeps may follow one another.
                    Dim slept As Date() = sleeps.FirstOrDefault(Function(z) t >= z(0) AndAlso t < z(1))
                    Do While slept IsNot Nothing
                        t = slept(1)
                        slept = sleeps.FirstOrDefault(Function(z) t >= z(0) AndAlso t < z(1))
                    Loop
                    If restart > 0 AndAlso t > s.expired Then Return result
                    result.Add(New argdata(t, a, target))
                    If result.Count >= SimulationLimit Then Return result
                    t = t.AddMinutes(delay)
                Next
            Next
            If restart <= 0 Then Exit Do
            run = run.AddMinutes(restart)
        Loop While run <= s.expired
        Return result
    End Function

    Private Shared Function ToMinute(value As Integer, type As db.db_schedule.timetype) As Integer
        Select Case type
            Case db.db_schedule.timetype.hours : Return value * 60
            Case db.db_schedule.timetype.days : Return value * 1440
            Case Else : Return value
        End Select
    End Function

    Private Shared Function ActionToString(action As db.db_schedule.actiontype) As String
        Select Case action
            Case db.db_schedule.actiontype.post : Return "Post"
            Case db.db_schedule.actiontype.bump : Return "Bump"
            Case Else : Return "Post and bump"
        End Select
    End Function

    ''' <summary>
    ''' Back brings the opener to the front as it is, so an editor keeps what it holds.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        mysender.BringToFront()
    End Sub
End Class
