Imports db
Imports gen.general
Imports gen.setting

Partial Public Class frmScheduleEditor
    Inherits Form

    'ACTIVITY CHANGED
    Private Sub cboAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAction.SelectedIndexChanged
        ' The delay and bump panels are only toggled while pnlActivity is shown.
        ' chkOneTimeOnly_CheckedChanged shows that panel only in advance mode. In simple mode the
        ' choice still reaches AdjutEndDateMin below, which reads cboAction.SelectedIndex
        ' directly.
        If pnlActivity.Visible = True Then
            Select Case cboAction.SelectedIndex
                Case 0 'post & bump
                    pnlBumpDelay.Visible = True
                    pnlBumpStyle.Visible = True
                    pnlPostDelay.Visible = True

                    ' Renewing a post only applies when both posting and bumping run, so
                    ' pnlRenewPost is hidden for the post-only and bump-only choices.
                    pnlRenewPost.Visible = True
                Case 1 'only post
                    pnlBumpDelay.Visible = False
                    pnlBumpStyle.Visible = False
                    pnlPostDelay.Visible = True

                    pnlRenewPost.Visible = False
                Case 2 'only bump
                    pnlBumpDelay.Visible = True
                    pnlBumpStyle.Visible = True
                    pnlPostDelay.Visible = False

                    pnlRenewPost.Visible = False
            End Select
        End If

        'adjut end date min
        AdjutEndDateMin()

        'set changed
        change = True
    End Sub

    'ADS : header
    Private Sub btnAddAds_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddAds.Click
        'opening form
        Dim rtn As DialogResult
        ' The overlay object is created before the modal import dialog opens and is disposed as
        ' soon as ShowDialog returns, whatever the dialog result.
        Dim frmo = OverlayForm(general.MAINFORM)

        Dim f As New frmImport()
        ' importfrom selects the ads source for the shared frmImport dialog; the target handler
        ' uses the same dialog with importfromtype.target. mysender hands the dialog a reference
        ' back to this editor.
        f.importfrom = frmImport.importfromtype.ads
        f.mysender = Me
        rtn = f.ShowDialog(Me)
        frmo.Dispose()
        ' OK copies only the rows checked in the dialog's list, and Yes copies every row. Any
        ' other result leaves lvAds untouched and the change flag unset.
        If (rtn = DialogResult.OK OrElse rtn = DialogResult.Yes) Then
            'sender waiting
            lblAds.Image = My.Resources.loading_small

            Me.lvAds.BeginUpdate()
            If (rtn = DialogResult.OK) Then
                For Each i As ListViewItem In f.lv.CheckedItems
                    ' Each row is added by its Name key, text and image index, then its second
                    ' column and fore colour are copied. Rows already in lvAds are not filtered,
                    ' so importing the same ad twice lists it twice and counts it twice in the ads
                    ' × targets product used by AdjutEndDateMin.
                    Me.lvAds.Items.Add(i.Name, i.Text, i.ImageIndex)
                    Me.lvAds.Items(Me.lvAds.Items.Count - 1).SubItems.Add(i.SubItems(1).Text)
                    Me.lvAds.Items(Me.lvAds.Items.Count - 1).ForeColor = i.ForeColor
                Next
            Else
                For Each i As ListViewItem In f.lv.Items
                    Me.lvAds.Items.Add(i.Name, i.Text, i.ImageIndex)
                    Me.lvAds.Items(Me.lvAds.Items.Count - 1).SubItems.Add(i.SubItems(1).Text)
                    Me.lvAds.Items(Me.lvAds.Items.Count - 1).ForeColor = i.ForeColor
                Next
            End If

            Me.lvAds.EndUpdate()
            lblAds.Image = Nothing

            'adjut end date min
            AdjutEndDateMin()

            lblAds.Text = "Ads [" & Me.lvAds.Items.Count & " Item]"
            Me.btnClearAds.Enabled = True

            'set changed
            change = True
        End If
    End Sub

    'TARGET : header
    Private Sub btnAddTarget_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddTarget.Click
        'opening form
        Dim rtn As DialogResult
        Dim frmo = OverlayForm(general.MAINFORM)

        Dim f As New frmImport()
        f.importfrom = frmImport.importfromtype.target
        f.mysender = Me
        rtn = f.ShowDialog(Me)
        frmo.Dispose()

        ' Same result handling as the ads import: OK takes the checked rows, Yes takes all rows,
        ' and anything else changes nothing.
        If (rtn = DialogResult.OK OrElse rtn = DialogResult.Yes) Then
            'sender waiting
            lblTarget.Image = My.Resources.loading_small

            Me.lvTarget.BeginUpdate()
            If (rtn = DialogResult.OK) Then
                For Each i As ListViewItem In f.lv.CheckedItems
                    ' Rows are copied the same way as ads and duplicates are kept; every target
                    ' multiplies with every ad in AdjutEndDateMin's total.
                    Me.lvTarget.Items.Add(i.Name, i.Text, i.ImageIndex)
                    Me.lvTarget.Items(Me.lvTarget.Items.Count - 1).SubItems.Add(i.SubItems(1).Text)
                    Me.lvTarget.Items(Me.lvTarget.Items.Count - 1).ForeColor = i.ForeColor
                Next
            Else
                For Each i As ListViewItem In f.lv.Items
                    Me.lvTarget.Items.Add(i.Name, i.Text, i.ImageIndex)
                    Me.lvTarget.Items(Me.lvTarget.Items.Count - 1).SubItems.Add(i.SubItems(1).Text)
                    Me.lvTarget.Items(Me.lvTarget.Items.Count - 1).ForeColor = i.ForeColor
                Next
            End If

            Me.lvTarget.EndUpdate()
            lblTarget.Image = Nothing

            'adjut end date min
            AdjutEndDateMin()

            lblTarget.Text = "Target [" & Me.lvTarget.Items.Count & " Item]"
            Me.btnClearTarget.Enabled = True

            'set changed
            change = True
        End If
    End Sub

    'SLEEP : header
    Private Sub chkSleep_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSleep.CheckedChanged
        If Me.chkSleep.Checked = True Then
            Me.pnlSleep.Visible = True
            ' Column 1 of lvSleep is resized each time the panel is shown. Unchecking only hides
            ' the panel and keeps the sleep entries in the list.
            ListViewColumnSize(Me.lvSleep, 1, 120)
        Else
            Me.pnlSleep.Visible = False
        End If
    End Sub

    'EVERY : number value
    'ENDDATE : enddate
    Private Sub AdjutEndDateMin()
        ' DateMinAdjustment blocks re-entry. This method writes numRestartEvery,
        ' cboRestartEveryType and dtDateEnd.MinDate, whose change handlers call back here. Those
        ' nested calls return at once while the flag is set.
        If DateMinAdjustment = False Then
            DateMinAdjustment = True

            ' One activity is counted per ad–target pair; for example 4 ads and 3 targets give a
            ' total of 12.
            Dim total = Me.lvAds.Items.Count * Me.lvTarget.Items.Count
            If (total > 0) Then
                lblMinRestartEvery.Visible = True

                'min restart every
                Dim minAct As Integer = 0 'iter
                ' minAct is the delay in minutes for one pair; in post-and-bump mode the larger
                ' delay wins, so post 5 and bump 3 give 5. The NumericUpDown Decimal values are
                ' narrowed to Integer here.
                Select Case Me.cboAction.SelectedIndex
                    Case 0 'post & bump
                        minAct = If(Me.numPostDelay.Value > Me.numBumpDelay.Value, Me.numPostDelay.Value, Me.numBumpDelay.Value) 'compare get higher
                    Case 1 'post only
                        minAct = Me.numPostDelay.Value
                    Case 2 'bump only
                        minAct = Me.numBumpDelay.Value
                End Select

                ' The minimum restart interval is one full pass over every pair, in minutes. With
                ' delay 5 and 12 pairs it is 60, which lands in the 1 To 180 case and shows "(Min
                ' : 60 minutes)". Tag holds the minute count while Text shows a rounded unit.
                Dim minRestartEvery As Integer = minAct * total
                Select Case minRestartEvery
                    Case Is = 0 '0.3 per minutes
                        ' With zero delays the minimum falls back to 0.3 minute per pair, narrowed
                        ' to Integer: 10 pairs give 3 minutes, while a single pair gives 0.
                        minRestartEvery = 0.3 * total : lblMinRestartEvery.Text = "(Min : " & minRestartEvery & " minutes)" : lblMinRestartEvery.Tag = minRestartEvery
                    Case 1 To 180
                        lblMinRestartEvery.Text = "(Min : " & minRestartEvery & " minutes)" : lblMinRestartEvery.Tag = minRestartEvery
                    ' The band limits 180 and 2160 match the minute range (10–180) and hour range
                    ' (1–36) set in cboRestartEveryType_SelectedIndexChanged, since 36 × 60 =
                    ' 2160.
                    Case 181 To 2160 '3,1 per hour
                        ' Hours are the whole hours in the minutes, plus one when a remainder
                        ' exists, so 200 minutes gives 3 + 1 = 4 hours and 230 minutes gives 3 + 1
                        ' = 4 hours. The top of the band, 2160 minutes, gives 36 hours.
                        If (minRestartEvery \ 60) + If(minRestartEvery Mod 60 > 0, 1, 0) > 36 Then 'max
                            lblMinRestartEvery.Text = "(Min : 2 days)" : lblMinRestartEvery.Tag = minRestartEvery
                        Else
                            lblMinRestartEvery.Text = "(Min : " & ((minRestartEvery \ 60) + If((minRestartEvery Mod 60) > 0, 1, 0)) & " hours)" : lblMinRestartEvery.Tag = minRestartEvery
                        End If
                    ' Days are computed the same way with 1440 minutes per day, so 3000 minutes
                    ' gives 2 + 1 = 3 days. A rounded count above 365, and any value above 525600
                    ' (365 × 1440) in Case Else, is capped at 365 days with Tag 525600.
                    Case 2161 To 525600 '365,1 per days
                        If (minRestartEvery \ 1440) + If(minRestartEvery Mod 1440 > 0, 1, 0) > 365 Then 'max
                            lblMinRestartEvery.Text = "(Min : 365 days)" : lblMinRestartEvery.Tag = 525600
                        Else
                            lblMinRestartEvery.Text = "(Min : " & ((minRestartEvery \ 1440) + If((minRestartEvery Mod 1440) > 0, 1, 0)) & " days)" : lblMinRestartEvery.Tag = minRestartEvery
                        End If
                    Case Else
                        lblMinRestartEvery.Text = "(Min : 365 days)" : lblMinRestartEvery.Tag = 525600
                End Select
                'RESTART EVERY
                'CHECK VOLUME
                If (Me.numRestartEvery.Value > 0) Then 'contain min restart every
                    Dim samplerestartevery As Integer
                    ' The entered interval is converted to minutes by unit index: 0 keeps minutes,
                    ' 1 multiplies hours by 60, and 2 multiplies days by 1440, so 2 days becomes
                    ' 2880.
                    samplerestartevery = Me.numRestartEvery.Value
                    Select Case Me.cboRestartEveryType.SelectedIndex
                        Case 0 'minute
                        Case 1 'hour
                            samplerestartevery = samplerestartevery * 60
                        Case 2 'days
                            samplerestartevery = samplerestartevery * 1440
                    End Select

                    'convert on min & min restartevery between 10 - 180 do nothing
                    If (samplerestartevery < minRestartEvery) Then
                        samplerestartevery = minRestartEvery
                        Select Case minRestartEvery
                            Case 0 To 180
                                Me.cboRestartEveryType.SelectedIndex = 0
                                Me.numRestartEvery.Value = minRestartEvery
                            Case 181 To 2160 '3.1/h
                                ' Uses the same hour rounding as the label: 200 minutes is written
                                ' as 4 hours, and a count above 36 is written as 2 days, matching
                                ' the "(Min : 2 days)" text.
                                If (minRestartEvery \ 60) + If(minRestartEvery Mod 60 > 0, 1, 0) > 36 Then
                                    Me.cboRestartEveryType.SelectedIndex = 2
                                    Me.numRestartEvery.Value = 2 '2d
                                Else
                                    Me.cboRestartEveryType.SelectedIndex = 1
                                    Me.numRestartEvery.Value = (minRestartEvery \ 60) + If(minRestartEvery Mod 60 > 0, 1, 0)
                                End If
                            ' Day counts below 365 are written as computed, so 3000 minutes
                            ' becomes 3 days. A count of 365 or more is written as the 365-day
                            ' maximum.
                            Case 2161 To 525600 '365.1/d
                                Me.cboRestartEveryType.SelectedIndex = 2
                                If ((minRestartEvery \ 1440) + If(minRestartEvery Mod 1440 > 0, 1, 0) < 365) Then
                                    Me.numRestartEvery.Value = (minRestartEvery \ 1440) + If(minRestartEvery Mod 1440 > 0, 1, 0)
                                Else
                                    Me.numRestartEvery.Value = 365
                                End If
                            Case Else
                                Me.cboRestartEveryType.SelectedIndex = 2
                                Me.numRestartEvery.Value = 365
                        End Select
                    End If

                    'ACTIVITY DELAY VS MINRESTARTEVERY
                    If minAct < samplerestartevery Then minAct = samplerestartevery
                End If
                ' The end-date floor is start plus total × minAct minutes. For example, 12 pairs
                ' with delay 5 and a 60-minute restart give 12 × 60 = 720 minutes, which is 12
                ' hours after dtDateStart's value. If dtDateEnd holds an earlier value, the
                ' DateTimePicker moves it up to the new MinDate and raises its ValueChanged.
                Me.dtDateEnd.MinDate = Me.dtDateStart.Value.AddMinutes(total * minAct)
            Else
                Me.lblMinRestartEvery.Visible = False
                ' Without both ads and targets the floor falls back to dtDateStart's own MinDate,
                ' so any end date the start picker allows is accepted.
                Me.dtDateEnd.MinDate = Me.dtDateStart.MinDate
            End If

            DateMinAdjustment = False
        End If
    End Sub

    Private Sub btnDeleteSleep_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteSleep.Click
        ' Selected entries are removed at once. The remaining ones are revalidated by
        ' UpdateSleepSchedule, which removes any that fall outside the current base window.
        If Not Me.lvSleep.SelectedItems Is Nothing AndAlso Me.lvSleep.SelectedItems.Count > 0 Then
            Me.lvSleep.BeginUpdate()
            For Each i As ListViewItem In lvSleep.SelectedItems
                i.Remove()
            Next
            Me.lvSleep.EndUpdate()

            If Not Me.lvSleep.Items Is Nothing AndAlso Me.lvSleep.Items.Count > 0 Then
                Me.btnClearSleep.Enabled = True
                UpdateSleepSchedule()
            Else : Me.btnClearSleep.Enabled = False
            End If

            'set changed
            change = True
        End If
    End Sub

    ''' <summary>
    ''' Clearing does not touch chkSleep; the panel stays as it is and the list simply becomes
    ''' empty.
    ''' </summary>
    Private Sub btnClearSleep_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearSleep.Click
        lvSleep.Items.Clear()
        Me.btnClearSleep.Enabled = False
        Me.btnDeleteSleep.Enabled = False

        'set changed
        change = True
    End Sub

    Private Sub lvSleep_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSleep.SelectedIndexChanged
        If Not Me.lvSleep.SelectedItems Is Nothing AndAlso Me.lvSleep.SelectedItems.Count > 0 Then
            Me.btnDeleteSleep.Enabled = True
        Else : Me.btnDeleteSleep.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sleep entries store minute offsets rather than dates: the item Tag is the start offset and
    ''' SubItems(1).Tag the end offset, both counted from the base start. This method re-renders
    ''' their dates from the current base and drops entries that no longer fit inside it.
    ''' </summary>
    Private Sub UpdateSleepSchedule()
        If Not Me.lvSleep.Items Is Nothing AndAlso Me.lvSleep.Items.Count > 0 Then
            Dim start, [end] As Date
            GetSleepBase(start, [end])
            For Each i As ListViewItem In Me.lvSleep.Items
                Dim dts, dte As DateTime
                dts = start.AddMinutes(i.Tag)
                dte = start.AddMinutes(i.SubItems(1).Tag)
                ' An entry survives only if it starts at or after the base start and ends at or
                ' before the base end. With a base of 08:00–09:00, offsets 30 and 90 give
                ' 08:30–09:30, which ends after 09:00, so that entry is removed. A negative start
                ' offset also removes an entry.
                If dts < start OrElse dte > [end] Then 'remove
                    i.Remove()
                Else
                    'keep update
                    i.Text = DateFormat(start.AddMinutes(i.Tag), DateFormatType.ddNmmNyyyyNhhNmmNss, "Never")
                    i.SubItems(1).Text = DateFormat(start.AddMinutes(i.SubItems(1).Tag), DateFormatType.ddNmmNyyyyNhhNmmNss, "Never")
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' All four date and time pickers share this handler. AdjutEndDateMin runs first, so dtDateEnd
    ''' is already raised to its new floor before UpdateSleepSchedule trims entries against the end.
    ''' When dtDateEnd is raised this handler runs again; DateMinAdjustment skips the recalculation
    ''' there, but the sleep update and change flag still run.
    ''' </summary>
    Private Sub dtDateStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        dtDateEnd.ValueChanged, _
        dtDateStart.ValueChanged, _
        dtTimeStart.ValueChanged, _
        dtTimeEnd.ValueChanged

        'adjut end date min
        AdjutEndDateMin()

        'remove sleep schedule outrage
        UpdateSleepSchedule()

        'set changed
        change = True
    End Sub

    'ADS : header
    Private Sub lvAds_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvAds.SelectedIndexChanged
        ' SelectedItems is ordered by index, so its first element is the topmost selection and its
        ' last is the bottommost. Move up is disabled when the topmost is row 0, and move down
        ' when the bottommost is the last row. This keeps the move handlers from inserting outside
        ' the list.
        If Not Me.lvAds.SelectedItems Is Nothing AndAlso Me.lvAds.SelectedItems.Count > 0 Then
            Me.btnDeleteAds.Enabled = True

            If Me.lvAds.SelectedItems(0).Index = 0 Then : Me.btnMoveUpAds.Enabled = False
            Else : Me.btnMoveUpAds.Enabled = True : End If

            If Me.lvAds.SelectedItems(Me.lvAds.SelectedItems.Count - 1).Index = (Me.lvAds.Items.Count - 1) Then : Me.btnMoveDownAds.Enabled = False
            Else : Me.btnMoveDownAds.Enabled = True : End If
        Else
            Me.btnDeleteAds.Enabled = False
            Me.btnMoveUpAds.Enabled = False
            Me.btnMoveDownAds.Enabled = False
        End If
    End Sub

    'TARGET : header
    Private Sub lvTarget_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvTarget.SelectedIndexChanged
        If Not Me.lvTarget.SelectedItems Is Nothing AndAlso Me.lvTarget.SelectedItems.Count > 0 Then
            Me.btnDeleteTarget.Enabled = True

            If Me.lvTarget.SelectedItems(0).Index = 0 Then : Me.btnMoveUpTarget.Enabled = False
            Else : Me.btnMoveUpTarget.Enabled = True : End If

            If Me.lvTarget.SelectedItems(Me.lvTarget.SelectedItems.Count - 1).Index = (Me.lvTarget.Items.Count - 1) Then : Me.btnMoveDownTarget.Enabled = False
            Else : Me.btnMoveDownTarget.Enabled = True : End If
        Else
            Me.btnDeleteTarget.Enabled = False
            Me.btnMoveUpTarget.Enabled = False
            Me.btnMoveDownTarget.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Removing ads changes the ads × targets total, so the restart minimum and end-date floor are
    ''' recomputed. When the list empties, every ads button is disabled and the label loses its
    ''' count.
    ''' </summary>
    Private Sub btnDeleteAds_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteAds.Click
        Me.lvAds.BeginUpdate()
        For Each i As ListViewItem In Me.lvAds.SelectedItems
            i.Remove()
        Next
        Me.lvAds.EndUpdate()

        If Me.lvAds.Items Is Nothing OrElse Me.lvAds.Items.Count = 0 Then
            Me.btnClearAds.Enabled = False
            Me.btnDeleteAds.Enabled = False
            Me.btnMoveUpAds.Enabled = False
            Me.btnMoveDownAds.Enabled = False
            Me.lblAds.Text = "Ads"
        Else : Me.lblAds.Text = "Ads [" & Me.lvAds.Items.Count & " Item]"
        End If

        'adjut end date min
        AdjutEndDateMin()

        'set changed
        change = True
    End Sub

    ''' <summary>
    ''' Clearing drops the total to 0, so AdjutEndDateMin hides the minimum label and resets the
    ''' end-date floor.
    ''' </summary>
    Private Sub btnClearAds_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearAds.Click
        Me.lvAds.Items.Clear()
        Me.btnClearAds.Enabled = False
        Me.btnDeleteAds.Enabled = False
        Me.btnMoveUpAds.Enabled = False
        Me.btnMoveDownAds.Enabled = False
        Me.lblAds.Text = "Ads"

        'adjut end date min
        AdjutEndDateMin()

        'set changed
        change = True
    End Sub

    Private Sub btnDeleteTarget_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteTarget.Click
        Me.lvTarget.BeginUpdate()
        For Each i As ListViewItem In Me.lvTarget.SelectedItems
            i.Remove()
        Next
        Me.lvTarget.EndUpdate()

        If Me.lvTarget.Items Is Nothing OrElse Me.lvTarget.Items.Count = 0 Then
            Me.btnClearTarget.Enabled = False
            Me.btnDeleteTarget.Enabled = False
            Me.btnMoveUpTarget.Enabled = False
            Me.btnMoveDownTarget.Enabled = False
            Me.lblTarget.Text = "Target"
        Else : Me.lblTarget.Text = "Target [" & Me.lvTarget.Items.Count & " Item]"
        End If

        'adjut end date min
        AdjutEndDateMin()

        'set changed
        change = True
    End Sub

    Private Sub btnClearTarget_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearTarget.Click
        Me.lvTarget.Items.Clear()
        Me.btnClearTarget.Enabled = False
        Me.btnDeleteTarget.Enabled = False
        Me.btnMoveUpTarget.Enabled = False
        Me.btnMoveDownTarget.Enabled = False
        Me.lblTarget.Text = "Target"

        'adjut end date min
        AdjutEndDateMin()

        'set changed
        change = True
    End Sub

    'ads move up
    Private Sub btnMoveUpAds_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveUpAds.Click
        ' Each selected row moves one place up: a clone is inserted just above it and then the
        ' original is removed; with a column sort on, the sort places the clone. Rows are visited
        ' top to bottom. The Name key is saved first and set
        ' on the clone so the row keeps its key. The clone is selected so the selection follows
        ' the moved rows.
        Me.lvAds.BeginUpdate()
        For Each i As ListViewItem In Me.lvAds.SelectedItems
            Dim index As Integer = i.Index
            Dim key As String = i.Name
            Dim clone As ListViewItem = Me.lvAds.Items.Insert(index - 1, CType(i.Clone(), ListViewItem))
            i.Remove()
            clone.Name = key
            clone.Selected = True 'set focus
        Next
        Me.lvAds.EndUpdate()
        'set changed
        change = True
    End Sub

    'ads move down
    Private Sub btnMoveDownAds_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveDownAds.Click
        Me.lvAds.BeginUpdate()
        ' Rows are moved starting from the bottom selection. The clone goes in at index + 2, past
        ' the row below, because the original still occupies index; removing the original then
        ' leaves the clone at index + 1. For example, a row at 2 is cloned into 4 and ends at 3.
        ' The original is kept in a variable and removed by reference, wherever a column sort has
        ' put the clone.
        For y As Integer = (Me.lvAds.SelectedItems.Count - 1) To 0 Step -1
            Dim i As ListViewItem = Me.lvAds.SelectedItems(y)
            Dim index As Integer = Me.lvAds.SelectedItems(y).Index
            Dim key As String = Me.lvAds.SelectedItems(y).Name
            Dim clone As ListViewItem = Me.lvAds.Items.Insert(index + 2, CType(i.Clone(), ListViewItem))
            clone.Name = key
            clone.Selected = True 'set focus
            i.Remove()
        Next
        Me.lvAds.EndUpdate()
        'set changed
        change = True
    End Sub

    'target move up
    Private Sub btnMoveUpTarget_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveUpTarget.Click
        ' Same move-up steps as btnMoveUpAds_Click, applied to lvTarget.
        Me.lvTarget.BeginUpdate()
        For Each i As ListViewItem In Me.lvTarget.SelectedItems
            Dim index As Integer = i.Index
            Dim key As String = i.Name
            Dim clone As ListViewItem = Me.lvTarget.Items.Insert(index - 1, CType(i.Clone(), ListViewItem))
            i.Remove()
            clone.Name = key
            clone.Selected = True 'set focus
        Next
        Me.lvTarget.EndUpdate()
        'set changed
        change = True
    End Sub

    'target move down
    Private Sub btnMoveDownTarget_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveDownTarget.Click
        ' Same as the ads move-down: bottom selection first, clone at index + 2, then the original
        ' is removed so the clone settles at index + 1, unless a column sort places it.
        Me.lvTarget.BeginUpdate()
        For y As Integer = (Me.lvTarget.SelectedItems.Count - 1) To 0 Step -1
            Dim i As ListViewItem = Me.lvTarget.SelectedItems(y)
            Dim index As Integer = Me.lvTarget.SelectedItems(y).Index
            Dim key As String = Me.lvTarget.SelectedItems(y).Name
            Dim clone As ListViewItem = Me.lvTarget.Items.Insert(index + 2, CType(i.Clone(), ListViewItem))
            clone.Name = key
            clone.Selected = True 'set focus
            i.Remove()
        Next
        Me.lvTarget.EndUpdate()
        'set changed
        change = True
    End Sub

    Private Sub txtTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTitle.TextChanged
        'set changed
        change = True
    End Sub

    ''' <summary>
    ''' A longer restart interval can raise minAct in AdjutEndDateMin and so move the end-date
    ''' floor. Values written by AdjutEndDateMin itself also pass through here; the nested call
    ''' returns at once, and only the change flag is set.
    ''' </summary>
    Private Sub numRestartEvery_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numRestartEvery.ValueChanged
        'set changed
        change = True
        'adjut end date min
        AdjutEndDateMin()
    End Sub

    Private Sub cboRestartEveryType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRestartEveryType.SelectedIndexChanged
        'set changed
        change = True
        '----------------------
        Select Case cboRestartEveryType.SelectedIndex
            ' These ranges match the bands used in AdjutEndDateMin. Changing Minimum or Maximum
            ' makes the NumericUpDown pull an out-of-range Value into the new range, which raises
            ' numRestartEvery_ValueChanged.
            Case 0
                Me.numRestartEvery.Minimum = 10
                Me.numRestartEvery.Maximum = 180 '10 - 180
            Case 1
                Me.numRestartEvery.Minimum = 1
                Me.numRestartEvery.Maximum = 36 '1 - 36
            Case 2
                Me.numRestartEvery.Minimum = 1
                Me.numRestartEvery.Maximum = 365 '1 - 365
        End Select
        'adjut end date min
        AdjutEndDateMin()
    End Sub

    Private Sub numRenewPost_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numRenewPost.ValueChanged
        'set changed
        change = True
    End Sub

    Private Sub cboRenewPostType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRenewPostType.SelectedIndexChanged
        'set changed
        change = True
        '----------------------
        Select Case cboRenewPostType.SelectedIndex
            ' Renew-post uses the same unit ranges but does not feed the end-date floor, so no
            ' recalculation follows.
            Case 0
                Me.numRenewPost.Minimum = 10
                Me.numRenewPost.Maximum = 180 '10 - 180
            Case 1
                Me.numRenewPost.Minimum = 1
                Me.numRenewPost.Maximum = 36 '1 - 36
            Case 2
                Me.numRenewPost.Minimum = 1
                Me.numRenewPost.Maximum = 365 '1 - 365
        End Select
    End Sub

    Private Sub numPostDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPostDelay.ValueChanged
        'set changed
        change = True
        'adjust enddate
        AdjutEndDateMin()

        ' The assignment below raises numBumpDelay_ValueChanged, which recomputes the floor with
        ' the copied value; the call above ran with the old bump delay.
        If AdvanceSchedule = False Then
            'if on simple mode : post delay change follow bump delay (if not post only)
            If Me.cboAction.SelectedIndex <> 1 Then
                Me.numBumpDelay.Value = Me.numPostDelay.Value
            End If
        End If
    End Sub

    Private Sub numBumpDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numBumpDelay.ValueChanged
        'set changed
        change = True
        'adjust enddate
        AdjutEndDateMin()
    End Sub

    Private Sub cboBumpStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBumpStyle.SelectedIndexChanged
        'set changed
        change = True
    End Sub

    Private Sub chkOneTimeOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOneTimeOnly.CheckedChanged
        ' Advance mode shows the activity panels. One-time-only hides the end date, restart
        ' interval and sleep panels.
        If AdvanceSchedule = True Then  'advance mode
            If chkOneTimeOnly.Checked = True Then
                Me.pnlEndDate.Visible = False
                Me.pnlCanSleep.Visible = False
                Me.pnlSleep.Visible = False

                Me.pnlRestartEvery.Visible = False
            Else
                Me.pnlEndDate.Visible = True
                Me.pnlCanSleep.Visible = True
                ' When one-time-only is switched off, the sleep list reappears only if chkSleep is
                ' still checked.
                If Me.chkSleep.Checked = True Then
                    Me.pnlSleep.Visible = True
                Else : Me.pnlSleep.Visible = False
                End If

                Me.pnlRestartEvery.Visible = True
            End If

            Me.pnlRenewPost.Visible = True
            Me.pnlActivity.Visible = True
            ' Repeats cboAction_SelectedIndexChanged's panel rules, because that handler changed
            ' nothing while pnlActivity was hidden.
            Select Case Me.cboAction.SelectedIndex
                Case 0 'post & bump
                    Me.pnlPostDelay.Visible = True
                    Me.pnlBumpDelay.Visible = True
                    Me.pnlBumpStyle.Visible = True
                Case 1 'only post
                    Me.pnlPostDelay.Visible = True
                    Me.pnlBumpDelay.Visible = False
                    Me.pnlBumpStyle.Visible = False
                Case 2 'only bump
                    Me.pnlPostDelay.Visible = False
                    Me.pnlBumpDelay.Visible = True
                    Me.pnlBumpStyle.Visible = True
            End Select
        Else
            ' Simple mode shows only the end date and restart interval, and hides both when
            ' one-time-only is checked. Sleep, renew-post, activity and bump panels stay hidden.
            ' numPostDelay_ValueChanged then keeps the bump delay equal to the post delay.
            If chkOneTimeOnly.Checked = True Then
                Me.pnlEndDate.Visible = False

                Me.pnlRestartEvery.Visible = False
            Else
                Me.pnlEndDate.Visible = True

                Me.pnlRestartEvery.Visible = True
            End If

            Me.pnlCanSleep.Visible = False
            Me.pnlSleep.Visible = False
            Me.pnlRenewPost.Visible = False
            Me.pnlActivity.Visible = False
            Me.pnlBumpDelay.Visible = False
            Me.pnlBumpStyle.Visible = False
        End If

        'set changed
        change = True

        'adjut end date min
        AdjutEndDateMin()
    End Sub

    'FORM
    Private Sub me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Width = MAINFORM.MDIClient.Width
        Me.Height = MAINFORM.MDIClient.Height
    End Sub

    ''' <summary>
    ''' Clearing Tag replaces the designer's "0", which frmMain's loading overlay waits on. The
    ''' load runs through FuncTimer, after the caller has set key and mysender.
    ''' </summary>
    Private Sub me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Tag = Nothing

        FuncTimer(Sub()
                      'load data
                      LoadSchedule()
                  End Sub, 1)
    End Sub

    Private Sub me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ListViewColumnSize(Me.lvAds, 1, 120)
        ListViewColumnSize(Me.lvTarget, 1, 120)
    End Sub

    ''' <summary>
    ''' SortColumn puts a sorter on the list at the first click only, so the rows keep the order
    ''' they are saved in until the user sorts them.
    ''' </summary>
    Private Sub lvAds_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvAds.ColumnClick, lvTarget.ColumnClick
        SortColumn(sender, e)
    End Sub

    ''' <summary>
    ''' Resets every field to its default. A Nothing key leaves a new schedule; otherwise the stored
    ''' schedule is read by key and the screen filled from it, the ads, targets and sleep rows
    ''' through the Create_ helpers, which clear change once their lists are filled.
    ''' </summary>
    Friend Sub LoadSchedule()
        'default disabled
        notiinactive.Visible = False
        btnSaveAs.Enabled = False
        btnDelete.Enabled = False

        'reset value
        Me.lvAds.Items.Clear()
        Me.lvTarget.Items.Clear()
        Me.lvSleep.Items.Clear()
        Me.lblAds.Text = "Ads"
        Me.lblTarget.Text = "Target"
        Me.lblSleep.Text = "Sleep"
        Me.btnEditNote.Tag = Nothing
        Me.btnManageGroup.Tag = Nothing
        Me.btnSetActiveInactive.Text = "Set Inactive"
        Me.btnSetActiveInactive.Image = My.Resources.check_16_deactive
        Me.numPostDelay.Minimum = MinimumDelay
        Me.numBumpDelay.Minimum = MinimumDelay
        Me.lblPostDelayMin.Text = "(Min : " & MinimumDelay & " minutes)"
        Me.lblBumpDelayMin.Text = "(Min : " & MinimumDelay & " minutes)"

        If key Is Nothing Then
            'new schedule
            Me.txtTitle.Text = ""
            Me.cboAction.SelectedIndex = 0
            Me.cboBumpStyle.SelectedIndex = 0
            Me.cboRestartEveryType.SelectedIndex = 2
            Me.numRestartEvery.Value = 1
            Me.cboRenewPostType.SelectedIndex = 2
            Me.numRenewPost.Value = 1
            Me.dtDateStart.Value = Now
            Me.dtTimeStart.Value = Now
            Me.dtDateEnd.Value = Now.AddMonths(1)
            Me.dtTimeEnd.Value = Now
            Me.sleepbase_start = Me.dtDateStart.Value
            Me.sleepbase_end = Me.dtDateEnd.Value
            Me.chkBaseOnStart.Checked = True
            Me.chkSleep.Checked = False
            Me.chkOneTimeOnly.Checked = False
            chkOneTimeOnly_CheckedChanged(Me.chkOneTimeOnly, New EventArgs)

            'remember change state
            change = False
            Me.pnlEditor.Visible = True
        Else
            'get schedule data
            BGFunc(
                Function()
                    Dim cschedule As New db.db_schedule.collection(CURRENT_USER.email)
                    Return cschedule.GetFile(key, False)
                End Function,
                Sub(resultA As db.db_schedule.item)
                    If resultA IsNot Nothing Then
                        With resultA
                            Me.txtTitle.Text = .name
                            Me.cboAction.SelectedIndex = .action
                            Me.cboBumpStyle.SelectedIndex = .bumpstyle
                            ' The unit goes first: it sets the range the number must fall in.
                            Me.cboRestartEveryType.SelectedIndex = .restart_every_type
                            If .restart_every > 0 Then Me.numRestartEvery.Value = .restart_every
                            Me.cboRenewPostType.SelectedIndex = .renew_every_type
                            If .renew_every > 0 Then Me.numRenewPost.Value = .renew_every
                            Me.numPostDelay.Value = Math.Max(.post_delay, MinimumDelay)
                            Me.numBumpDelay.Value = Math.Max(.bump_delay, MinimumDelay)
                            Me.dtDateStart.Value = .start
                            Me.dtTimeStart.Value = .start
                            Me.dtDateEnd.Value = .expired
                            Me.dtTimeEnd.Value = .expired
                            Me.sleepbase_start = .basesleep_start
                            Me.sleepbase_end = .basesleep_end
                            Me.chkBaseOnStart.Checked = .basesleep_startdate
                            Me.chkOneTimeOnly.Checked = Not .restart_every > 0
                            chkOneTimeOnly_CheckedChanged(Me.chkOneTimeOnly, New EventArgs)

                            'note
                            Me.btnEditNote.Tag = .note

                            'set group
                            Me.btnManageGroup.Tag = .group

                            'schedule active or not
                            If .active Then
                                notiinactive.Visible = False
                                btnSetActiveInactive.Text = "Set Inactive"
                                btnSetActiveInactive.Image = My.Resources.check_16_deactive
                            Else
                                notiinactive.Visible = True
                                btnSetActiveInactive.Text = "Set Active"
                                btnSetActiveInactive.Image = My.Resources.check_16
                            End If

                            'ads
                            If .ads IsNot Nothing AndAlso .ads.Count > 0 Then lblAds.Image = My.Resources.loading_small
                            BGFunc(
                                Function()
                                    Dim cads As New db.db_ads.collection(CURRENT_USER.email)
                                    Return (From k As String In resultA.ads Let a = cads.GetFile(k, False) Where a IsNot Nothing _
                                            Select New argdata(a.key, a.type, frmImport.AdsTypeToString(a.type), a.name, a.active)).ToList()
                                End Function,
                                Sub(resultB As List(Of argdata))
                                    Create_LoadAds(resultB)
                                End Sub, Nothing, Nothing)

                            'target
                            If .target IsNot Nothing AndAlso .target.Count > 0 Then lblTarget.Image = My.Resources.loading_small
                            BGFunc(
                                Function()
                                    Dim ctarget As New db.db_target.collection(CURRENT_USER.email)
                                    Return (From k As String In resultA.target Let t = ctarget.GetFile(k, False) Where t IsNot Nothing _
                                            Select New argdata(t.key, t.type, frmImport.TargetTypeToString(t.type), t.name, t.active, t.problem())).ToList()
                                End Function,
                                Sub(resultC As List(Of argdata))
                                    Create_LoadTarget(resultC)
                                End Sub, Nothing, Nothing)

                            'sleep
                            If .sleep IsNot Nothing AndAlso .sleep.Count > 0 Then
                                AddListViewItem(Of db.db_schedule.sleep)(lvSleep, .sleep,
                                                AddressOf Create_CreateItemSleep,
                                                AddressOf Create_NoMoreSleep,
                                                False, AddressOf Create_UpdateItemSleep)
                            Else
                                Me.chkSleep.Checked = False
                            End If

                            'menu left
                            btnSaveAs.Enabled = True
                            btnDelete.Enabled = True

                            'remember change state
                            change = False
                        End With

                        Me.pnlEditor.Visible = True
                        'scroll to top
                        pnlBody.AutoScrollPosition = New Point(0, 0)
                    Else
                        WriteLog("frmScheduleEditor.LoadSchedule", "Schedule <u>" & key & "</u> not found.", EventLogEntryType.Error)
                        dlg.dialog.MsgBox("Fail load schedule. Schedule not found.", MsgBoxStyle.Critical, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing,
                                          ctrl.btn.ButtonStyle.ActionPrimary, ctrl.btn.ButtonStyle.ActionDefault, ctrl.btn.ButtonStyle.ActionDefault, Nothing)
                        btnCancel.PerformClick()
                    End If
                End Sub, Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Writes the screen into a schedule item. The list readers are passed in, so Save and Save As
    ''' each read the rows through their own helpers.
    ''' </summary>
    Private Sub SetScheduleItem(ByVal dt As db.db_schedule.item, ByVal getkey_T As Func(Of ListViewItem, String), ByVal getkey_A As Func(Of ListViewItem, String), ByVal getsleep As Func(Of ListViewItem, db.db_schedule.sleep))
        Dim start As Date = PickerDate(dtDateStart, dtTimeStart)
        Dim [end] As Date = PickerDate(dtDateEnd, dtTimeEnd)
        With dt
            ' A new schedule, or one whose start moved, runs next at its start.
            If .key Is Nothing OrElse .start <> start Then .nexttrigger = start
            .name = txtTitle.Text
            .active = If(btnSetActiveInactive.Text = "Set Active", False, True)
            .note = btnEditNote.Tag
            .group = btnManageGroup.Tag
            .ads = Me.lvAds.Items.Cast(Of ListViewItem)().Select(getkey_A).ToList()
            .target = Me.lvTarget.Items.Cast(Of ListViewItem)().Select(getkey_T).ToList()
            .action = Me.cboAction.SelectedIndex
            .bumpstyle = Me.cboBumpStyle.SelectedIndex
            ' One time only is stored as restart every 0, which is how the item reads it back.
            .restart_every = If(Me.chkOneTimeOnly.Checked, 0, CInt(Me.numRestartEvery.Value))
            .restart_every_type = Me.cboRestartEveryType.SelectedIndex
            .renew_every = Me.numRenewPost.Value
            .renew_every_type = Me.cboRenewPostType.SelectedIndex
            .post_delay = Me.numPostDelay.Value
            .post_delay_type = db.db_schedule.timetype.minutes
            .bump_delay = Me.numBumpDelay.Value
            .bump_delay_type = db.db_schedule.timetype.minutes
            .start = start
            .expired = If(Me.chkOneTimeOnly.Checked, start, [end])
            .sleep = If(Me.chkSleep.Checked, Me.lvSleep.Items.Cast(Of ListViewItem)().Select(getsleep).ToList(), Nothing)
            .basesleep_startdate = Me.chkBaseOnStart.Checked
            GetSleepBase(.basesleep_start, .basesleep_end)
        End With
    End Sub

    ''' <summary>
    ''' The day from the date picker and the hour and minute from the time picker, with seconds
    ''' forced to 0.
    ''' </summary>
    Private Shared Function PickerDate(ByVal dtDate As DateTimePicker, ByVal dtTime As DateTimePicker) As Date
        Return New Date(dtDate.Value.Year, dtDate.Value.Month, dtDate.Value.Day, dtTime.Value.Hour, dtTime.Value.Minute, 0)
    End Function

    ''' <summary>
    ''' The window sleep offsets count from. With chkBaseOnStart checked it is the schedule's start
    ''' and end date; otherwise the sleepbase_start and sleepbase_end fields are used unchanged.
    ''' </summary>
    Private Sub GetSleepBase(ByRef start As Date, ByRef [end] As Date)
        If chkBaseOnStart.Checked = True Then
            start = PickerDate(dtDateStart, dtTimeStart)
            [end] = PickerDate(dtDateEnd, dtTimeEnd)
        Else
            start = Me.sleepbase_start
            [end] = Me.sleepbase_end
        End If
    End Sub

    ''' <summary>
    ''' Save and Save As need a title, at least one ad and at least one target; otherwise the
    ''' notice at the top of the body says so.
    ''' </summary>
    Private Function IsScheduleReady() As Boolean
        If Not txtTitle.Text = "" AndAlso Me.lvAds.Items.Count > 0 AndAlso Me.lvTarget.Items.Count > 0 Then Return True
        pnlBody.AutoScrollPosition = New Point(0, 0)
        noti.Show(ctrl.noti.ColorStyleType.ActionError, "Insufficient Information", "Please check the title, ads and target are provided", 5000, Nothing, True)
        Return False
    End Function

    ''' <summary>
    ''' Saves the item in the background and queues its next run with ScheduleManager, or removes
    ''' its queue entry when it is inactive or has no next run, as the schedule list does. On success
    ''' saved takes the stored item, then the screen counts as unchanged.
    ''' </summary>
    Private Sub SaveSchedule(ByVal dt As db.db_schedule.item, ByVal source As String, ByVal action As String, ByVal saved As Action(Of db.db_schedule.item))
        BGFunc(
            Function()
                Dim cschedule As New db.db_schedule.collection(CURRENT_USER.email)
                Dim file As db.db_schedule.item = cschedule.SaveFile(dt, False, False)
                If file IsNot Nothing Then
                    If file.active AndAlso file.nexttrigger IsNot Nothing Then
                        ScheduleManager.ScheduleManagerFunc.Create(file.nexttrigger.Value, CURRENT_USER.email, file.key, file.session)
                    Else
                        ScheduleManager.ScheduleManagerFunc.Delete(CURRENT_USER.email, file.key, Nothing)
                    End If
                End If
                Return file
            End Function,
            Sub(result As db.db_schedule.item)
                If result IsNot Nothing Then
                    saved.Invoke(result)
                    change = False
                    pnlBody.AutoScrollPosition = New Point(0, 0)
                    noti.Show(ctrl.noti.ColorStyleType.ActionInformation, "Schedule Saved", result.name & " saved into database", 5000, My.Resources.disk32, True)

                    'write log
                    WriteLog(source, New WriteLogArg() {
                             New WriteLogArg("Action", action),
                             New WriteLogArg("Key", result.key),
                             New WriteLogArg("Name", result.name),
                             New WriteLogArg("Schedule", result.ToString()),
                             New WriteLogArg("Active", If(result.active, "Active", "Inactive"))}, EventLogEntryType.SuccessAudit)
                Else
                    WriteLog(source, New WriteLogArg() {
                             New WriteLogArg("Action", "Fail " & action),
                             New WriteLogArg("Key", dt.key),
                             New WriteLogArg("Name", dt.name)}, EventLogEntryType.Error)
                End If
            End Sub, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Saves the schedule under its key; a new one gets its key from the store.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If IsScheduleReady() Then
            Dim cschedule As New db.db_schedule.collection(CURRENT_USER.email)
            Dim dt As db.db_schedule.item = Nothing
            If key IsNot Nothing Then dt = cschedule.GetFile(key, False)
            If dt Is Nothing Then dt = New db.db_schedule.item With {.key = key, .index = cschedule.GetFileCount(Nothing)}
            SetScheduleItem(dt, AddressOf Save_getkey_T, AddressOf Save_getkey_A, AddressOf Save_getsleep)

            SaveSchedule(dt, "frmScheduleEditor.btnSave_Click", "Save Schedule",
                         Sub(result As db.db_schedule.item)
                             Save_UpdateKey(result.key)
                             btnDelete.Enabled = True
                             btnSaveAs.Enabled = True
                         End Sub)
        End If
    End Sub

    ''' <summary>
    ''' Saves the screen as a new schedule under a name the user is asked for, then switches the
    ''' editor to the copy.
    ''' </summary>
    Private Sub btnSaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveAs.Click
        If IsScheduleReady() Then
            Dim title As String = dlg.dialog.InputBox(Of String)("Save " & thisScheduleTitle() & " as", "Copy of " & txtTitle.Text, Nothing, False, 1, Nothing, Nothing, Nothing, Nothing,
                                                                 dlg.dialog.InputBoxType.Text, Nothing, Nothing, Windows.Forms.DialogResult.None, Nothing, Nothing,
                                                                 ctrl.btn.ButtonStyle.ActionPrimary, ctrl.btn.ButtonStyle.ActionDefault)
            If title IsNot Nothing Then
                Dim cschedule As New db.db_schedule.collection(CURRENT_USER.email)
                Dim dt As New db.db_schedule.item With {.key = Nothing, .index = cschedule.GetFileCount(Nothing)}
                SetScheduleItem(dt, AddressOf SaveSetting_getkey_T, AddressOf SaveSetting_getkey_A, AddressOf SaveSetting_getsleep)
                dt.name = title

                SaveSchedule(dt, "frmScheduleEditor.btnSaveAs_Click", "Save Schedule As",
                             Sub(result As db.db_schedule.item)
                                 ' From here the editor edits the copy.
                                 key = result.key
                                 txtTitle.Text = result.name
                             End Sub)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then removes the queue entry and the stored schedule in the
    ''' background (Delete_SaveFile); Delete_UpdateComplete logs and returns to the caller.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If dlg.dialog.MsgBox(String.Format("Are you sure to <b style='color:#a94442'>delete</b> {0}.", thisScheduleTitle()),
                             MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing, Nothing, False, Nothing, "Delete", Nothing, Nothing,
                             ctrl.btn.ButtonStyle.ActionDanger, ctrl.btn.ButtonStyle.ActionDefault, ctrl.btn.ButtonStyle.ActionDefault,
                             My.Resources.bin32) = Windows.Forms.DialogResult.Yes Then
            BGFunc(Of Object, Boolean)(AddressOf Delete_SaveFile, AddressOf Delete_UpdateComplete, Nothing, False)
        End If
    End Sub

    ''' <summary>
    ''' Returns to the schedule list when the editor was opened from it, and to the report screen
    ''' for any other caller.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Select Case mysender.Name
            Case "frmSchedule"
                MAINFORM.Launch(Of frmSchedule)(MAINFORM.frmSchedule, Nothing, False, False)
            Case Else
                MAINFORM.Launch(Of frmReport)(MAINFORM.frmReport, Nothing, False, False)
        End Select
    End Sub

    Private Sub btnEditNote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditNote.Click
        Dim n As String = btnEditNote.Tag
        Dim r As Windows.Forms.DialogResult
        dlg.dialog.InputBox(Of String)(String.Format("Set <b>note</b> for {0}.", thisScheduleTitle()), n, Nothing, False, 10, Nothing, Nothing, Nothing, Nothing,
                                       dlg.dialog.InputBoxType.MultiLineText, Nothing, Nothing, r, Nothing, Nothing,
                                       ctrl.btn.ButtonStyle.ActionPrimary, ctrl.btn.ButtonStyle.ActionDefault)
        If r = Windows.Forms.DialogResult.OK Then
            If Not n Is Nothing Then
                If Not CStr(btnEditNote.Tag) = n Then change = True
                btnEditNote.Tag = n
            Else
                btnEditNote.Tag = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picks the schedule's group from "Default" followed by the user's schedule groups in index
    ''' order; the Delete_ group helpers read the store and the rows.
    ''' </summary>
    Private Sub btnManageGroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnManageGroup.Click
        Dim r As Windows.Forms.DialogResult
        Dim i As Integer = 0

        BGFunc(Of Object, List(Of db.db_groupschedule.item))(
            AddressOf Delete_GroupCollection,
            Sub(result As List(Of db.db_groupschedule.item))
                Dim group As New List(Of String)
                group.Add("Default")
                If Not result Is Nothing AndAlso result.Count > 0 Then group.AddRange(result.OrderBy(Of Integer)(AddressOf Delete_order).Select(Of String)(AddressOf Delete_groupname))
                dlg.dialog.InputBox(Of Int32)(String.Format("Set <b>group</b> for <b>{0}</b>.", thisScheduleTitle()), i, "Set Schedule Group", True, 1, 0, 0, group, Nothing,
                                              dlg.dialog.InputBoxType.List, Nothing, Nothing, r, Nothing, Nothing,
                                              ctrl.btn.ButtonStyle.ActionPrimary, ctrl.btn.ButtonStyle.ActionDefault)
                If r = Windows.Forms.DialogResult.OK Then
                    Dim groupkey As String = Nothing
                    ' Position 0 is "Default", which is stored as a Nothing group key.
                    If i > 0 Then groupkey = result.OrderBy(Of Integer)(AddressOf Delete_GroupIndex).Select(Of db.db_groupschedule.item)(AddressOf Delete_ChoiceGroup).ToList()(i - 1).key
                    If Not CStr(btnManageGroup.Tag) = groupkey Then change = True
                    btnManageGroup.Tag = groupkey
                End If
            End Sub, Nothing, Nothing)
    End Sub

    Private Sub btnSetActiveInactive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetActiveInactive.Click
        If btnSetActiveInactive.Text = "Set Active" Then
            notiinactive.Hide()
            btnSetActiveInactive.Image = My.Resources.check_16_deactive
            btnSetActiveInactive.Text = "Set Inactive"
        Else
            notiinactive.Show()
            btnSetActiveInactive.Image = My.Resources.check_16
            btnSetActiveInactive.Text = "Set Active"
        End If
        change = True
    End Sub

    ''' <summary>
    ''' Simulates the schedule as it stands on screen, saved or not.
    ''' </summary>
    Private Sub btnSimulation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSimulation.Click
        Dim item As New db.db_schedule.item With {.key = key}
        SetScheduleItem(item, AddressOf Save_getkey_T, AddressOf Save_getkey_A, AddressOf Save_getsleep)
        MAINFORM.Launch(Of frmScheduleSimulation)(MAINFORM.frmScheduleSimulation, Nothing, False, False)
        MAINFORM.frmScheduleSimulation.mysender = Me
        MAINFORM.frmScheduleSimulation.schedule = item
    End Sub

    'SLEEP : add
    Private Sub btnAddSleep_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddSleep.Click
        ' Sleep rows hold minute offsets from the start of the same window UpdateSleepSchedule
        ' checks them against.
        Dim start, [end] As Date
        GetSleepBase(start, [end])

        Dim rtn As DialogResult
        Dim frmo = OverlayForm(general.MAINFORM)
        Dim f As New frmAddSleep()
        f.mindate = start
        f.maxdate = [end]
        rtn = f.ShowDialog(Me)
        frmo.Dispose()

        If rtn = DialogResult.OK Then
            Me.lvSleep.Items.Add(Create_CreateItemSleep(Me.lvSleep, New db.db_schedule.sleep(CInt((f.startdate - start).TotalMinutes), CInt((f.enddate - start).TotalMinutes))))
            UpdateSleepSchedule()
            Me.btnClearSleep.Enabled = True
            lblSleep.Text = "Sleep [" & lvSleep.Items.Count & " Item]"

            'set changed
            change = True
        End If
    End Sub

End Class
