''' <summary>
''' A borderless modal prompt that the caller configures through its Friend fields before showing,
''' then reads back through value and DialogResult. On load, inputtype picks one of four editors
''' (text box, number box, date picker or combo box), sets its limits and seeds it from value.
''' Captions and buttons fall back to defaults when left unset. On show, the message is written as
''' HTML into a web browser control, with a tag-stripped label as the fallback, and the editor is
''' placed below the message. OK copies the visible editor back into value, Cancel leaves value
''' untouched, the link closes with Retry, and dragging the title bar moves the window.
''' </summary>
Public Class frmInputBox
    ''' <summary>
    ''' True only between a MouseDown and a MouseUp on the title panel or its caption, so MouseMove
    ''' moves the form only during a press.
    ''' </summary>
    Dim drag As Boolean
    ''' <summary>
    ''' Cursor offset from the form's top-left corner, captured on MouseDown. For example, a press
    ''' at screen (500,300) on a form at (400,250) stores 100 and 50, so moving the cursor to
    ''' (600,320) puts the form at (500,270).
    ''' </summary>
    Dim mousex, mousey As Integer

    'input
    Friend btn1_caption As String = Nothing
    Friend btn2_caption As String = Nothing
    Friend btn1_style As StyledButton.ButtonStyle = StyledButton.ButtonStyle.Primary
    Friend btn2_style As StyledButton.ButtonStyle = StyledButton.ButtonStyle.Light

    Friend msg As String
    ''' <summary>
    ''' Works in both directions: it seeds the editor on load and is overwritten on OK with a
    ''' String, Date, Integer or, for SingleChoice, an item index.
    ''' </summary>
    Friend value As Object
    Friend title As String
    ''' <summary>
    ''' A value outside the four handled cases leaves every editor hidden, so OK leaves value
    ''' unchanged.
    ''' </summary>
    Friend inputtype As dialog.InputBoxType
    Friend isreadonly As Boolean
    ''' <summary>
    ''' Above 1, turns the text box multiline and the editable combo into a Simple list, and
    ''' multiplies their base heights.
    ''' </summary>
    Friend row As Integer
    ''' <summary>
    ''' For Number, min and max must be numeric; for Calendar, they must be dates. Anything else
    ''' falls back to the control's full range.
    ''' </summary>
    Friend min As Object
    Friend max As Object
    ''' <summary>
    ''' Nothing or an empty list makes SingleChoice fall back to a free text box.
    ''' </summary>
    Friend data As List(Of String)
    ''' <summary>
    ''' When set, shows a link that closes the dialog with DialogResult.Retry.
    ''' </summary>
    Friend linktext As String

    ''' <summary>
    ''' Any mouse button starts a drag; the form position is then fixed relative to the cursor.
    ''' </summary>
    Private Sub pnlTITLE_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTitle.MouseDown, lblTitleCaptionText.MouseDown
        drag = True
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    Private Sub pnlTITLE_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTitle.MouseMove, lblTitleCaptionText.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub

    Private Sub pnlTITLE_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTitle.MouseUp, lblTitleCaptionText.MouseUp
        drag = False
    End Sub


    Private Sub me_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        lblTitleCaptionText.ForeColor = Color.WhiteSmoke
    End Sub

    Private Sub me_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        lblTitleCaptionText.ForeColor = Color.FromArgb(150, 150, 150)
    End Sub

    Private Sub btnTitleButtonClose_Click(sender As Object, e As EventArgs) Handles btnTitleBtnClose.Click
        ' Routing through CancelButton makes the caller see DialogResult.Cancel, just as if Cancel
        ' had been pressed.
        CancelButton.PerformClick()
        Me.Close()
    End Sub


    Private Sub me_Load(sender As Object, e As EventArgs) Handles Me.Load

        If title IsNot Nothing Then
            lblTitleCaptionText.Text = title
        Else
            lblTitleCaptionText.Text = "AutoPost"
        End If

        If linktext IsNot Nothing Then
            link.Text = linktext
            link.Visible = True
        Else
            link.Visible = False
        End If

        ' Every editor is hidden first so that only the chosen one shows; the OK handler reads
        ' back whichever editor is visible.
        cbo.Visible = False
        dt.Visible = False
        num.Visible = False
        txt.Visible = False

        ' Heights are reset to single-line sizes so the row multiplication below starts from a
        ' known base; for example, row 3 gives a 60-pixel text box.
        txt.Height = 20
        cbo.Height = 21

        Select Case inputtype
            Case dialog.InputBoxType.Textbox
                txt.Visible = True
                txt.UseSystemPasswordChar = False
                txt.TextAlign = HorizontalAlignment.Left
                gen.general.generalFunc.SetCtrlA(txt)
                gen.general.generalFunc.SetPlaceHolder(txt)

                ' In multiline mode, Enter and Tab are not taken by the box. In single-line mode,
                ' txt_KeyDown turns Enter into an OK click.
                If row > 1 Then
                    txt.ScrollBars = ScrollBars.Vertical
                    txt.Multiline = True
                    txt.WordWrap = True
                    txt.AcceptsReturn = False
                    txt.AcceptsTab = False
                    txt.Height *= row
                Else
                    txt.ScrollBars = ScrollBars.None
                    txt.Multiline = False
                    txt.WordWrap = False
                    txt.AcceptsReturn = True
                    txt.AcceptsTab = True
                End If

                txt.Text = value

            Case dialog.InputBoxType.Number
                num.Visible = True

                ' Numeric strings pass IsNumeric as well and are converted on assignment.
                If min IsNot Nothing AndAlso IsNumeric(min) Then num.Minimum = min Else num.Minimum = Decimal.MinValue

                If max IsNot Nothing AndAlso IsNumeric(max) Then num.Maximum = max Else num.Maximum = Decimal.MaxValue

                ' Numeric values are assigned directly. Otherwise the code tries to unbox value as
                ' an Integer and keeps the control's current value if that throws.
                If value IsNot Nothing AndAlso IsNumeric(value) Then
                    num.Value = value
                Else
                    Dim n As Integer?
                    Try
                        n = DirectCast(value, Integer)
                    Catch ex As Exception
                        n = Nothing
                    End Try

                    If n IsNot Nothing Then
                        num.Value = n
                    End If
                End If

            Case dialog.InputBoxType.Calendar
                dt.Visible = True

                If min IsNot Nothing AndAlso IsDate(min) Then dt.MinDate = min Else dt.MinDate = DateTimePicker.MinimumDateTime

                If max IsNot Nothing AndAlso IsDate(max) Then dt.MaxDate = max Else dt.MaxDate = DateTimePicker.MaximumDateTime

                ' Date strings are converted by CType. For other values, an unboxing attempt
                ' either supplies a date or leaves the picker's current value.
                If IsDate(value) Then
                    dt.Value = CType(value, DateTime)
                Else
                    Dim d As DateTime?
                    Try
                        d = DirectCast(value, DateTime)
                    Catch ex As Exception
                        d = Nothing
                    End Try

                    If d IsNot Nothing Then
                        dt.Value = d.Value
                    End If
                End If

            Case dialog.InputBoxType.SingleChoice

                If data IsNot Nothing AndAlso data.Count > 0 Then
                    cbo.Visible = True
                    cbo.Items.Clear()
                    For Each i In data
                        cbo.Items.Add(i)
                    Next

                    ' value is read as an item index; a non-numeric value selects the first item.
                    If IsNumeric(value) Then cbo.SelectedIndex = CType(value, Integer) Else cbo.SelectedIndex = 0

                    ' A read-only combo accepts only listed items. An editable Simple combo gets
                    ' (row + 1) times the base height, so row 2 gives 63 pixels. OK returns only
                    ' SelectedIndex, so typed text matching no item comes back as -1.
                    If isreadonly Then
                        cbo.DropDownStyle = ComboBoxStyle.DropDownList
                    Else
                        If row > 1 Then
                            cbo.DropDownStyle = ComboBoxStyle.Simple
                            cbo.Height *= (row + 1)
                        Else
                            cbo.DropDownStyle = ComboBoxStyle.DropDown
                        End If
                    End If
                Else
                    'no data given, use text instead

                    txt.Visible = True
                    ' Same setup as the Textbox case, used when no list items were supplied.
                    txt.UseSystemPasswordChar = False
                    txt.TextAlign = HorizontalAlignment.Left
                    gen.general.generalFunc.SetCtrlA(txt)
                    gen.general.generalFunc.SetPlaceHolder(txt)


                    If row > 1 Then
                        txt.Multiline = True
                        txt.WordWrap = True
                        txt.AcceptsTab = False
                        txt.Height *= row
                        txt.ScrollBars = ScrollBars.Vertical
                    Else
                        txt.ScrollBars = ScrollBars.None
                        txt.Multiline = False
                        txt.WordWrap = False
                        txt.AcceptsTab = True
                    End If

                    txt.Text = value
                End If

            ' The password box is masked and centred, and it skips the select-all and placeholder
            ' helpers used by the text cases.
            Case dialog.InputBoxType.Password
                txt.Visible = True
                txt.UseSystemPasswordChar = True
                txt.TextAlign = HorizontalAlignment.Center

                If row > 1 Then
                    txt.ScrollBars = ScrollBars.Vertical
                    txt.Multiline = True
                    txt.Height *= row
                Else
                    txt.ScrollBars = ScrollBars.None
                    txt.Multiline = False
                End If

                txt.Text = value
        End Select

        'msg
        Dim regReplace As New System.Text.RegularExpressions.Regex("<.*?>")

        lblCaption.Visible = True
        ' msg must be set before showing, because Regex.Replace throws on Nothing. The lazy
        ' pattern removes each tag separately, so "<b>Hi</b> there" becomes "Hi there". This plain
        ' copy is the fallback display.
        lblCaption.Text = regReplace.Replace(msg, "")

        'btn
        If btn1_caption IsNot Nothing Then
            SaveButton.Text = btn1_caption
        Else
            SaveButton.Text = "OK"
        End If

        If btn2_caption IsNot Nothing Then
            CancelButton.Text = btn2_caption
        Else
            CancelButton.Text = "Cancel"
        End If

        ' The Tags carry each button's result, so one Click handler can serve both buttons.
        SaveButton.Tag = DialogResult.OK
        CancelButton.Tag = DialogResult.Cancel

        SaveButton.ColorStyle = btn1_style
        CancelButton.ColorStyle = btn2_style
    End Sub


    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click, CancelButton.Click
        Dim b = CType(sender, StyledButton)

        Select Case CType(b.Tag, DialogResult)
            Case DialogResult.OK

                'value
                If txt.Visible Then
                    ' When txt.Tag holds a string equal to the current text, that text counts as
                    ' empty and value becomes an empty string.
                    If txt.Tag IsNot Nothing Then
                        If txt.Text = CType(txt.Tag, String) Then value = "" Else value = txt.Text
                    Else
                        value = txt.Text
                    End If
                End If

                If dt.Visible Then value = dt.Value
                ' Convert.ToInt32 rounds halves to even, so 2.5 returns 2 and 3.5 returns 4.
                If num.Visible Then value = Convert.ToInt32(num.Value)
                If cbo.Visible Then value = cbo.SelectedIndex
                Me.DialogResult = DialogResult.OK

            Case DialogResult.Cancel
                Me.DialogResult = DialogResult.Cancel
        End Select
        Me.Close()
    End Sub


    Private Sub me_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        wbCaption.BringToFront()
        ' With no document yet, the code navigates to about:blank to create one, then writes the
        ' message inside a styled body. If a document already exists, only the body's inner HTML
        ' is replaced.
        If wbCaption.Document Is Nothing Then
            wbCaption.Navigate("about:blank")
            ' With no browser engine (Mono) no document comes: the browser is hidden and the
            ' measuring label stays in view with the message.
            wbCaption.Visible = wbCaption.Document IsNot Nothing
            If wbCaption.Visible Then wbCaption.Document.OpenNew(False)
            If wbCaption.Visible Then wbCaption.Document.Write("<body style='font-family:""Segoe UI"";font-size:8.25pt;padding:0;margin:0;text-align:justify;background-color:WhiteSmoke'>" & msg & "</body>")
        Else
            wbCaption.Document.Body.InnerHtml = msg
        End If

        ' The browser starts at 32 pixels and grows to the label's height, using the plain-text
        ' label to gauge the message height.
        wbCaption.Height = 32
        wbCaption.BringToFront()

        If lblCaption.Height >= 41 Then
            'set the label position
            lblCaption.Top = 13
        Else
            'set the label position
            lblCaption.Top = 13
        End If

        If wbCaption.Height < lblCaption.Height Then
            wbCaption.Height = lblCaption.Height
        End If

        wbCaption.Top = lblCaption.Top

        ' Editors sit below the message: 25 pixels below it for single-line controls and 15 for
        ' multiline ones. For example, a 32-pixel message puts a single-line box at 57.
        If txt.Visible Then
            txt.Focus()
            txt.SelectAll()
            If txt.Multiline Then txt.Top = wbCaption.Height + 15 Else txt.Top = wbCaption.Height + 25
        End If

        If num.Visible Then
            num.Focus()
            num.Top = wbCaption.Height + 25
        End If

        If dt.Visible Then
            dt.Focus()
            dt.Top = wbCaption.Height + 25
        End If

        If cbo.Visible Then
            cbo.Focus()
            If cbo.DropDownStyle = ComboBoxStyle.Simple Then cbo.Top = wbCaption.Height + 25 Else cbo.Top = wbCaption.Height + 15
        End If

        ' The text is assigned from value again, replacing what Load set from the same source.
        If txt.Visible Then txt.Text = CType(value, String)

        ' Only one of the two message displays stays visible.
        lblCaption.Visible = Not wbCaption.Visible

        gen.general.generalFunc.CenterScreen(Me)

        gen.general.generalFunc.FuncTimer(Sub() Me.Refresh(), 500)
    End Sub

    ''' <summary>
    ''' Enter submits only in single-line mode; in a multiline box, Enter is left to the text box.
    ''' </summary>
    Private Sub txt_KeyDown(sender As Object, e As KeyEventArgs) Handles txt.KeyDown
        If Not txt.Multiline Then
            If e.KeyCode = Keys.Enter Then SaveButton.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' In the date, combo and number editors, Enter always submits.
    ''' </summary>
    Private Sub dt_KeyDown(sender As Object, e As KeyEventArgs) Handles dt.KeyDown, cbo.KeyDown, num.KeyDown
        If e.KeyCode = Keys.Enter Then
            SaveButton.PerformClick()
        End If
    End Sub

    Private Sub link_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles link.LinkClicked
        ' Retry lets the caller tell a link click apart from OK or Cancel; value is not updated.
        Me.DialogResult = DialogResult.Retry
        Me.Close()
    End Sub

End Class
