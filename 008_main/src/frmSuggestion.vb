Imports gen.general.generalFunc
Imports gen.XML
Imports gen.IO
Imports gen.db.dbFunc

''' <summary>
''' Works with its designer half. pnlPicture.Tag is the state the handlers share: it holds the full
''' path of the attached picture file, or Nothing when there is none. btnPicture_Click sets it,
''' btnDeletePicture_Click clears it, and btnSend_Click reads it to decide whether to upload a
''' picture.
''' </summary>
Public Class frmSuggestion


    ''' <summary>
    ''' Makes the screen borderless and the same size as MAINFORM's MDI client area.
    ''' </summary>
    Private Sub me_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Width = MAINFORM.MDIClient.Width
        Me.Height = MAINFORM.MDIClient.Height

    End Sub

    ''' <summary>
    ''' Clears the "0" Tag set in the designer, then runs the field setup through FuncTimer instead
    ''' of inline.
    ''' </summary>
    Private Sub me_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Me.Tag = Nothing

        FuncTimer(
        Sub()

            SetPlaceHolder(Me.txtContactEmail)
            SetPlaceHolder(Me.txtTitle)
            SetPlaceHolder(Me.txtMessage)

            SetCtrlA(Me.txtMessage)

            ' Fills the contact email with the value stored for CURRENT_USER.email. A successful
            ' send writes the typed email back to the same key, so it is there next time.
            Me.txtContactEmail.Text = UserContactEmail(CURRENT_USER.email)

        End Sub, 1)

    End Sub

    ''' <summary>
    ''' Each navigation button calls MAINFORM.Launch with the matching form and the same three
    ''' trailing arguments. Only the target form differs.
    ''' </summary>
    Private Sub btnAbout_Click(sender As Object, e As EventArgs) Handles btnAbout.Click
        MAINFORM.Launch(MAINFORM.frmAbout, Nothing, False, False)
    End Sub

    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        MAINFORM.Launch(MAINFORM.frmSetting, Nothing, False, False)
    End Sub

    Private Sub btnUser_Click(sender As Object, e As EventArgs) Handles btnUser.Click
        MAINFORM.Launch(MAINFORM.frmUser, Nothing, False, False)
    End Sub

    Private Sub btnFBSupportDashboard_Click(sender As Object, e As EventArgs) Handles btnFBSupportDashboard.Click
        MAINFORM.Launch(MAINFORM.frmFBSupportDashboard, Nothing, False, False)
    End Sub

    Private Sub btnPostCount_Click(sender As Object, e As EventArgs) Handles btnPostCount.Click
        MAINFORM.Launch(MAINFORM.frmPostCount, Nothing, False, False)
    End Sub

    Private Sub btnReportBug_Click(sender As Object, e As EventArgs) Handles btnReportBug.Click
        MAINFORM.Launch(MAINFORM.frmReportBug, Nothing, False, False)
    End Sub

    Private Sub btnLog_Click(sender As Object, e As EventArgs) Handles btnLog.Click
        MAINFORM.Launch(MAINFORM.frmLog, Nothing, False, False)
    End Sub

    Private Sub btnPlugin_Click(sender As Object, e As EventArgs) Handles btnPlugin.Click
        MAINFORM.Launch(MAINFORM.frmPlugin, Nothing, False, False)
    End Sub

    ''' <summary>
    ''' Validates the fields, checks the network, reads the optional picture, then calls the guest
    ''' SOAP service through BGFunc. The completion callback writes a log entry and shows a
    ''' notification for each outcome.
    ''' </summary>
    Private Sub btnSend_Click(sender As System.Object, e As System.EventArgs) Handles btnSend.Click

        Dim p As Byte()

        ' All three boxes must pass IsTextBoxNotEmpty. If not, nothing is sent and the warning in
        ' the outer Else is shown.
        If IsTextBoxNotEmpty({Me.txtContactEmail, Me.txtMessage, Me.txtTitle}) Then
            If NETWORKAVAIABLE Then

                ' Stops a second send while a request is in flight. The completion callback turns
                ' the button back on for both success and failure.
                btnSend.Enabled = False

                p = Nothing
                ' The picture path is kept here, because Tag may have changed by the time the send
                ' completes and btnDeletePicture.PerformClick there sets Tag to Nothing. Without this
                ' copy the file could not be deleted afterwards.
                Dim tmp As String = CStr(pnlPicture.Tag)

                ' With no picture attached, Tag is Nothing, so p stays Nothing and the service
                ' receives Nothing for the picture.
                If pnlPicture.Tag IsNot Nothing Then
                    p = ConvertImageFiletoBytes(CStr(pnlPicture.Tag))
                End If

                ' The SuggestionArg is built on the UI thread when the button is clicked. The
                ' background function therefore uses only these captured values and never reads
                ' the controls.
                BGFunc(Of SuggestionArg(Of String, String, String, Byte(), String, String, Boolean), String)(
                    Function(arg As SuggestionArg(Of String, String, String, Byte(), String, String, Boolean)) As String
                        ' A new SOAP client is created for every send.
                        Dim q As New service_guest.guestSoapClient
                        Return q.SendSuggest(arg.sender, arg.contactviaemail, arg.contact, arg.title, arg.msg, arg.picture, arg.appversion)
                    End Function,
                    Sub(result As String)
                        btnSend.Enabled = True
                        ' Only a Nothing result takes the failure branch. Any other string,
                        ' including an empty one, counts as sent.
                        If Not IsNothing(result) Then
                            ' Newlines in the message are changed to <br/> before the message is
                            ' logged.
                            WriteLog("frmSuggestion.btnSend_Click",
                                     {New WriteLogArg("Action", "Send Suggestion"),
                                      New WriteLogArg("Contact Email", TextBoxValue(txtContactEmail)),
                                      New WriteLogArg("Title", TextBoxValue(txtTitle)),
                                      New WriteLogArg("Message", TextBoxValue(txtMessage).Replace(vbNewLine, "<br/>"))}, EventLogEntryType.SuccessAudit)

                            UserContactEmail(CURRENT_USER.email) = TextBoxValue(txtContactEmail)

                            Me.txtMessage.Text = ""
                            Me.txtTitle.Text = ""
                            ' Reuses the remove-picture handler to clear Tag and restore the
                            ' placeholder image. That handler does not touch the file on disk.
                            If CStr(pnlPicture.Tag) = tmp Then
                                btnDeletePicture.PerformClick()
                            End If
                            ' Scrolls to the top so the notification, which is docked at the top
                            ' of pnlBody, can be seen.
                            Me.pnlBody.AutoScrollPosition = New System.Drawing.Point(0, 0)
                            noti.Show(ctrl.noti.ColorStyleType.Success, "Inquiry sent", "Thank you for your question. We will respone to your question as soon as possible.", 5000, Nothing, True)

                            If Not IsNothing(tmp) Then
                                DeleteFile(tmp)
                            End If
                        Else
                            ' On failure the title, message and picture are all kept, so the user
                            ' can send again without retyping.
                            Me.pnlBody.AutoScrollPosition = New System.Drawing.Point(0, 0)
                            noti.Show(ctrl.noti.ColorStyleType.Warning, "Fail sent suggestion", "Please try again later.", 5000, Nothing, True)
                            WriteLog("frmSuggestion.btnSend_Click",
                                     {New WriteLogArg("Action", "Fail Send Suggestion"),
                                      New WriteLogArg("Contact Email", TextBoxValue(txtContactEmail)),
                                      New WriteLogArg("Title", TextBoxValue(txtTitle)),
                                      New WriteLogArg("Message", TextBoxValue(txtMessage).Replace(vbNewLine, "<br/>"))}, EventLogEntryType.Error)
                        End If
                    End Sub, New SuggestionArg(Of String, String, String, Byte(), String, String, Boolean)(TextBoxValue(Me.txtContactEmail), TextBoxValue(Me.txtTitle), TextBoxValue(Me.txtMessage), p, ApplicationVersion(), CURRENT_USER.email, chkSendEmail.Checked), Nothing)

            Else
                Me.pnlBody.AutoScrollPosition = New System.Drawing.Point(0, 0)
                noti.Show(ctrl.noti.ColorStyleType.Fail, "Fail to connect server", "Please check your internet connection.", 5000, My.Resources.transmit_error, True)
            End If
        Else
            Me.pnlBody.AutoScrollPosition = New System.Drawing.Point(0, 0)
            noti.Show(ctrl.noti.ColorStyleType.Warning, "Insufficient Information", "Please check the contact email, title and message are provided", 5000, Nothing, True)
        End If

    End Sub

    ''' <summary>
    ''' Handles both the button and a click on the picture panel. If GetPictureFile returns neither
    ''' a path nor an error, nothing changes.
    ''' </summary>
    Private Sub btnPicture_Click(sender As System.Object, e As System.EventArgs) Handles btnPicture.Click, pnlPicture.Click
        GetPictureFile(
            Sub(p As String, err As String)
                If Not IsNothing(p) Then
                    With pnlPicture

                        ' A previous picture's file is deleted only if its path lies under this
                        ' user's picture folder. Otherwise its Tag is simply overwritten below.
                        If .Tag IsNot Nothing Then
                            If CStr(.Tag).StartsWith(UserAppDataDir() & "\data\" & CURRENT_USER.email & "\picture\") Then
                                ' The FileInfo is created before Tag is cleared, because
                                ' afterwards the path is gone.
                                Dim f As New IO.FileInfo(CStr(.Tag))
                                .Tag = Nothing
                                .BackgroundImage = My.Resources.picture_add
                                .BackgroundImageLayout = ImageLayout.Center
                                ' A failed delete is ignored, so the old file may stay on disk.
                                Try
                                    If f.Exists Then
                                        f.Delete()
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                        End If

                        ' The panel shows and keeps the path returned by SavePictureToDB, not the
                        ' path the user picked. That stored copy is what a successful send deletes
                        ' later.
                        Dim fn As String = SavePictureToDB(p, CURRENT_USER.email)

                        .Tag = fn
                        .BackgroundImage = LoadPicture(fn)
                        .BackgroundImageLayout = ImageLayout.Zoom

                    End With
                Else
                    If Not IsNothing(err) Then
                        Me.pnlBody.AutoScrollPosition = New System.Drawing.Point(0, 0)
                        noti.Show(ctrl.noti.ColorStyleType.Fail, "Fail import picture", err, 5000, Nothing, True)
                    End If
                End If
            End Sub)
    End Sub

    ''' <summary>
    ''' Only detaches the picture: Tag is cleared and the placeholder image is restored. The file on
    ''' disk is left in place.
    ''' </summary>
    Private Sub btnDeletePicture_Click(sender As System.Object, e As System.EventArgs) Handles btnDeletePicture.Click
        With pnlPicture
            .Tag = Nothing
            .BackgroundImage = My.Resources.picture_add
            .BackgroundImageLayout = ImageLayout.Center
        End With
    End Sub

End Class
