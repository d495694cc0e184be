Imports System.IO
Imports System.Reflection
Imports gen.IO
Imports gen.general

Partial Public Class frmPlugin

#Region "Declaration"
    ''' <summary>
    ''' Holds every plugin button that LoadDLL creates, in load order, so the last entry is always
    ''' the button just added.
    ''' </summary>
    Friend WithEvents obj As New List(Of ctrl.btn)
#End Region

#Region "Event"
    Private Sub me_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        ' Sizing the form to MAINFORM's MDI client area makes this borderless screen fill the
        ' space the other screens use.
        Me.Width = MAINFORM.MDIClient.Width
        Me.Height = MAINFORM.MDIClient.Height
    End Sub

    Private Sub me_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Tag = Nothing

        ' Plugin loading is started through FuncTimer from Shown instead of Load, so the side menu
        ' and the tips panel are already on screen while the assemblies are read.
        FuncTimer(AddressOf LoadPrlugin, 1)
    End Sub

    Private Sub btnAbout_Click(sender As Object, e As EventArgs) Handles btnAbout.Click
        ' Every menu button hands MAINFORM.Launch the target screen's type and MAINFORM's field
        ' for it, always with the same Nothing, False, False arguments.
        MAINFORM.Launch(Of frmAbout)(MAINFORM.frmAbout, Nothing, False, False)
    End Sub

    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        MAINFORM.Launch(Of frmSetting)(MAINFORM.frmSetting, Nothing, False, False)
    End Sub

    Private Sub btnUser_Click(sender As Object, e As EventArgs) Handles btnUser.Click
        MAINFORM.Launch(Of frmUser)(MAINFORM.frmUser, Nothing, False, False)
    End Sub

    Private Sub btnFBSupportDashboard_Click(sender As Object, e As EventArgs) Handles btnFBSupportDashboard.Click
        MAINFORM.Launch(Of frmFBSupportDashboard)(MAINFORM.frmFBSupportDashboard, Nothing, False, False)
    End Sub

    Private Sub btnPostCount_Click(sender As Object, e As EventArgs) Handles btnPostCount.Click
        MAINFORM.Launch(Of frmPostCount)(MAINFORM.frmPostCount, Nothing, False, False)
    End Sub

    Private Sub btnReportBug_Click(sender As Object, e As EventArgs) Handles btnReportBug.Click
        MAINFORM.Launch(Of frmReportBug)(MAINFORM.frmReportBug, Nothing, False, False)
    End Sub

    Private Sub btnSuggestion_Click(sender As Object, e As EventArgs) Handles btnSuggestion.Click
        MAINFORM.Launch(Of frmSuggestion)(MAINFORM.frmSuggestion, Nothing, False, False)
    End Sub

    Private Sub btnLog_Click(sender As Object, e As EventArgs) Handles btnLog.Click
        MAINFORM.Launch(Of frmLog)(MAINFORM.frmLog, Nothing, False, False)
    End Sub

    ''' <summary>
    ''' Scans only the top level of the plugin folder next to the program; a missing folder or one
    ''' with no dll files returns without adding any buttons.
    ''' </summary>
    Friend Sub LoadPrlugin()
        Dim workingdir As String = ApplicationDir() & "\plugin\"
        If DirectoryExists(workingdir) = True Then

            If GetDirectoryFileCount(workingdir, "dll", Nothing) > 0 Then
                'get list of the dlls present in the plugins folder
                Dim dlls = GetDirectoryFileName(workingdir, "dll", Nothing, SearchOption.TopDirectoryOnly, False)

                For Each l In dlls
                    ' The names come back without their extension, so ".dll" is appended again to
                    ' build each path; buttons appear in the order the names are returned.
                    LoadDLL(workingdir & l & ".dll")
                Next
            End If
        Else
            Exit Sub
        End If
    End Sub

    Private Sub LoadDLL(ByVal path As String)
        Dim assem As Assembly = Nothing
        Dim isAssemblyLoadedSuccess As Boolean = False
        Try
            ' The file is read inside the Try, so an unreadable file, like load and type errors
            ' below, only skips that one file.
            Dim bytes As Byte() = System.IO.File.ReadAllBytes(path)
            ' Loading from a byte array, rather than the path, keeps the dll file on disk from
            ' being locked while the program runs.
            assem = Assembly.Load(bytes)
            isAssemblyLoadedSuccess = True
        Catch ex As Exception
            isAssemblyLoadedSuccess = False

        End Try

        Dim intfaceTyp As Type = Nothing
        Dim isPluginFound As Boolean = False
        If isAssemblyLoadedSuccess Then

            Try
                Dim types As Type() = assem.GetTypes()
                For Each type As Type In types
                    ' Only the first concrete class assignable to iplugin is used, so one dll yields
                    ' at most one button.
                    If GetType(plugin.iplugin).IsAssignableFrom(type) AndAlso type.IsClass AndAlso Not type.IsAbstract Then
                        'yes we have found a pluging

                        isPluginFound = True
                        intfaceTyp = type


                        Exit For 'we found the plugin.. now its the time to exit the loop
                    End If
                Next
            Catch ex As Exception
                isPluginFound = False
            End Try

        Else
            isPluginFound = False
        End If

        If isPluginFound = True Then
            'load plugin interface only if plugin exists
            Dim pluginInstance As plugin.iplugin = Activator.CreateInstance(intfaceTyp)
            Console.WriteLine(pluginInstance.Name)

            'by this the most important part is creating the button
            Dim btn As New ctrl.btn

            With btn
                .Name = "btnPlugin_" & pluginInstance.Name
                .BackColor = Color.FromArgb(222, 222, 222)
                .ButtonPadding = New Padding(0, 0, 0, 10)
                .ColorStyle = ctrl.btn.ButtonStyle.Dark
                .Cursor = Cursors.Hand
                .Dock = DockStyle.Top
                .ForeColor = Color.Black
                .Image = pluginInstance.Icon
                .ImageAlign = ContentAlignment.MiddleCenter
                .ShowBottomBorder = False
                .ShowTopBorder = False
                ' At 105 by 82 pixels, the buttons sit side by side in the flow panel and wrap to
                ' a new row when a row is full.
                .Size = New Size(105, 82)
                .TabIndex = 14
                .Text = pluginInstance.Title
                .TextAlign = ContentAlignment.MiddleCenter
                .TextPadding = 4
                ' The plugin instance stored in Tag is what the click and hover handlers read
                ' back.
                .Tag = pluginInstance
            End With


            obj.Add(btn)
            Me.list.Controls.Add(btn)

            ' Index Count - 1 is the button just added, so each handler is attached once to each
            ' new button.
            AddHandler obj(obj.Count - 1).Click, AddressOf btnPlugin_Click
            AddHandler obj(obj.Count - 1).MouseHover, AddressOf btnPlugin_MouseHover
        End If

    End Sub

    Private Sub btnPlugin_Click(sender As Object, e As EventArgs)
        With CType(sender, ctrl.btn)
            With CType(.Tag, plugin.iplugin)

                ' Runs the plugin for the current user's email with this button and MAINFORM, and
                ' gives it a callback that uses FuncTimer to call MAINFORM.CloseAllForms with
                ' 1000.
                .Invoke(CURRENT_USER.email, sender, MAINFORM, Sub()
                                                                  FuncTimer(AddressOf MAINFORM.CloseAllForms, 1000)
                                                              End Sub)
            End With
        End With
    End Sub

    Private Sub btnPlugin_MouseHover(sender As Object, e As EventArgs)
        Dim pluginButton As ctrl.btn = CType(sender, ctrl.btn)
        Dim pluginInstance As plugin.iplugin = CType(pluginButton.Tag, plugin.iplugin)

        ' Replaces the tips text with this plugin's icon, title and description, which stay shown
        ' until another plugin button is hovered.
        noti.Icon = pluginInstance.Icon
        noti.Title = pluginInstance.Title
        noti.Message = pluginInstance.Description
    End Sub

#End Region
End Class
