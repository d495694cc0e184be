' A custom message box. The caller fills the Friend fields before showing the form: message,
' title, MsgBoxStyle flags, optional button captions and colour styles, an optional icon and an
' optional checkbox text. Afterwards the caller reads DialogResult. Load splits the flag value
' into an icon and a button set, picks the icon image and labels up to three buttons, storing in
' each button's Tag the DialogResult it stands for. Shown renders the message as HTML in a browser
' control, sizes it from a tag-stripped label and places the checkbox below it. All three buttons
' share one click handler that copies the Tag into DialogResult and closes; the title panel and
' caption drag the borderless form.
Imports gen.general

Public Class frmMsgBox
    ''' <summary>
    ''' True only between a mouse press and release on the title panel or its caption; MouseMove
    ''' moves the form only while it is set.
    ''' </summary>
    Private drag As Boolean
    ''' <summary>
    ''' Cursor offset from the form's left edge at mouse-down, kept constant while dragging so the
    ''' form follows without jumping. For example, a cursor at x=500 over a form at Left=420 stores
    ''' 80, so a later cursor x of 600 puts Left at 520.
    ''' </summary>
    Private mousex As Integer
    Private mousey As Integer

    ''' <summary>
    ''' Nothing keeps the default word for the chosen button set; any other value replaces it, even
    ''' an empty string. btn3_caption is read only by the three-button sets.
    ''' </summary>
    Friend btn1_caption As String = Nothing
    Friend btn2_caption As String = Nothing
    Friend btn3_caption As String = Nothing
    ''' <summary>
    ''' Applied to the three buttons at the end of Load, whichever button set is chosen, hidden
    ''' buttons included.
    ''' </summary>
    Friend btn1_style As StyledButton.ButtonStyle = StyledButton.ButtonStyle.Blue
    Friend btn2_style As StyledButton.ButtonStyle = StyledButton.ButtonStyle.Gray
    Friend btn3_style As StyledButton.ButtonStyle = StyledButton.ButtonStyle.Gray
    ''' <summary>
    ''' When set, this image replaces the icon derived from the MsgBoxStyle flags.
    ''' </summary>
    Friend ico As Bitmap = Nothing

    ''' <summary>
    ''' May contain HTML tags. It must be set before Load, because Regex.Replace there rejects
    ''' Nothing.
    ''' </summary>
    Friend msg As String
    Friend title As String
    ''' <summary>
    ''' Whole MsgBoxStyle flag word: one button-set value plus at most one icon value. Only the
    ''' exact combinations listed in Load are accepted.
    ''' </summary>
    Friend btn As MsgBoxStyle
    ''' <summary>
    ''' Nothing hides the checkbox; any other value becomes its text.
    ''' </summary>
    Friend chktitle As String

    ''' <summary>
    ''' Button set and icon split out of btn by Load; the rest of Load reads these instead of btn.
    ''' </summary>
    Private msgButtons As MsgBoxStyle
    Private msgIcon As MsgBoxStyle

#Region "FORM TITLE"
    Private Sub pnlTITLE_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTitle.MouseDown, lblTitleCaptionText.MouseDown
        drag = True
        mousex = Cursor.Position.X - Me.Left
        mousey = Cursor.Position.Y - Me.Top
    End Sub
    Private Sub pnlTITLE_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTitle.MouseMove, lblTitleCaptionText.MouseMove
        If drag Then
            Me.Top = Cursor.Position.Y - mousey
            Me.Left = Cursor.Position.X - mousex
        End If
    End Sub
    Private Sub pnlTITLE_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTitle.MouseUp, lblTitleCaptionText.MouseUp
        drag = False
    End Sub
    Private Sub me_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        lblTitleCaptionText.ForeColor = Color.WhiteSmoke
    End Sub
    Private Sub me_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        lblTitleCaptionText.ForeColor = Color.FromArgb(150, 150, 150)
    End Sub
    Private Sub btnTitleButtonClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTitleBtnClose.Click
        ' The title-bar close answers with the last visible button in Tertiary, Secondary, Primary
        ' order. So YesNoCancel returns Cancel, YesNo returns No and OkOnly returns OK, through
        ' the Tag read by the shared click handler.
        If TertiaryButton.Visible = True Then TertiaryButton.PerformClick() : Me.Close() : Exit Sub
        If SecondaryButton.Visible = True Then SecondaryButton.PerformClick() : Me.Close() : Exit Sub
        PrimaryButton.PerformClick() : Me.Close() : Exit Sub
    End Sub
#End Region

    Private Sub me_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' The non-greedy pattern removes each tag on its own, so "<b>Hi</b> there" becomes "Hi
        ' there"; a greedy pattern would remove everything from the first < to the last >.
        Dim rx As New Text.RegularExpressions.Regex("<.*?>")

        ' The label gets the plain text now so that by Shown it has laid out, and its height can
        ' size the browser. 19 is the single-line position that Shown may change.
        lblCaption.Top = 19
        lblCaption.Visible = True
        lblCaption.Text = rx.Replace(msg, "")

        If title IsNot Nothing Then
            lblTitleCaptionText.Text = title
        Else
            lblTitleCaptionText.Text = "AutoPost"
        End If

        ' Checkbox visibility follows chktitle; Shown later positions it only when visible.
        If chktitle IsNot Nothing Then
            chk.Text = chktitle
            chk.Visible = True
        Else
            chk.Visible = False
        End If

        ' Matching is on the exact value of the whole flag word, and Select Case takes the first
        ' case that matches. MsgBoxStyle uses 0 to 5 for button sets and 16, 32, 48 and 64 for
        ' Critical, Question, Exclamation and Information, with 4096 for SystemModal. Critical Or
        ' Question equals 48, so the cases written that way are the Exclamation ones, which is why
        ' they set Exclamation.
        Select Case btn
            ' OkOnly is 0, so OR-ing it changes nothing: this case matches plain Critical (16).
            Case MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical
                msgIcon = MsgBoxStyle.Critical
                msgButtons = MsgBoxStyle.OkOnly
            Case MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation
                msgIcon = MsgBoxStyle.Exclamation
                msgButtons = MsgBoxStyle.OkOnly
            Case MsgBoxStyle.OkOnly Or MsgBoxStyle.Information
                msgIcon = MsgBoxStyle.Information
                msgButtons = MsgBoxStyle.OkOnly
            Case MsgBoxStyle.OkOnly Or MsgBoxStyle.Question
                msgIcon = MsgBoxStyle.Question
                msgButtons = MsgBoxStyle.OkOnly
            ' In msgIcon, SystemModal serves only as the code for the default icon; nothing in
            ' this form reads it as a modality setting.
            Case MsgBoxStyle.OkOnly Or MsgBoxStyle.SystemModal
                msgIcon = MsgBoxStyle.SystemModal
                msgButtons = MsgBoxStyle.OkOnly
            Case MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Critical
                msgIcon = MsgBoxStyle.Critical
                msgButtons = MsgBoxStyle.AbortRetryIgnore
            ' 2 + 16 + 32 = 50, the value of AbortRetryIgnore Or Exclamation.
            Case MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Critical Or MsgBoxStyle.Question
                msgIcon = MsgBoxStyle.Exclamation
                msgButtons = MsgBoxStyle.AbortRetryIgnore
            Case MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Information
                msgIcon = MsgBoxStyle.Information
                msgButtons = MsgBoxStyle.AbortRetryIgnore
            Case MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question
                msgIcon = MsgBoxStyle.Question
                msgButtons = MsgBoxStyle.AbortRetryIgnore
            Case MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.SystemModal
                msgIcon = MsgBoxStyle.SystemModal
                msgButtons = MsgBoxStyle.AbortRetryIgnore
            Case MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical
                msgIcon = MsgBoxStyle.Critical
                msgButtons = MsgBoxStyle.OkCancel
            Case MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.Question
                msgIcon = MsgBoxStyle.Exclamation
                msgButtons = MsgBoxStyle.OkCancel
            Case MsgBoxStyle.OkCancel Or MsgBoxStyle.Information
                msgIcon = MsgBoxStyle.Information
                msgButtons = MsgBoxStyle.OkCancel
            Case MsgBoxStyle.OkCancel Or MsgBoxStyle.Question
                msgIcon = MsgBoxStyle.Question
                msgButtons = MsgBoxStyle.OkCancel
            Case MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal
                msgIcon = MsgBoxStyle.SystemModal
                msgButtons = MsgBoxStyle.OkCancel
            Case MsgBoxStyle.Critical
                msgIcon = MsgBoxStyle.Critical
                msgButtons = MsgBoxStyle.OkOnly
            Case MsgBoxStyle.Exclamation
                msgIcon = MsgBoxStyle.Exclamation
                msgButtons = MsgBoxStyle.OkOnly
            Case MsgBoxStyle.Information
                msgIcon = MsgBoxStyle.Information
                msgButtons = MsgBoxStyle.OkOnly
            Case MsgBoxStyle.Question
                msgIcon = MsgBoxStyle.Question
                msgButtons = MsgBoxStyle.OkOnly
            Case MsgBoxStyle.SystemModal
                msgIcon = MsgBoxStyle.SystemModal
                msgButtons = MsgBoxStyle.OkOnly
            ' OkCancel Or YesNo is 1 Or 4 = 5, the RetryCancel value, so these five cases are the
            ' RetryCancel sets.
            Case MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
                msgIcon = MsgBoxStyle.Critical
                msgButtons = MsgBoxStyle.RetryCancel
            Case MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question
                msgIcon = MsgBoxStyle.Exclamation
                msgButtons = MsgBoxStyle.RetryCancel
            Case MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.Information
                msgIcon = MsgBoxStyle.Information
                msgButtons = MsgBoxStyle.RetryCancel
            Case MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question
                msgIcon = MsgBoxStyle.Question
                msgButtons = MsgBoxStyle.RetryCancel
            Case MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal
                msgIcon = MsgBoxStyle.SystemModal
                msgButtons = MsgBoxStyle.RetryCancel
            Case MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
                msgIcon = MsgBoxStyle.Critical
                msgButtons = MsgBoxStyle.YesNo
            Case MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question
                msgIcon = MsgBoxStyle.Exclamation
                msgButtons = MsgBoxStyle.YesNo
            Case MsgBoxStyle.YesNo Or MsgBoxStyle.Information
                msgIcon = MsgBoxStyle.Information
                msgButtons = MsgBoxStyle.YesNo
            Case MsgBoxStyle.YesNo Or MsgBoxStyle.Question
                msgIcon = MsgBoxStyle.Question
                msgButtons = MsgBoxStyle.YesNo
            Case MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal
                msgIcon = MsgBoxStyle.SystemModal
                msgButtons = MsgBoxStyle.YesNo
            ' OkCancel Or AbortRetryIgnore is 1 Or 2 = 3, the YesNoCancel value, so these cases
            ' give Yes, No and Cancel.
            Case MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Critical
                msgIcon = MsgBoxStyle.Critical
                msgButtons = MsgBoxStyle.YesNoCancel
            Case MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Critical Or MsgBoxStyle.Question
                msgIcon = MsgBoxStyle.Exclamation
                msgButtons = MsgBoxStyle.YesNoCancel
            Case MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Information
                msgIcon = MsgBoxStyle.Information
                msgButtons = MsgBoxStyle.YesNoCancel
            Case MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question
                msgIcon = MsgBoxStyle.Question
                msgButtons = MsgBoxStyle.YesNoCancel
            Case MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.SystemModal
                msgIcon = MsgBoxStyle.SystemModal
                msgButtons = MsgBoxStyle.YesNoCancel
            ' A bare button set with no icon flag gets the default icon.
            Case MsgBoxStyle.AbortRetryIgnore
                msgIcon = MsgBoxStyle.SystemModal
                msgButtons = MsgBoxStyle.AbortRetryIgnore
            Case MsgBoxStyle.OkCancel
                msgIcon = MsgBoxStyle.SystemModal
                msgButtons = MsgBoxStyle.OkCancel
            Case MsgBoxStyle.OkOnly
                msgIcon = MsgBoxStyle.SystemModal
                msgButtons = MsgBoxStyle.OkOnly
            Case MsgBoxStyle.RetryCancel
                msgIcon = MsgBoxStyle.SystemModal
                msgButtons = MsgBoxStyle.RetryCancel
            Case MsgBoxStyle.YesNo
                msgIcon = MsgBoxStyle.SystemModal
                msgButtons = MsgBoxStyle.YesNo
            Case MsgBoxStyle.YesNoCancel
                msgIcon = MsgBoxStyle.SystemModal
                msgButtons = MsgBoxStyle.YesNoCancel
            ' Anything not listed raises an exception from Load. For example, YesNo Or
            ' DefaultButton2 is 4 + 256 = 260, and any value carrying an alignment or
            ' default-button flag falls here.
            Case Else
                Throw New Exception("Unhandle msgbox style")
        End Select

        ' A caller-supplied icon wins over the flag icon. Exclamation maps to the _error resource.
        If ico Is Nothing Then
            Select Case msgIcon
                Case MsgBoxStyle.Critical
                    pnlIcon.BackgroundImage = My.Resources.msg_x_32
                Case MsgBoxStyle.Exclamation
                    pnlIcon.BackgroundImage = My.Resources._error
                Case MsgBoxStyle.Information
                    pnlIcon.BackgroundImage = My.Resources.msg_i_32
                Case MsgBoxStyle.Question
                    pnlIcon.BackgroundImage = My.Resources.msg_q_32
                Case MsgBoxStyle.SystemModal
                    pnlIcon.BackgroundImage = My.Resources.msg_c_32
                Case Else
                    pnlIcon.BackgroundImage = My.Resources.msg_c_32
            End Select
        Else
            pnlIcon.BackgroundImage = ico
        End If

        ' All three start visible. Each one- or two-button case hides the rest, and the
        ' three-button cases keep all three.
        PrimaryButton.Visible = True
        SecondaryButton.Visible = True
        TertiaryButton.Visible = True
        Select Case msgButtons
            Case MsgBoxStyle.AbortRetryIgnore
                If btn1_caption IsNot Nothing Then
                    PrimaryButton.Text = btn1_caption
                Else
                    PrimaryButton.Text = "Abort"
                End If

                If btn2_caption IsNot Nothing Then
                    SecondaryButton.Text = btn2_caption
                Else
                    SecondaryButton.Text = "Retry"
                End If

                If btn3_caption IsNot Nothing Then
                    TertiaryButton.Text = btn3_caption
                Else
                    TertiaryButton.Text = "Ignore"
                End If

                ' Tag holds the DialogResult the shared click handler returns, so a button's Tag
                ' and default caption must change together.
                PrimaryButton.Tag = Windows.Forms.DialogResult.Abort
                SecondaryButton.Tag = Windows.Forms.DialogResult.Retry
                TertiaryButton.Tag = Windows.Forms.DialogResult.Ignore
            Case MsgBoxStyle.OkCancel
                If btn1_caption IsNot Nothing Then
                    PrimaryButton.Text = btn1_caption
                Else
                    PrimaryButton.Text = "OK"
                End If

                If btn2_caption IsNot Nothing Then
                    SecondaryButton.Text = btn2_caption
                Else
                    SecondaryButton.Text = "Cancel"
                End If

                TertiaryButton.Visible = False
                PrimaryButton.Tag = Windows.Forms.DialogResult.OK
                SecondaryButton.Tag = Windows.Forms.DialogResult.Cancel
            ' Only the primary button remains, and the title-bar close clicks it.
            Case MsgBoxStyle.OkOnly
                If btn1_caption IsNot Nothing Then
                    PrimaryButton.Text = btn1_caption
                Else
                    PrimaryButton.Text = "OK"
                End If
                SecondaryButton.Visible = False
                TertiaryButton.Visible = False
                PrimaryButton.Tag = Windows.Forms.DialogResult.OK
            Case MsgBoxStyle.RetryCancel
                If btn1_caption IsNot Nothing Then
                    PrimaryButton.Text = btn1_caption
                Else
                    PrimaryButton.Text = "Retry"
                End If

                If btn2_caption IsNot Nothing Then
                    SecondaryButton.Text = btn2_caption
                Else
                    SecondaryButton.Text = "Cancel"
                End If
                TertiaryButton.Visible = False
                PrimaryButton.Tag = Windows.Forms.DialogResult.Retry
                SecondaryButton.Tag = Windows.Forms.DialogResult.Cancel
            Case MsgBoxStyle.YesNo
                If btn1_caption IsNot Nothing Then
                    PrimaryButton.Text = btn1_caption
                Else
                    PrimaryButton.Text = "Yes"
                End If

                If btn2_caption IsNot Nothing Then
                    SecondaryButton.Text = btn2_caption
                Else
                    SecondaryButton.Text = "No"
                End If
                TertiaryButton.Visible = False
                PrimaryButton.Tag = Windows.Forms.DialogResult.Yes
                SecondaryButton.Tag = Windows.Forms.DialogResult.No
            Case MsgBoxStyle.YesNoCancel
                If btn1_caption IsNot Nothing Then
                    PrimaryButton.Text = btn1_caption
                Else
                    PrimaryButton.Text = "Yes"
                End If

                If btn2_caption IsNot Nothing Then
                    SecondaryButton.Text = btn2_caption
                Else
                    SecondaryButton.Text = "No"
                End If

                If btn3_caption IsNot Nothing Then
                    TertiaryButton.Text = btn3_caption
                Else
                    TertiaryButton.Text = "Cancel"
                End If
                PrimaryButton.Tag = Windows.Forms.DialogResult.Yes
                SecondaryButton.Tag = Windows.Forms.DialogResult.No
                TertiaryButton.Tag = Windows.Forms.DialogResult.Cancel
        End Select
        ' Defaults are blue for the primary button and gray for the other two, unless the caller
        ' changed the fields.
        PrimaryButton.ColorStyle = btn1_style
        SecondaryButton.ColorStyle = btn2_style
        TertiaryButton.ColorStyle = btn3_style

    End Sub

    ''' <summary>
    ''' One handler for all three buttons. Assigning DialogResult ends a form shown modally; the
    ''' explicit Close also ends one shown without ShowDialog.
    ''' </summary>
    Private Sub PrimaryButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrimaryButton.Click, SecondaryButton.Click, TertiaryButton.Click
        With CType(sender, StyledButton)
            ' Tag is stored as Object and converted back to DialogResult on assignment.
            DialogResult = .Tag
        End With

        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs after Load, once the form is displayed, so the label already has its laid-out height.
    ''' </summary>
    Private Sub frmMsgBox_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' On first show the browser has no document, so a blank page is loaded and the message is
        ' written into a body with zero margins, a set font and size, justified text and a
        ' WhiteSmoke background. When a document already exists, only the body's HTML is replaced.
        If wbCaption.Document Is Nothing Then
            wbCaption.Navigate("about:blank")
            ' With no browser engine (Mono) no document comes: the browser is hidden and the
            ' measuring label stays in view with the message.
            wbCaption.Visible = wbCaption.Document IsNot Nothing
            If wbCaption.Visible Then wbCaption.Document.OpenNew(False)
            ' msg is inserted as it stands, so its tags render here while the label shows the
            ' stripped text.
            If wbCaption.Visible Then wbCaption.Document.Write("<body style='font-family:""Segoe UI"";font-size:8.25pt;padding:0;margin:0;text-align:justify;background-color:WhiteSmoke'>" & msg & "</body>")
        Else
            wbCaption.Document.Body.InnerHtml = msg
        End If

        ' 20 pixels is the minimum; the browser then grows to the label's height. For example, a
        ' label 54 high moves to top 13 and the browser becomes 54 high, while a label 15 high
        ' stays at top 19 and the browser stays at 20.
        wbCaption.Height = 20
        wbCaption.BringToFront()
        ' A label 41 or more pixels high is treated as multi-line and moved up to 13; shorter text
        ' is placed at 19.
        If lblCaption.Height >= 41 Then lblCaption.Top = 13 Else lblCaption.Top = 19
        If wbCaption.Height < lblCaption.Height Then wbCaption.Height = lblCaption.Height


        ' The browser sits where the label would, so both positions agree whichever one ends up
        ' visible.
        wbCaption.Top = lblCaption.Top
        If chk.Visible = True Then
            ' The checkbox goes 3 pixels under the message: with top 13 and height 54 it lands at
            ' 70, aligned with the message's left edge.
            chk.Top = wbCaption.Top + wbCaption.Height + 3
            chk.Left = wbCaption.Left
        End If
        ' The label served only as a measure where the browser shows the message.
        lblCaption.Visible = Not wbCaption.Visible

        ' Centering comes after all size and position changes so it uses the final layout.
        generalFunc.CenterScreen(Me)
        ' Keyboard focus starts on the first choice, whatever button set is shown.
        PrimaryButton.Focus()

        generalFunc.FuncTimer(Sub() Me.Refresh(), 500)
    End Sub
End Class
