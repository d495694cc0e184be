Imports gen.general
Imports gen

''' <summary>
''' Backs the report screen. The path of the attached picture is kept in pnlPicture.Tag, which the
''' picture handlers set or clear and btnSend_Click reads; Nothing there means no picture is
''' attached.
''' </summary>
Public Class frmReportBug

    ''' <summary>
    ''' Sizes the form to the MDI client area of MAINFORM so it fills the main window's content area
    ''' with no border.
    ''' </summary>
    Private Sub me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Width = MAINFORM.MDIClient.Width
        Me.Height = MAINFORM.MDIClient.Height
    End Sub

    ''' <summary>
    ''' Clears the Tag that the designer set to "0", then runs the text box setup and LoadInfo
    ''' through FuncTimer rather than directly inside the Shown handler.
    ''' </summary>
    Private Sub me_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.Tag = Nothing
        FuncTimer(Sub()
                      SetCtrlA(txtMessage)
                      LoadInfo()
                  End Sub, 1)
    End Sub

#Region "Sidebar Click"
    ''' <summary>
    ''' Each sidebar handler asks MAINFORM.Launch to open the matching form through its instance
    ''' field on MAINFORM. btnReportBug has no handler here because it stands for this screen.
    ''' </summary>
    Private Sub btnAbout_Click(sender As Object, e As EventArgs) Handles btnAbout.Click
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

    Private Sub btnSuggestion_Click(sender As Object, e As EventArgs) Handles btnSuggestion.Click
        MAINFORM.Launch(Of frmSuggestion)(MAINFORM.frmSuggestion, Nothing, False, False)
    End Sub

    Private Sub btnLog_Click(sender As Object, e As EventArgs) Handles btnLog.Click
        MAINFORM.Launch(Of frmLog)(MAINFORM.frmLog, Nothing, False, False)
    End Sub

    Private Sub btnPlugin_Click(sender As Object, e As EventArgs) Handles btnPlugin.Click
        MAINFORM.Launch(Of frmPlugin)(MAINFORM.frmPlugin, Nothing, False, False)
    End Sub
#End Region

    ''' <summary>
    ''' Fills the form in two stages: placeholders and read-only system captions first, then the
    ''' contact email saved for the current account. btnSend_Click sends these caption texts as they
    ''' are, so changing their wording changes what the service receives.
    ''' </summary>
    Friend Sub LoadInfo()
        '======= Load the default info =======
        'Set the place holder
        SetPlaceHolder(txtContactEmail)
        SetPlaceHolder(txtTitle)
        SetPlaceHolder(txtMessage)

        'Set operating system
        Dim _Bit As String = IIf(Environment.Is64BitOperatingSystem, "x64", IIf(My.Computer.Info.OSFullName.Contains("Windows XP"), "32bit", "x86"))
        ' Picks the bitness suffix: a 64-bit OS gives "x64"; otherwise "32bit" if the OS name
        ' contains "Windows XP", else "x86". For example, a 32-bit Windows 7 shows its full name
        ' followed by "(x86)".
        capOperatingSystem.Text = My.Computer.Info.OSFullName & " (" & _Bit & ")"

        'Set application version
        capApplicationVersion.Text = ApplicationVersion()

        'Set account expired date
        capAccExpiredDate.Text = DateFormat(CURRENT_USER.expired, DateFormatType.Month_Name, "")

        'Set Microsoft Internet Explorer version
        capInternetExplorer.Text = "IE" & GetIEVersion()

        'Set user account control (UAC) status
        capUserAccountControl.Text = IIf(CheckUACLevel() = 0, "Deactive", "Active")

        '======= Load the previous info =======
        'Set contact email 
        txtContactEmail.Text = UserContactEmail(CURRENT_USER.email)
    End Sub

#Region "Send"

    ''' <summary>
    ''' Sends only if the contact email, title and message are all filled and the network flag is
    ''' set. Each failed check shows its own warning banner and sends nothing.
    ''' </summary>
    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        If IsTextBoxNotEmpty(txtContactEmail, txtMessage, txtTitle) Then
            If NETWORKAVAIABLE = True Then
                ' Disabled so repeated clicks cannot start a second send; the result callback
                ' turns it back on for both success and failure.
                btnSend.Enabled = False

                ' The picture file is read into bytes here, before the send starts; with no path
                ' in the Tag the picture argument stays Nothing.
                Dim _Picture() As Byte = Nothing
                If pnlPicture.Tag IsNot Nothing Then _Picture = ConvertImageFiletoBytes(CStr(pnlPicture.Tag))
                ' The path of the picture sent is kept for the completion, since another picture
                ' may be attached while the send runs and btnDeletePicture clears the Tag.
                Dim oldPicture As String = CStr(pnlPicture.Tag)

                ' The first lambda builds the SOAP call only from arg, whose values are taken from
                ' the controls when its BugReportArg is built below. The second lambda handles the
                ' returned string. The UAC flag is True only when the caption is exactly "Active",
                ' so a change to the wording in LoadInfo would send False.
                BGFunc(Function(arg As BugReportArg(Of String, String, String, Boolean, String, Date, String, String, Byte(), String, Boolean))
                           ' A new service client is created for every send.
                           Using sService As New service_guest.guestSoapClient
                               Return sService.SendBug(arg.sender, arg.contactviaemail, arg.contact, arg.os, arg.ie, arg.uac, arg.appversion, arg.expdate, arg.title, arg.msg, arg.picture)
                           End Using
                       End Function _
                       , Sub(result As String)
                             btnSend.Enabled = True
                             ' A non-Nothing result counts as success. Both outcomes write a log
                             ' entry with the same fields and differ only in the action text and
                             ' the event entry type; line breaks in the message are turned into
                             ' "<br/>" for the log.
                             If Not result Is Nothing Then
                                 'Sending success
                                 WriteLog("frmReportBug.btnSend_Click", New WriteLogArg() {
                                          New WriteLogArg("Action", "Send Bug Report"),
                                          New WriteLogArg("Contact Email", TextBoxValue(txtContactEmail)),
                                          New WriteLogArg("Operating System", capOperatingSystem.Text),
                                          New WriteLogArg("Internet Explorer", capInternetExplorer.Text),
                                          New WriteLogArg("User Acc Control", capUserAccountControl.Text),
                                          New WriteLogArg("Application Version", capApplicationVersion.Text),
                                          New WriteLogArg("Acc Expired Date", CURRENT_USER.expired),
                                          New WriteLogArg("Title", TextBoxValue(txtTitle)),
                                          New WriteLogArg("Message", TextBoxValue(txtMessage).Replace(vbNewLine, "<br/>"))
                                         }, Diagnostics.EventLogEntryType.SuccessAudit)
                                 ' Saves the email under the account's email so LoadInfo puts it
                                 ' back the next time the form is shown.
                                 UserContactEmail(CURRENT_USER.email) = TextBoxValue(txtContactEmail)
                                 txtMessage.Text = ""
                                 txtTitle.Text = ""
                                 ' Reuses the remove-picture handler to reset the picture panel;
                                 ' that handler does not delete the file. A picture attached
                                 ' during the send stays.
                                 If CStr(pnlPicture.Tag) = oldPicture Then btnDeletePicture.PerformClick()

                                 ' Scrolls pnlBody to the top because the noti banner is docked at
                                 ' the top of it and would otherwise be out of view.
                                 pnlBody.AutoScrollPosition = New Drawing.Point(0, 0)
                                 noti.Show(ctrl.noti.ColorStyleType.Success, "Bug report sent", "Thank you for your report. We will review your report as soon as possible.", 5000, Nothing, True)
                                 ' The stored copy of the picture is deleted only after a
                                 ' successful send. After a failed send the file stays attached so
                                 ' the user can try again.
                                 If oldPicture IsNot Nothing Then gen.IO.ioFunc.DeleteFile(oldPicture)
                             Else
                                 'Sending error
                                 WriteLog("frmReportBug.btnSend_Click", New WriteLogArg() {
                                          New WriteLogArg("Action", "Fail Send Bug Report"),
                                          New WriteLogArg("Contact Email", TextBoxValue(txtContactEmail)),
                                          New WriteLogArg("Operating System", capOperatingSystem.Text),
                                          New WriteLogArg("Internet Explorer", capInternetExplorer.Text),
                                          New WriteLogArg("User Acc Control", capUserAccountControl.Text),
                                          New WriteLogArg("Application Version", capApplicationVersion.Text),
                                          New WriteLogArg("Acc Expired Date", CURRENT_USER.expired),
                                          New WriteLogArg("Title", TextBoxValue(txtTitle)),
                                          New WriteLogArg("Message", TextBoxValue(txtMessage).Replace(vbNewLine, "<br/>"))
                                         }, Diagnostics.EventLogEntryType.Error)
                             End If
                         End Sub _
                       , New BugReportArg(Of String, String, String, Boolean, String, Date, String, String, Byte(), String, Boolean)(
                                                                             TextBoxValue(txtContactEmail),
                                                                             capOperatingSystem.Text,
                                                                             capInternetExplorer.Text,
                                                                             capUserAccountControl.Text = "Active",
                                                                             capApplicationVersion.Text,
                                                                             CURRENT_USER.expired,
                                                                             TextBoxValue(txtTitle),
                                                                             TextBoxValue(txtMessage),
                                                                             _Picture,
                                                                             CURRENT_USER.email,
                                                                             chkSendEmail.Checked) _
                       , Nothing)
            Else
                ' No retry is made; the user must click Send again once connected.
                pnlBody.AutoScrollPosition = New Drawing.Point(0, 0)
                noti.Show(ctrl.noti.ColorStyleType.Wrong, "Fail to connect server", "Please check your internet connection.", 5000, My.Resources.transmit_error, True)
            End If
        Else
            pnlBody.AutoScrollPosition = New Drawing.Point(0, 0)
            noti.Show(ctrl.noti.ColorStyleType.Warning, "Insufficient Information", "Please check the contact email, title and message are provided", 5000, Nothing, True)
        End If
    End Sub

#End Region

#Region "Picture"
    ''' <summary>
    ''' Clicking the picture panel does the same as the Add Picture button. When the callback gets
    ''' neither a path nor an error, nothing changes.
    ''' </summary>
    Private Sub btnPicture_Click(sender As Object, e As EventArgs) Handles btnPicture.Click, pnlPicture.Click
        GetPictureFile(Sub(p As String, err As String)
                           If Not p Is Nothing Then
                               With pnlPicture
                                   ' An old picture is deleted only if its path lies in this
                                   ' user's picture folder under UserAppDataDir; any other path is
                                   ' only detached. Errors while deleting are ignored so the new
                                   ' picture can still be attached.
                                   If .Tag IsNot Nothing Then
                                       'Delete old picture if is located in user AppData
                                       If CStr(.Tag).StartsWith(UserAppDataDir() & "\data\" & CURRENT_USER.email & "\picture\") Then
                                           Dim value As New System.IO.FileInfo(CStr(.Tag))
                                           .Tag = Nothing
                                           .BackgroundImage = My.Resources.picture_add
                                           .BackgroundImageLayout = ImageLayout.Center
                                           Try
                                               If value.Exists Then value.Delete()
                                           Catch ex As Exception
                                           End Try
                                       End If
                                   End If

                                   'Show new picture
                                   Dim newp As String = SavePictureToDB(p, CURRENT_USER.email)
                                   ' The Tag holds the path returned by SavePictureToDB, not the
                                   ' file the user picked, so the send and the delete after it use
                                   ' that stored copy.
                                   .Tag = newp
                                   .BackgroundImage = LoadPicture(newp)
                                   ' Zoom fits the picture inside the panel. The placeholder icon
                                   ' uses Center, and the remove handler restores Center.
                                   .BackgroundImageLayout = ImageLayout.Zoom
                               End With
                           Else
                               ' An error is shown only when GetPictureFile reports one.
                               If Not err Is Nothing Then
                                   pnlBody.AutoScrollPosition = New Drawing.Point(0, 0)
                                   noti.Show(ctrl.noti.ColorStyleType.Wrong, "Fail import picture", err, 5000, Nothing, True)
                               End If
                           End If
                       End Sub)
    End Sub

    Private Sub btnDeletePicture_Click(sender As Object, e As EventArgs) Handles btnDeletePicture.Click
        ' Only detaches the picture and restores the placeholder icon; the stored file is left on
        ' disk.
        pnlPicture.Tag = Nothing
        pnlPicture.BackgroundImage = My.Resources.picture_add
        pnlPicture.BackgroundImageLayout = ImageLayout.Center
    End Sub
#End Region

End Class
