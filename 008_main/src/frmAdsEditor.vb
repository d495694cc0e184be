Imports gen.general.generalFunc

Public Class frmAdsEditor
    ''' <summary>
    ''' Key of the stored template being edited. Nothing means a new template that is not yet saved;
    ''' LoadAds checks it to choose between blank defaults and a database load, and Save and Delete
    ''' pass it to the collection.
    ''' </summary>
    Friend key As String
    ''' <summary>
    ''' Form that opened the editor. btnCancel_Click reads its Name to pick the screen to return to,
    ''' so it must be set before Back is clicked.
    ''' </summary>
    Friend mysender As Form
    ''' <summary>
    ''' Unsaved-edit flag. Edit handlers set it to True, and load, save and delete reset it to False
    ''' once the screen matches the stored state.
    ''' </summary>
    Friend change As Boolean

    ''' <summary>
    ''' Sizes the borderless form to fill the main window's MDI client area.
    ''' </summary>
    Private Sub me_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

        Me.Width = MAINFORM.MDIClient.Width
        Me.Height = MAINFORM.MDIClient.Height
    End Sub

    ''' <summary>
    ''' Clearing Tag replaces the designer's "0". The editor setup and the data load go through
    ''' FuncTimer instead of running inline, so they run after the form is first shown.
    ''' </summary>
    Private Sub me_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Tag = Nothing

        FuncTimer(
            Sub()
                SetCtrlA(txtAds)
                SetCtrlA(txtBump)

                'load data
                LoadAds()
            End Sub, 1)
    End Sub

    ''' <summary>
    ''' Resets every field, button and picture slot to its default. For a new template it then shows
    ''' one empty ad tab and one empty bump tab; otherwise it fetches the stored item by key and
    ''' fills the screen from it. Each tab keeps its text in Tag, and the shared text boxes write
    ''' back into the selected tab on every change, so filling the boxes marks the form changed;
    ''' that is why change is reset to False at the end of each path.
    ''' </summary>
    Friend Sub LoadAds()
        'default disabled
        notiinactive.Visible = False
        ' Save As and Delete need a stored template, so they stay off until a load or save
        ' succeeds.
        btnSaveAs.Enabled = False
        btnDelete.Enabled = False

        'reset value
        txtTitle.Text = ""
        txtPrice.Text = "0"
        chkRandomPicture.Checked = False

        'reset button
        btnAddAds.Enabled = True
        btnAddBump.Enabled = True
        btnDeleteAds.Enabled = False
        btnDeleteBump.Enabled = False
        ' The note, group key and picture paths live in the Tag of their button or panel, so
        ' clearing these tags clears those values.
        btnEditNote.Tag = Nothing
        ' The button caption doubles as the active flag: "Set Inactive" means the template is
        ' active, and save reads it back from here.
        btnSetActiveInactive.Text = "Set Inactive"
        btnSetActiveInactive.Image = My.Resources.check_16_deactive
        btnManageGroup.Tag = Nothing
        p1.Tag = Nothing
        SetSlotImage(p1, My.Resources.picture_add)
        p1.BackgroundImageLayout = ImageLayout.Center
        p2.Tag = Nothing
        SetSlotImage(p2, My.Resources.picture_add)
        p2.BackgroundImageLayout = ImageLayout.Center
        p3.Tag = Nothing
        SetSlotImage(p3, My.Resources.picture_add)
        p3.BackgroundImageLayout = ImageLayout.Center

        'reset ads and bump
        tabAds.TabPages.Clear()
        ' Clearing both tab sets drops every held text, since each tab page's Tag holds one ad or
        ' bump text.
        tabBump.TabPages.Clear()

        ' A Nothing key means a new template, so no database read is needed.
        If key Is Nothing Then
            'add default ads and bump
            tabAds.TabPages.Add("Ads 1")
            tabBump.TabPages.Add("Bump 1")
            ' Setting the text boxes after the tabs are added also writes "" into each new tab's
            ' Tag through the TextChanged handlers.
            txtAds.Text = ""
            txtBump.Text = ""

            'reset background color
            tabAds.TabPages(0).UseVisualStyleBackColor = True
            tabBump.TabPages(0).UseVisualStyleBackColor = True

            'remember change state
            change = False

            'scroll to top
            pnlBody.AutoScrollPosition = New Point(0, 0)
        Else
            'get ads data
            BGFunc(
                Function()
                    ' The collection is scoped to the signed-in user's email, so only that user's
                    ' templates are read.
                    Dim cads As New db.db_ads.collection(CURRENT_USER.email)
                    ' BGFunc runs this function and passes its return value to the next block,
                    ' which updates the controls. A Nothing result leads to the not-found branch.
                    Return cads.GetFile(key, False)
                End Function,
                Sub(result As db.db_ads.item)
                    If Not result Is Nothing Then
                        With result
                            'title
                            txtTitle.Text = .name
                            ' A price that cannot be parsed leaves p at 0, so "abc" shows as
                            ' "0.00", while 1500 shows as "1,500.00".
                            Dim p As Double
                            Double.TryParse(.price, p)
                            txtPrice.Text = Format(p, "#,##0.00")

                            'ads
                            If .ads IsNot Nothing AndAlso .ads.Count > 0 Then
                                ' Builds one tab per stored text, titled by position, with the
                                ' text kept in the tab's Tag. Three texts give "Ads 1" to "Ads 3".
                                For Each a As String In .ads
                                    tabAds.TabPages.Add("Ads " & (tabAds.TabPages.Count + 1))
                                    tabAds.TabPages(tabAds.TabPages.Count - 1).Tag = a
                                    tabAds.TabPages(tabAds.TabPages.Count - 1).UseVisualStyleBackColor = True
                                Next
                                ' The first tab is the selected one after the rebuild, so its text
                                ' is shown and written back to that same tab.
                                txtAds.Text = tabAds.TabPages(0).Tag
                            Else
                                ' A template with no ad texts still gets one empty tab, so there
                                ' is always a tab to type into.
                                tabAds.TabPages.Add("Ads 1")
                                tabAds.TabPages(0).UseVisualStyleBackColor = True
                                txtAds.Text = ""
                            End If

                            'bump
                            If .bumptext IsNot Nothing AndAlso .bumptext.Count > 0 Then
                                ' Same rebuild as the ad texts: one "Bump n" tab per stored
                                ' follow-up text, with the text in Tag.
                                For Each b As String In .bumptext
                                    tabBump.TabPages.Add("Bump " & (tabBump.TabPages.Count + 1))
                                    tabBump.TabPages(tabBump.TabPages.Count - 1).Tag = b
                                    tabBump.TabPages(tabBump.TabPages.Count - 1).UseVisualStyleBackColor = True
                                Next
                                txtBump.Text = tabBump.TabPages(0).Tag
                            Else
                                ' With no stored bump texts, one empty tab is still created.
                                tabBump.TabPages.Add("Bump 1")
                                tabBump.TabPages(0).UseVisualStyleBackColor = True
                                txtBump.Text = ""
                            End If

                            'random picture
                            chkRandomPicture.Checked = .randompicture

                            'set buton add or delete ads or bump state
                            btnAddAds.Enabled = tabAds.TabCount < 5
                            ' Tab limits: Add is allowed while there are fewer than five tabs and
                            ' Delete while there is more than one. Five stored texts therefore
                            ' disable Add, and one disables Delete.
                            btnDeleteAds.Enabled = tabAds.TabCount > 1
                            btnAddBump.Enabled = tabBump.TabCount < 5
                            btnDeleteBump.Enabled = tabBump.TabCount > 1

                            'note
                            btnEditNote.Tag = .note

                            'ads active or not
                            If .active Then
                                ' The inactive banner and the button caption are set together, and
                                ' save reads the caption to recover the flag.
                                notiinactive.Visible = False
                                btnSetActiveInactive.Text = "Set Inactive"
                                btnSetActiveInactive.Image = My.Resources.check_16_deactive
                            Else
                                notiinactive.Visible = True
                                btnSetActiveInactive.Text = "Set Active"
                                btnSetActiveInactive.Image = My.Resources.check_16
                            End If

                            'set group
                            btnManageGroup.Tag = .group

                            'picture
                            If Not .picture Is Nothing AndAlso .picture.Count >= 1 Then
                                ' Slots fill in order. p2 is read only when at least two paths
                                ' exist and p3 only when three exist, so a list of two leaves p3
                                ' showing the add placeholder. Each stored path first passes
                                ' through ImagePathCorrection, and the corrected path is what goes
                                ' into Tag and is later saved.
                                p1.Tag = ImagePathCorrection(.picture(0))
                                SetSlotImage(p1, LoadPicture(ImagePathCorrection(.picture(0))))
                                p1.BackgroundImageLayout = ImageLayout.Zoom
                                If .picture.Count >= 2 Then
                                    p2.Tag = ImagePathCorrection(.picture(1))
                                    SetSlotImage(p2, LoadPicture(ImagePathCorrection(.picture(1))))
                                    p2.BackgroundImageLayout = ImageLayout.Zoom
                                    If .picture.Count >= 3 Then
                                        p3.Tag = ImagePathCorrection(.picture(2))
                                        SetSlotImage(p3, LoadPicture(ImagePathCorrection(.picture(2))))
                                        p3.BackgroundImageLayout = ImageLayout.Zoom
                                    End If
                                End If
                            End If

                            'menu left
                            btnSaveAs.Enabled = True
                            ' Only a template that was found enables Delete and Save As.
                            btnDelete.Enabled = True

                            'remember change state
                            change = False
                        End With

                        'scroll to top
                        pnlBody.AutoScrollPosition = New Point(0, 0)
                    Else
                        ' A missing template is logged and reported, and the editor then returns
                        ' to the calling screen through the Back button's handler.
                        WriteLog("frmAdsEditor.LoadAds", "Ads <u>" & key & "</u> not found.", EventLogEntryType.Error)
                        dlg.dialog.MsgBox("Fail load ads. Ads not found.", MsgBoxStyle.Critical, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing,
                                          ctrl.btn.ButtonStyle.ActionPrimary, ctrl.btn.ButtonStyle.ActionDefault, ctrl.btn.ButtonStyle.ActionDefault, Nothing)
                        btnCancel.PerformClick()
                    End If
                End Sub, Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Rewrites a path under the application folder's data\picture directory to the same relative
    ''' path under the user data folder. Other paths come back unchanged. For example,
    ''' ApplicationDir()\data\picture\a.jpg becomes UserAppDataDir()\data\picture\a.jpg.
    ''' </summary>
    Private Function ImagePathCorrection(imgPath As String) As String
        If imgPath.StartsWith(ApplicationDir() & "\data\picture") Then imgPath = imgPath.Replace(ApplicationDir() & "\data\picture", UserAppDataDir() & "\data\picture")
        Return imgPath
    End Function

    ''' <summary>
    ''' Shows an image in a picture slot and releases the image it replaces.
    ''' </summary>
    Private Sub SetSlotImage(pb As Panel, img As Image)
        Dim old As Image = pb.BackgroundImage
        pb.BackgroundImage = img
        If old IsNot Nothing AndAlso old IsNot img Then old.Dispose()
    End Sub

    ''' <summary>
    ''' Returns to the ad list when the editor was opened from frmAds, and to the report screen for
    ''' any other caller.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Select Case mysender.Name
            Case "frmAds"
                MAINFORM.Launch(MAINFORM.frmAds, Nothing, False, False)
            Case Else
                MAINFORM.Launch(MAINFORM.frmReport, Nothing, False, False)
        End Select
    End Sub

    ''' <summary>
    ''' Checks the input, builds the item from the controls, then saves it in the background. Saving
    ''' requires a non-empty title and at least one ad tab whose text is not empty.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Not txtTitle.Text = "" AndAlso tabAds.TabPages.Count > 0 AndAlso (From t As TabPage In tabAds.TabPages.Cast(Of TabPage)() _
                                                                             Where t.Tag IsNot Nothing AndAlso Not CStr(t.Tag) = "" _
                                                                             Select t).FirstOrDefault() IsNot Nothing Then
            ' Empty ad tabs are dropped and order is kept: tab texts "A", "" and "B" give the list
            ' A, B.
            Dim ads As List(Of String) = (From t As TabPage In tabAds.TabPages.Cast(Of TabPage)() _
                                          Where t.Tag IsNot Nothing AndAlso Not CStr(t.Tag) = "" _
                                         Select New With {.t = t, .a = CType(t.Tag, String)}).Select(Function(t) t.a).ToList()
            Dim picture As List(Of String) = GetPicture()
            Dim cads As New db.db_ads.collection(CURRENT_USER.email)
            Dim dt As db.db_ads.item
            ' The stored item and its listofpost are reused only when it is found and its title,
            ' random-picture flag, formatted price, ad texts and pictures all still match. Texts
            ' and pictures are compared as ";"-joined strings. Any difference, a missing item or a
            ' new template starts from a fresh item with listofpost set to Nothing.
            If Not key Is Nothing Then
                dt = cads.GetFile(key, False)
                If Not dt Is Nothing Then
                    ' CDbl throws on price text it cannot convert, and the catch treats that the
                    ' same as a change.
                    Try
                        'checking if the picture, title, ads, price its still the same or its changed.
                        If Not (txtTitle.Text = dt.name AndAlso chkRandomPicture.Checked = dt.randompicture AndAlso Format(CDbl(txtPrice.Text), "#,##0.00") = dt.price AndAlso
                            CombineList(ads, ";") = CombineList(dt.ads, ";") AndAlso CombineList(picture, ";") = CombineList(dt.picture, ";")) Then
                            'if not then the key is diffrent
                            dt = New db.db_ads.item With {.listofpost = Nothing}
                        End If
                    Catch ex As Exception
                        dt = New db.db_ads.item With {.listofpost = Nothing}
                    End Try
                Else
                    dt = New db.db_ads.item With {.listofpost = Nothing}
                End If
            Else
                dt = New db.db_ads.item With {.listofpost = Nothing}
            End If

            With dt
                ' The current key is put on the item whether or not the item was rebuilt; for a
                ' new template it is Nothing.
                .key = key
                ' The flag comes from the toggle button's caption, which reads "Set Active" only
                ' while the template is inactive.
                .active = If(btnSetActiveInactive.Text = "Set Active", False, True)
                .ads = ads
                ' Bump texts are filtered the same way as ad texts, so empty bump tabs are not
                ' saved.
                .bumptext = (From t As TabPage In tabBump.TabPages.Cast(Of TabPage)() _
                                                                 Where t.Tag IsNot Nothing AndAlso Not CStr(t.Tag) = "" _
                                                                 Select New With {.t = t, .a = CType(t.Tag, String)}).Select(Function(t) t.a).ToList()
                .group = btnManageGroup.Tag
                ' index is set to the current count of the user's stored files.
                .index = cads.GetFileCount(Nothing)
                .name = txtTitle.Text
                Dim p As Double
                ' The price is normalised and written back to the box before it is stored, so the
                ' screen shows exactly what was saved. Text that cannot be parsed becomes "0.00".
                Double.TryParse(txtPrice.Text, p)
                txtPrice.Text = Format(p, "#,##0.00")
                .price = txtPrice.Text
                .note = btnEditNote.Tag
                ' GetPicture returns Nothing, not an empty list, when no slot holds a picture.
                .picture = picture
                .randompicture = chkRandomPicture.Checked
            End With

            BGFunc(
                Function()
                    ' SaveFile returns the stored item; a Nothing return is treated as a failure
                    ' and logged with the values that were sent.
                    Return cads.SaveFile(dt, False, False)
                End Function,
                Sub(result As db.db_ads.item)
                    If Not result Is Nothing Then
                        With result
                            'show noti
                            key = .key
                            ' The key taken from the result just above makes later saves and
                            ' deletes target this record. The menu buttons that need a stored
                            ' template are enabled now.
                            btnDelete.Enabled = True
                            btnSaveAs.Enabled = True
                            change = False
                            pnlBody.AutoScrollPosition = New Point(0, 0)
                            noti.Show(ctrl.noti.ColorStyleType.ActionInformation, "Ads Saved", .name & " saved into database", 5000, My.Resources.disk32, True)

                            'write log
                            WriteLog("frmAdsEditor.btnSave_Click", New WriteLogArg() {
                                                 New WriteLogArg("Action", "Save Ads"),
                                                 New WriteLogArg("Key", .key),
                                                 New WriteLogArg("Name", .name),
                                                 New WriteLogArg("Ads Text", ListOfStringToHtml(.ads, "Ads Text")),
                                                 New WriteLogArg("Price", .price),
                                                 New WriteLogArg("Picture", ListOfStringToHtml(.picture, "Picture")),
                                                 New WriteLogArg("Random Post Picture", If(.randompicture, "Yes", "No")),
                                                 New WriteLogArg("Bump Text", ListOfStringToHtml(.bumptext, "Bump Text")),
                                                 New WriteLogArg("Group ID", .group),
                                                 New WriteLogArg("Note", Replace(.note, vbNewLine, "<br/>")),
                                                 New WriteLogArg("Active", If(.active, "Active", "Inactive"))}, EventLogEntryType.SuccessAudit)

                            'reload ads
                            If Not MAINFORM.frmAds Is Nothing Then MAINFORM.frmAds.LoadAds()
                        End With
                    Else
                        'write log
                        WriteLog("frmAdsEditor.btnSave_Click", New WriteLogArg() {
                                 New WriteLogArg("Action", "Save Ads"),
                                 New WriteLogArg("Key", dt.key),
                                 New WriteLogArg("Name", dt.name),
                                 New WriteLogArg("Ads Text", ListOfStringToHtml(dt.ads, "Ads Text")),
                                 New WriteLogArg("Price", dt.price),
                                 New WriteLogArg("Picture", ListOfStringToHtml(dt.picture, "Picture")),
                                 New WriteLogArg("Random Post Picture", If(dt.randompicture, "Yes", "No")),
                                 New WriteLogArg("Bump Text", ListOfStringToHtml(dt.bumptext, "Bump Text")),
                                 New WriteLogArg("Group ID", dt.group),
                                 New WriteLogArg("Note", Replace(dt.note, vbNewLine, "<br/>")),
                                 New WriteLogArg("Active", If(dt.active, "Active", "Inactive"))
                }, EventLogEntryType.Error)
                    End If
                End Sub, Nothing, Nothing)
        Else
            ' Scrolling to the top brings the notification panel, docked at the top of the body,
            ' into view.
            pnlBody.AutoScrollPosition = New Point(0, 0)
            noti.Show(ctrl.noti.ColorStyleType.ActionError, "Insufficient Information", "Please check the title and ads text are provided", 5000, Nothing, True)
        End If
    End Sub

    ''' <summary>
    ''' Collects the picture paths held in the three slots' Tags in slot order, skipping empty
    ''' slots. With p1 empty, p2 "x" and p3 "y", the result is x, y.
    ''' </summary>
    Private Function GetPicture() As List(Of String)
        Dim res As New List(Of String)
        If Not p1.Tag Is Nothing Then res.Add(p1.Tag)
        If Not p2.Tag Is Nothing Then res.Add(p2.Tag)
        If Not p3.Tag Is Nothing Then res.Add(p3.Tag)

        ' With no pictures the result is Nothing rather than an empty list.
        If res.Count > 0 Then Return res
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the title wrapped in bold markup for dialog and log texts, or "this ads" when the
    ''' title is empty.
    ''' </summary>
    Private Function thisAdsTitle() As String
        Return If(Not txtTitle.Text = "", "<b>" & txtTitle.Text & "</b>", "this ads")
    End Function

    ''' <summary>
    ''' Saves the current content as a new template under a name the user is asked for, with the
    ''' same input check as Save. The copy always starts with key and listofpost set to Nothing. On
    ''' success the editor switches to the copy by taking its key and name.
    ''' </summary>
    Private Sub btnSaveAs_Click(sender As Object, e As EventArgs) Handles btnSaveAs.Click
        If Not txtTitle.Text = "" AndAlso tabAds.TabPages.Count > 0 AndAlso (From t As TabPage In tabAds.TabPages.Cast(Of TabPage)() _
                                                                             Where t.Tag IsNot Nothing AndAlso Not CStr(t.Tag) = "" _
                                                                             Select t).FirstOrDefault() IsNot Nothing Then
            Dim defaultTitle As String = "Copy of " & txtTitle.Text
            Dim title As String = dlg.dialog.InputBox(Of String)("Save " & thisAdsTitle() & " as", defaultTitle.ToString(), Nothing, False, 1, Nothing, Nothing, Nothing, Nothing,
                                                                 dlg.dialog.InputBoxType.Text, Nothing, Nothing, Windows.Forms.DialogResult.None, Nothing, Nothing,
                                                                 ctrl.btn.ButtonStyle.ActionPrimary, ctrl.btn.ButtonStyle.ActionDefault)
            ' Accepting the suggested "Copy of ..." title unchanged ends without saving. A Nothing
            ' title also skips saving, through the next check.
            If Not title Is Nothing AndAlso title = defaultTitle Then Exit Sub

            If Not title Is Nothing Then
                Dim cads As New db.db_ads.collection(CURRENT_USER.email)
                Dim dt As New db.db_ads.item With {.key = Nothing}

                With dt
                    .active = If(btnSetActiveInactive.Text = "Set Active", False, True)
                    .ads = (From t As TabPage In tabAds.TabPages.Cast(Of TabPage)() _
                                     Where t.Tag IsNot Nothing AndAlso Not CStr(t.Tag) = "" _
                                     Select New With {.t = t, .a = CType(t.Tag, String)}).Select(Function(t) t.a).ToList()
                    .bumptext = (From t As TabPage In tabBump.TabPages.Cast(Of TabPage)() _
                                     Where t.Tag IsNot Nothing AndAlso Not CStr(t.Tag) = "" _
                                     Select New With {.t = t, .a = CType(t.Tag, String)}).Select(Function(t) t.a).ToList()
                    .group = btnManageGroup.Tag
                    ' index is the current file count, as in Save.
                    .index = cads.GetFileCount(Nothing)
                    .listofpost = Nothing
                    .name = title
                    Dim p As Double
                    Double.TryParse(txtPrice.Text, p)
                    txtPrice.Text = Format(p, "#,##0.00")
                    .price = txtPrice.Text
                    .note = btnEditNote.Tag
                    .picture = GetPicture()
                    .randompicture = chkRandomPicture.Checked
                End With

                BGFunc(
                    Function()
                        Return cads.SaveFile(dt, False, False)
                    End Function,
                    Sub(result As db.db_ads.item)
                        If Not result Is Nothing Then
                            With result
                                'show noti
                                key = .key
                                ' From here the editor edits the copy: the key was taken from the
                                ' result above and the title box shows the copy's name. Resetting
                                ' change afterwards clears the flag that this title update sets.
                                txtTitle.Text = .name
                                change = False
                                'scroll to top
                                pnlBody.AutoScrollPosition = New Point(0, 0)
                                noti.Show(ctrl.noti.ColorStyleType.ActionInformation, "Ads Saved", .name & " saved into database", 5000, My.Resources.disk32, True)

                                'write log
                                WriteLog("frmAdsEditor.btnSaveAs_Click", New WriteLogArg() {
                                             New WriteLogArg("Action", "Save Ads As"),
                                             New WriteLogArg("Key", .key),
                                             New WriteLogArg("Name", .name),
                                             New WriteLogArg("Ads Text", ListOfStringToHtml(.ads, "Ads Text")),
                                             New WriteLogArg("Price", .price),
                                             New WriteLogArg("Picture", ListOfStringToHtml(.picture, "Picture")),
                                             New WriteLogArg("Random Post Picture", If(.randompicture, "Yes", "No")),
                                             New WriteLogArg("Bump Text", ListOfStringToHtml(.bumptext, "Bump Text")),
                                             New WriteLogArg("Group ID", .group),
                                             New WriteLogArg("Note", Replace(.note, vbNewLine, "<br/>")),
                                             New WriteLogArg("Active", If(.active, "Active", "Inactive"))}, EventLogEntryType.SuccessAudit)

                                'reload ads
                                If Not MAINFORM.frmAds Is Nothing Then MAINFORM.frmAds.LoadAds()
                            End With
                        Else
                            'write log
                            WriteLog("frmAdsEditor.btnSaveAs_Click", New WriteLogArg() {
                                     New WriteLogArg("Action", "Save Ads As"),
                                     New WriteLogArg("Key", dt.key),
                                     New WriteLogArg("Name", dt.name),
                                     New WriteLogArg("Ads Text", ListOfStringToHtml(dt.ads, "Ads Text")),
                                     New WriteLogArg("Price", dt.price),
                                     New WriteLogArg("Picture", ListOfStringToHtml(dt.picture, "Picture")),
                                     New WriteLogArg("Random Post Picture", If(dt.randompicture, "Yes", "No")),
                                     New WriteLogArg("Bump Text", ListOfStringToHtml(dt.bumptext, "Bump Text")),
                                     New WriteLogArg("Group ID", dt.group),
                                     New WriteLogArg("Note", Replace(dt.note, vbNewLine, "<br/>")),
                                     New WriteLogArg("Active", If(dt.active, "Active", "Inactive"))
                    }, EventLogEntryType.Error)
                        End If
                    End Sub, Nothing, Nothing)
            End If
        Else
            pnlBody.AutoScrollPosition = New Point(0, 0)
            noti.Show(ctrl.noti.ColorStyleType.ActionError, "Insufficient Information", "Please check the title and ads text are provided", 5000, Nothing, True)
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick the template's group from a list whose first entry is "Default", followed
    ''' by the user's groups sorted by index. i and r are read back after the dialog, so the chosen
    ''' position and the dialog result arrive through them.
    ''' </summary>
    Private Sub btnManageGroup_Click(sender As Object, e As EventArgs) Handles btnManageGroup.Click
        Dim r As Windows.Forms.DialogResult
        Dim i As Integer = 0

        BGFunc(
            Function()
                Dim cgroup As New db.db_groupads.collection(CURRENT_USER.email)
                Return cgroup.GetListOfData(Nothing, -1)
            End Function,
            Sub(result As List(Of db.db_groupads.item))
                Dim group As List(Of String) = New List(Of String)
                group.Add("Default")
                ' Groups are sorted by index here and again when the choice is mapped, so list
                ' position n (n > 0) is the group at n - 1 in the sorted data. Groups A (index 1)
                ' and B (index 2) give Default, A, B, and choosing 2 picks B.
                If Not result Is Nothing AndAlso result.Count > 0 Then group.AddRange((From g As db.db_groupads.item In result Order By g.index Select g.name).ToList())
                dlg.dialog.InputBox(Of Int32)(String.Format("Set <b>group</b> for <b>{0}</b>.", thisAdsTitle()), i, "Set Ads Group", True, 1, 0, 0, group, Nothing,
                                              dlg.dialog.InputBoxType.List, Nothing, Nothing, r, Nothing, Nothing,
                                              ctrl.btn.ButtonStyle.ActionPrimary, ctrl.btn.ButtonStyle.ActionDefault)
                If r = Windows.Forms.DialogResult.OK Then
                    Dim key As String = Nothing
                    ' Position 0 is "Default", which is stored as a Nothing group key.
                    If i > 0 Then
                        Dim dt As List(Of db.db_groupads.item) = (From g As db.db_groupads.item In result Order By g.index Select g).ToList()
                        key = dt(i - 1).key
                    End If
                    ' CStr of a Nothing Tag compares equal to a Nothing key, so keeping Default on
                    ' a template with no group does not mark the form changed.
                    If Not CStr(btnManageGroup.Tag) = key Then change = True
                    btnManageGroup.Tag = key
                End If
            End Sub, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens a text dialog prefilled with the current note. On OK the entered text replaces the
    ''' note in btnEditNote.Tag, and change is set only when the text differs. A Nothing answer
    ''' clears the note without marking a change.
    ''' </summary>
    Private Sub btnEditNote_Click(sender As Object, e As EventArgs) Handles btnEditNote.Click
        Dim n As String = btnEditNote.Tag
        Dim r As Windows.Forms.DialogResult
        dlg.dialog.InputBox(Of String)(String.Format("Set <b>note</b> for " & thisAdsTitle() & ".", 0), n, Nothing, False, 10, Nothing, Nothing, Nothing, Nothing,
                                       dlg.dialog.InputBoxType.Text, Nothing, Nothing, r, Nothing, Nothing,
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
    ''' Asks for confirmation, then deletes the stored item by key in the background. On success it
    ''' logs, refreshes the list screen, removes the deleted key from saved schedules and returns to
    ''' the caller. change is cleared before leaving, so the form holds no pending edits. A failed
    ''' delete is only logged and the editor stays open.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If dlg.dialog.MsgBox(String.Format("Are you sure to <b style='color:#a94442'>delete</b> " & thisAdsTitle() & ".", 0),
                             MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing, Nothing, False, Nothing, "Delete", Nothing, Nothing,
                             ctrl.btn.ButtonStyle.ActionDanger, ctrl.btn.ButtonStyle.ActionDefault, ctrl.btn.ButtonStyle.ActionDefault,
                             My.Resources.bin32) = Windows.Forms.DialogResult.Yes Then

            BGFunc(
                Function()
                    Dim cads As New db.db_ads.collection(CURRENT_USER.email)
                    Return cads.DeleteFile(key)
                End Function,
                Sub(result As Boolean)
                    ' result is the Boolean returned by DeleteFile.
                    If result Then
                        'write log
                        WriteLog("frmAdsEditor.btnDelete_Click", New WriteLogArg() {
                                       New WriteLogArg("Action", "Delete Ads"),
                                       New WriteLogArg("Key", key),
                                       New WriteLogArg("Name", thisAdsTitle())}, EventLogEntryType.SuccessAudit)

                        'set change to false
                        change = False

                        'reload ads
                        If Not MAINFORM.frmAds Is Nothing Then MAINFORM.frmAds.LoadAds()

                        'delete this ads from existing schedule
                        CleanUpSchedule()

                        'return
                        btnCancel.PerformClick()
                    Else
                        WriteLog("frmAdsEditor.btnDelete_Click", New WriteLogArg() {
                                       New WriteLogArg("Action", "Fail Delete Ads"),
                                       New WriteLogArg("Key", key),
                                       New WriteLogArg("Name", thisAdsTitle())}, EventLogEntryType.Error)
                    End If
                End Sub, Nothing, False)
        End If
    End Sub

    ''' <summary>
    ''' Runs only while the schedule form exists. Every saved schedule whose ad list refers to a key
    ''' that no longer exists is rewritten with only the existing keys, so ads k1 and k2 with k2
    ''' deleted becomes just k1. Schedules whose keys all still exist are not saved again.
    ''' </summary>
    Private Sub CleanUpSchedule()
        If Not MAINFORM.frmSchedule Is Nothing Then
            Dim dbads As New db.db_ads.collection(CURRENT_USER.email)
            Dim dbschedule As New db.db_schedule.collection(CURRENT_USER.email)
            Dim d As List(Of db.db_schedule.item) = dbschedule.GetListOfData(Nothing, -1)
            If Not d Is Nothing AndAlso d.Count > 0 Then
                ' The schedule form's wtch stops raising events before the schedule files are
                ' rewritten.
                Dim wtchEnabled As Boolean = MAINFORM.frmSchedule.wtch.EnableRaisingEvents
                MAINFORM.frmSchedule.wtch.EnableRaisingEvents = False
                BGFunc(
                    Function()
                        Dim res As Boolean = False

                        For Each s As db.db_schedule.item In d
                            If Not s.ads Is Nothing AndAlso s.ads.Count > 0 Then
                                ' Each key is checked with IsExists. One missing key is enough to
                                ' rewrite the schedule, and the rewrite keeps the remaining keys
                                ' in their order.
                                Dim adxNotExists As String = (From a As String In s.ads Where Not dbads.IsExists(a) Select a).FirstOrDefault()
                                If Not adxNotExists Is Nothing Then
                                    s.ads = (From a As String In s.ads Where dbads.IsExists(a) Select a).ToList()
                                    s = dbschedule.SaveFile(s, False, False)
                                    res = True
                                End If
                            End If
                        Next

                        Return res
                    End Function,
                    Sub(result As Boolean)
                        ' When any schedule was rewritten, the open schedule form is closed and
                        ' disposed and its reference cleared, discarding its stale copy of the
                        ' schedules.
                        If result Then
                            'reload schedule
                            MAINFORM.frmSchedule.Close()
                            MAINFORM.frmSchedule.Dispose()
                            MAINFORM.frmSchedule = Nothing
                        ElseIf Not MAINFORM.frmSchedule Is Nothing Then
                            MAINFORM.frmSchedule.wtch.EnableRaisingEvents = wtchEnabled
                        End If
                    End Sub, Nothing, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles the active flag by flipping the caption, icon and inactive banner together. The
    ''' caption is the value Save and Save As read.
    ''' </summary>
    Private Sub btnCheckUncheck_Click(sender As Object, e As EventArgs) Handles btnSetActiveInactive.Click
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
    ''' Adds an empty tab and selects it, so the text box shows its empty text. It enables Delete
    ''' and disables Add once five tabs exist.
    ''' </summary>
    Private Sub btnAddAds_Click(sender As Object, e As EventArgs) Handles btnAddAds.Click
        tabAds.TabPages.Add("Ads " & (tabAds.TabCount + 1))
        ' An empty Tag rather than Nothing, so switching to the tab shows an empty text box.
        tabAds.TabPages(tabAds.TabPages.Count - 1).Tag = ""
        tabAds.TabPages(tabAds.TabPages.Count - 1).UseVisualStyleBackColor = True
        tabAds.SelectedIndex = tabAds.TabPages.Count - 1
        btnDeleteAds.Enabled = True
        If tabAds.TabPages.Count >= 5 Then btnAddAds.Enabled = False
        change = True
    End Sub

    ''' <summary>
    ''' Removes the selected ad text by shifting every later text one tab to the left and dropping
    ''' the last tab, so the titles stay numbered 1 to n. Texts A, B, C with the second tab selected
    ''' become A, C. The text box is then refilled from whichever tab is selected.
    ''' </summary>
    Private Sub btnDelAds_Click(sender As Object, e As EventArgs) Handles btnDeleteAds.Click
        Dim index As Integer = tabAds.SelectedIndex
        For i As Integer = index To tabAds.TabCount - 2
            tabAds.TabPages(i).Tag = tabAds.TabPages(i + 1).Tag
        Next
        tabAds.TabPages.RemoveAt(tabAds.TabPages.Count - 1)
        txtAds.Text = tabAds.TabPages(tabAds.SelectedIndex).Tag
        btnAddAds.Enabled = True
        ' Delete is disabled when one tab remains, which keeps at least one ad tab.
        If tabAds.TabPages.Count = 1 Then btnDeleteAds.Enabled = False
        change = True
    End Sub

    ''' <summary>
    ''' One text box serves all ad tabs: switching tabs loads that tab's stored text into it.
    ''' </summary>
    Private Sub tabAds_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabAds.SelectedIndexChanged
        If tabAds.SelectedIndex > -1 Then
            txtAds.Text = tabAds.TabPages(tabAds.SelectedIndex).Tag
            txtAds.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Every edit is copied into the selected tab's Tag, which is where Save reads the texts from.
    ''' Loading text on a tab switch also passes through here and sets change.
    ''' </summary>
    Private Sub txtAds_TextChanged(sender As Object, e As EventArgs) Handles txtAds.TextChanged
        If tabAds.SelectedIndex > -1 Then
            tabAds.TabPages(tabAds.SelectedIndex).Tag = txtAds.Text
            change = True
        End If
    End Sub

    ''' <summary>
    ''' Same as adding an ad text, for the follow-up tabs, capped at five.
    ''' </summary>
    Private Sub btnAddBump_Click(sender As Object, e As EventArgs) Handles btnAddBump.Click
        tabBump.TabPages.Add("Bump " & (tabBump.TabCount + 1))
        tabBump.TabPages(tabBump.TabPages.Count - 1).Tag = ""
        tabBump.TabPages(tabBump.TabPages.Count - 1).UseVisualStyleBackColor = True
        tabBump.SelectedIndex = tabBump.TabPages.Count - 1
        btnDeleteBump.Enabled = True
        If tabBump.TabPages.Count >= 5 Then btnAddBump.Enabled = False
        change = True
    End Sub

    ''' <summary>
    ''' Same shift-and-drop removal as for ad texts: X, Y, Z with the first tab selected become Y,
    ''' Z.
    ''' </summary>
    Private Sub btnDeleteBump_Click(sender As Object, e As EventArgs) Handles btnDeleteBump.Click
        Dim index As Integer = tabBump.SelectedIndex
        For i As Integer = index To tabBump.TabCount - 2
            tabBump.TabPages(i).Tag = tabBump.TabPages(i + 1).Tag
        Next
        tabBump.TabPages.RemoveAt(tabBump.TabPages.Count - 1)
        txtBump.Text = tabBump.TabPages(tabBump.SelectedIndex).Tag
        btnAddBump.Enabled = True
        If tabBump.TabPages.Count = 1 Then btnDeleteBump.Enabled = False
        change = True
    End Sub

    ''' <summary>
    ''' Loads the selected follow-up tab's text into the shared bump text box.
    ''' </summary>
    Private Sub tabBump_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabBump.SelectedIndexChanged
        If tabBump.SelectedIndex > -1 Then
            txtBump.Text = tabBump.TabPages(tabBump.SelectedIndex).Tag
            txtBump.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Copies edits into the selected follow-up tab's Tag, which Save reads.
    ''' </summary>
    Private Sub txtBump_TextChanged(sender As Object, e As EventArgs) Handles txtBump.TextChanged
        If tabBump.SelectedIndex > -1 Then
            tabBump.TabPages(tabBump.SelectedIndex).Tag = txtBump.Text
            change = True
        End If
    End Sub

    Private Sub txtTitle_TextChanged(sender As Object, e As EventArgs) Handles txtTitle.TextChanged
        change = True
    End Sub

    Private Sub chkRandomPicture_CheckedChanged(sender As Object, e As EventArgs) Handles chkRandomPicture.CheckedChanged
        change = True
    End Sub

    ''' <summary>
    ''' Shared by the three picture slots, with sender as the clicked panel. GetPictureFile reports
    ''' either a chosen file name or an error text. If the slot already holds a picture inside the
    ''' current user's own picture folder, that file is deleted first and any delete failure is
    ''' ignored. The new file is then stored through SavePictureToDB, and the returned path becomes
    ''' the slot's Tag and image.
    ''' </summary>
    Private Sub p1_Click(sender As Object, e As EventArgs) Handles p1.Click, p2.Click, p3.Click
        GetPictureFile(
            Sub(filename As String, err As String)
                If Not filename Is Nothing Then
                    Dim pb As Panel = sender
                    If Not pb.Tag Is Nothing Then
                        If CType(pb.Tag, String).StartsWith(UserAppDataDir() & "\data\" & CURRENT_USER.email & "\picture\") Then
                            Dim pfile As New IO.FileInfo(pb.Tag)
                            pb.Tag = Nothing
                            SetSlotImage(pb, My.Resources.picture_add)
                            pb.BackgroundImageLayout = ImageLayout.Center
                            Try
                                If pfile.Exists Then pfile.Delete()
                            Catch ex As Exception

                            End Try
                        End If
                    End If

                    'save to database
                    Dim dbfile As String = SavePictureToDB(filename, CURRENT_USER.email)
                    pb.Tag = dbfile
                    SetSlotImage(pb, LoadPicture(dbfile))
                    pb.BackgroundImageLayout = ImageLayout.Zoom

                    'set change
                    change = True
                ElseIf Not err Is Nothing Then
                    'scroll to top
                    pnlBody.AutoScrollPosition = New Point(0, 0)
                    ' A failed import leaves the slot as it was and shows the error at the top of
                    ' the body.
                    noti.Show(ctrl.noti.ColorStyleType.ActionWarning, "Fail import picture", err, 5000, Nothing, True)
                End If
            End Sub)
    End Sub

    ''' <summary>
    ''' Shared by the three remove buttons. The button's name chooses the slot, whose path is
    ''' cleared so GetPicture skips it.
    ''' </summary>
    Private Sub btn_del_p1_Click(sender As Object, e As EventArgs) Handles btn_del_p1.Click, btn_del_p2.Click, btn_del_p3.Click
        Dim cbtn As ctrl.btn = sender
        Select Case cbtn.Name
            Case "btn_del_p1"
                p1.Tag = Nothing
                SetSlotImage(p1, My.Resources.picture_add)
                p1.BackgroundImageLayout = ImageLayout.Center
            Case "btn_del_p2"
                p2.Tag = Nothing
                SetSlotImage(p2, My.Resources.picture_add)
                p2.BackgroundImageLayout = ImageLayout.Center
            Case "btn_del_p3"
                p3.Tag = Nothing
                SetSlotImage(p3, My.Resources.picture_add)
                p3.BackgroundImageLayout = ImageLayout.Center
        End Select

        'set change
        change = True
    End Sub

    Private Sub p1_Paint(sender As Object, e As PaintEventArgs) Handles p1.Paint

    End Sub
End Class
