' A flat coloured push button whose visible surface is a child label plus top and bottom border
' strips; the class itself mostly forwards settings to these children and recolours them. Every
' colour change goes through SetButtonStyle, which picks colours from ColorStyle, the stored
' enabled flag and the hover flag, then copies them onto the control itself. Clicks on any child
' arrive at one handler and are raised as the class's own Click event only while the stored flag
' is set, since the shown code never changes the base control's enabled state. Image, ImageAlign
' and TextPadding each re-run the Text setter so the gap between picture and caption is rebuilt
' after every change.
Namespace Global.ctrl
''' <summary>
''' DefaultEvent makes Click the event the designer wires up when the button is double-clicked.
''' </summary>
<System.ComponentModel.DefaultEvent("Click")> _
Public Class btn
    Dim _ColorStyle As ButtonStyle
    Dim _Enabled As Boolean = True
    Dim _Text As String
    ''' <summary>
    ''' Picture as given by the caller; the label shows it unchanged while the button is enabled.
    ''' </summary>
    Dim _Image As Bitmap
    ''' <summary>
    ''' Grey copy of _Image, made only when the button is shown disabled; it is disposed and cleared
    ''' whenever Image is replaced.
    ''' </summary>
    Dim _GrayscaleImage As Bitmap
    ''' <summary>
    ''' Runs of spaces (H) and line breaks (V) put before the caption when an image is present; both
    ''' start empty, so there is no gap until TextPadding is set.
    ''' </summary>
    Dim _TextPaddingH As String = ""
    Dim _TextPaddingV As String = ""
    Dim _Padding As Padding
    Dim _AutoSize As Boolean
    ''' <summary>
    ''' True from the first mouse move over the label until the mouse leaves, so hover colours are
    ''' applied once per entry rather than on every move.
    ''' </summary>
    Dim _IsHover As Boolean

    ''' <summary>
    ''' Pumps pending window messages, then raises Click with fresh EventArgs, but only when the
    ''' stored enabled flag is set, the same condition a real click on the label must meet.
    ''' </summary>
    Public Sub PerformClick()
        System.Windows.Forms.Application.DoEvents()
        If Me._Enabled = True Then
            RaiseEvent Click(Me, New EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Only records the flag; the actual resizing happens in lbl_SizeChanged whenever the label
    ''' changes size.
    ''' </summary>
    Public Overrides Property AutoSize As Boolean
        Get
            Return _AutoSize
        End Get
        Set(ByVal value As Boolean)
            _AutoSize = value
        End Set
    End Property

    ''' <summary>
    ''' The stored value and the label's Padding are kept equal; the getter returns the stored
    ''' value.
    ''' </summary>
    Public Property ButtonPadding As Padding
        Get
            Return _Padding
        End Get
        Set(ByVal value As Padding)
            _Padding = value
            Me.TextLabel.Padding = _Padding
        End Set
    End Property

    <System.ComponentModel.EditorBrowsableAttribute(ComponentModel.EditorBrowsableState.Always), _
    System.ComponentModel.BrowsableAttribute(True), _
    System.ComponentModel.DesignerSerializationVisibilityAttribute(ComponentModel.DesignerSerializationVisibility.Visible), _
    System.ComponentModel.Bindable(True)> _
 Public Overrides Property Text As String
        Get
            ' Mono's window creation fails on a Nothing caption, and the designers set Text to
            ' Nothing on image-only buttons.
            Return If(_Text, "")
        End Get
        Set(ByVal value As String)
            ' The caption is stored without padding, so the getter never returns the added spaces
            ' or line breaks.
            _Text = value
            If _Image Is Nothing Then
                Me.TextLabel.Text = _Text
            Else
                ' Image and text both on the left: spaces push the caption past the picture, e.g.
                ' TextPadding 3 and "OK" give three spaces followed by "OK".
                If Me.TextLabel.ImageAlign = ContentAlignment.MiddleLeft AndAlso Me.TextLabel.TextAlign = ContentAlignment.MiddleLeft Then
                    Me.TextLabel.Text = _TextPaddingH & _Text
                ElseIf Me.TextLabel.ImageAlign = ContentAlignment.MiddleCenter AndAlso Me.TextLabel.TextAlign = ContentAlignment.MiddleCenter Then
                    Me.TextLabel.Text = _TextPaddingV & _Text
                Else
                    ' Any other alignment pair shows the caption with no padding.
                    Me.TextLabel.Text = _Text
                End If
            End If
        End Set
    End Property

    Public Property TextPadding As Integer
        Get
            ' The space count equals the line-break count because both strings are rebuilt in the
            ' same loop.
            Return _TextPaddingH.Length
        End Get
        Set(ByVal value As Integer)
            ' Zero or a negative value clears both paddings.
            If value > 0 Then
                _TextPaddingH = ""
                _TextPaddingV = ""
                For i = 1 To value
                    _TextPaddingH = _TextPaddingH & " "
                    _TextPaddingV = _TextPaddingV & vbNewLine
                Next
            Else
                _TextPaddingH = ""
                _TextPaddingV = ""
            End If
            ' Reassigning Text rebuilds the label text with the new padding; a Nothing caption
            ' becomes an empty string here.
            Me.Text = Me.Text
        End Set
    End Property

    ''' <summary>
    ''' Unlike ImageAlign, this setter does not re-run the Text setter, so the padding chosen at the
    ''' last Text, Image, ImageAlign or TextPadding change stays until one of those is set again.
    ''' </summary>
    Public Property TextAlign As ContentAlignment
        Get
            Return Me.TextLabel.TextAlign
        End Get
        Set(ByVal value As ContentAlignment)
            Me.TextLabel.TextAlign = value
        End Set
    End Property

    Public Property ImageAlign As ContentAlignment
        Get
            Return Me.TextLabel.ImageAlign
        End Get
        Set(ByVal value As ContentAlignment)
            Me.TextLabel.ImageAlign = value
            ' The image alignment decides which padding applies, so the caption is rebuilt.
            Me.Text = Me.Text
        End Set
    End Property

    ''' <summary>
    ''' Kept in a field rather than in the base control, so the children still receive mouse events
    ''' while disabled; lbl_Click and PerformClick check the field to suppress Click.
    ''' </summary>
    Public Property Enabled As Boolean
        Get
            Return Me._Enabled
        End Get
        Set(ByVal value As Boolean)
            _Enabled = value
            ' Always restyles in the non-hover colours, even when the pointer is over the button.
            SetButtonStyle(False)
            If _Image IsNot Nothing Then
                If _Enabled = True Then
                    Me.TextLabel.Image = _Image
                Else
                    ' The grey copy is built once and reused on later disable and enable cycles.
                    If _GrayscaleImage Is Nothing Then
                        _GrayscaleImage = ConvertToGrayscale(_Image)
                    End If
                    Me.TextLabel.Image = _GrayscaleImage
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Draws the bitmap through a colour matrix into a new bitmap of the same size: each output
    ''' red, green and blue becomes 0.3·R + 0.59·G + 0.11·B of the source pixel while alpha passes
    ''' through, so pure red (255,0,0) becomes a grey of about 77 in every channel.
    ''' </summary>
    Private Function ConvertToGrayscale(ByVal original As Bitmap) As Bitmap
        'create a blank bitmap the same size as original 
        Dim newBitmap As Bitmap = New Bitmap(original.Width, original.Height)

        'get a graphics object from the new image
        Dim g As Graphics = Graphics.FromImage(newBitmap)

        'create the grayscale ColorMatrix
        Dim colorMatrix As System.Drawing.Imaging.ColorMatrix = New System.Drawing.Imaging.ColorMatrix(New Single()() _
        {New Single() {0.3, 0.3, 0.3, 0, 0}, _
         New Single() {0.59, 0.59, 0.59, 0, 0}, _
         New Single() {0.11, 0.11, 0.11, 0, 0}, _
         New Single() {0, 0, 0, 1, 0}, _
         New Single() {0, 0, 0, 0, 1}})

        'create some image attributes
        Dim attributes As System.Drawing.Imaging.ImageAttributes = New System.Drawing.Imaging.ImageAttributes

        'set the color matrix attribute
        attributes.SetColorMatrix(colorMatrix)

        'draw the original image on the new image
        'using the grayscale color matrix
        g.DrawImage(original, New Rectangle(0, 0, original.Width, original.Height), 0, 0, _
             original.Width, original.Height, GraphicsUnit.Pixel, attributes)

        'dispose the Graphics object
        g.Dispose()
        attributes.Dispose()
        ' The Graphics and attributes are disposed; the new bitmap goes to the caller, and here it
        ' becomes the cached grey copy.
        Return newBitmap
    End Function

    ''' <summary>
    ''' Visibility maps directly onto the bottom strip; the top strip always takes the bottom
    ''' strip's colour in SetButtonStyle.
    ''' </summary>
    Public Property ShowBottomBorder As Boolean
        Get
            Return BorderBottom.Visible
        End Get
        Set(ByVal value As Boolean)
            BorderBottom.Visible = value
        End Set
    End Property

    Public Property ShowTopBorder As Boolean
        Get
            Return borderTop.Visible
        End Get
        Set(ByVal value As Boolean)
            borderTop.Visible = value
        End Set
    End Property

    Public Property ColorStyle As ButtonStyle
        Get
            Return _ColorStyle
        End Get
        Set(ByVal value As ButtonStyle)
            ' A new style is painted at once in the non-hover colours.
            _ColorStyle = value
            SetButtonStyle(False)
        End Set
    End Property

    ''' <summary>
    ''' Seven colour values; every other name shares one of their numeric values, so it matches that
    ''' value's Case in SetButtonStyle, e.g. Danger, Close and Red_Glass all paint as Red; Green has
    ''' no other name.
    ''' </summary>
    Enum ButtonStyle
        Blue
        Red
        Green
        White
        Gray
        WhiteSmoke
        Yellow
        ' The forms name a style by the part the button plays; each such name is one of the
        ' colours above.
        Primary = Blue : ActionPrimary = Blue : Blue_Glass = Blue : ButtonStylePrimary = Blue : Confirm = Blue
        Dark = Blue : Dark_Blue = Blue : OpacityInit = Blue : Option1 = Blue : Small_Gradient_Theme_Blue = Blue : Standard = Blue
        Danger = Red : ActionDanger = Red : ButtonStyleDanger = Red : Close = Red : DangerButton = Red
        Red_Glass = Red : Small_Gradient_Theme_Red = Red
        [Default] = White : ActionDefault = White : btnBorderFilled = White : ButtonStyleSelected = White : CallCenter = White
        Cancel = White : CloseButton = White : Gray_Glass = White : Metro = White : Normal = White : Option4 = White
        Orange = White : Small_Gradient_Theme_Gray = White : Solid = White
        Small_Gradient_Theme_Dark = Gray
        Light = WhiteSmoke : ActionSecondary = WhiteSmoke : Blue_GlassBarTop = WhiteSmoke : btnBorder = WhiteSmoke
        ButtonStyleDefault = WhiteSmoke : Custom = WhiteSmoke : Default_ = WhiteSmoke : FlatButton = WhiteSmoke
        LightGray = WhiteSmoke : No = WhiteSmoke : None = WhiteSmoke : OpacityOut = WhiteSmoke : Option6 = WhiteSmoke
        Transparent = WhiteSmoke : TransparentBlank = WhiteSmoke
        Warning = Yellow
    End Enum

    Public Property Image As Bitmap
        Get
            Return _Image
        End Get
        Set(ByVal value As Bitmap)
            ' Replacing the image discards the old grey copy; if the button is disabled, a new
            ' copy is made from the new image.
            _Image = value
            If _GrayscaleImage IsNot Nothing Then _GrayscaleImage.Dispose()
            _GrayscaleImage = Nothing
            If _Enabled = True Then
                Me.TextLabel.Image = _Image
            Else
                If _GrayscaleImage Is Nothing Then
                    ' A Nothing image leaves the grey copy Nothing, so the label shows no picture.
                    If _Image IsNot Nothing Then
                        _GrayscaleImage = ConvertToGrayscale(_Image)
                    End If
                End If
                Me.TextLabel.Image = _GrayscaleImage
            End If
            ' Whether an image is present decides if padding applies, so the caption is rebuilt.
            Me.Text = Me.Text
        End Set
    End Property

    ''' <summary>
    ''' Uses three palettes (enabled, enabled with hover, disabled), and ishover is ignored while
    ''' disabled; for instance Blue moves from (75,103,161) to (85,113,171) on hover and to
    ''' (115,143,211) when disabled.
    ''' </summary>
    Private Sub SetButtonStyle(ByVal ishover As Boolean)
        If Me.Enabled = True Then
            Me.TextLabel.Cursor = Cursors.Hand
            Select Case ColorStyle
                ' Enabled styles with dark fills get white text; White, WhiteSmoke and Yellow get
                ' black.
                Case ButtonStyle.Blue, ButtonStyle.Red, ButtonStyle.Green, ButtonStyle.Gray
                    Me.TextLabel.ForeColor = Color.White
                Case Else
                    Me.TextLabel.ForeColor = Color.Black
            End Select

            If ishover = True Then
                Select Case ColorStyle
                    Case ButtonStyle.White
                        Me.BorderBottom.BackColor = Color.FromArgb(224, 224, 224)
                        Me.TextLabel.BackColor = Color.FromArgb(212, 212, 212)
                    Case ButtonStyle.WhiteSmoke
                        Me.BorderBottom.BackColor = Color.FromArgb(224, 224, 224)
                        Me.TextLabel.BackColor = Color.FromArgb(240, 240, 240)
                    Case ButtonStyle.Blue
                        Me.BorderBottom.BackColor = Color.FromArgb(105, 133, 191)
                        Me.TextLabel.BackColor = Color.FromArgb(85, 113, 171)

                    Case ButtonStyle.Red
                        Me.BorderBottom.BackColor = Color.FromArgb(210, 56, 60)
                        Me.TextLabel.BackColor = Color.FromArgb(190, 36, 40)
                    Case ButtonStyle.Green
                        Me.BorderBottom.BackColor = Color.FromArgb(30, 157, 54)
                        Me.TextLabel.BackColor = Color.FromArgb(10, 137, 24)
                    Case ButtonStyle.Gray
                        Me.BorderBottom.BackColor = Color.Gray
                        Me.TextLabel.BackColor = Color.FromArgb(123, 123, 123)
                    Case ButtonStyle.Yellow
                        Me.BorderBottom.BackColor = Color.FromArgb(201, 127, 53)
                        Me.TextLabel.BackColor = Color.FromArgb(245, 189, 53)
                End Select
            Else
                Select Case ColorStyle
                    Case ButtonStyle.White
                        Me.BorderBottom.BackColor = Color.FromArgb(224, 224, 224)
                        Me.TextLabel.BackColor = Color.FromArgb(222, 222, 222)

                    Case ButtonStyle.WhiteSmoke
                        Me.BorderBottom.BackColor = Color.FromArgb(224, 224, 224)
                        Me.TextLabel.BackColor = Color.FromArgb(245, 245, 245)

                    Case ButtonStyle.Yellow
                        Me.BorderBottom.BackColor = Color.FromArgb(201, 127, 53)
                        Me.TextLabel.BackColor = Color.FromArgb(255, 199, 63)

                    Case ButtonStyle.Blue
                        Me.BorderBottom.BackColor = Color.FromArgb(95, 123, 181)
                        Me.TextLabel.BackColor = Color.FromArgb(75, 103, 161)

                    Case ButtonStyle.Red
                        Me.BorderBottom.BackColor = Color.FromArgb(200, 46, 50)
                        Me.TextLabel.BackColor = Color.FromArgb(180, 26, 30)
                    Case ButtonStyle.Green
                        Me.BorderBottom.BackColor = Color.FromArgb(20, 157, 34)
                        Me.TextLabel.BackColor = Color.FromArgb(0, 127, 14)
                    Case ButtonStyle.Gray
                        Me.BorderBottom.BackColor = Color.Gray
                        Me.TextLabel.BackColor = Color.FromArgb(103, 103, 103)

                End Select
            End If


        Else
            Me.TextLabel.Cursor = Cursors.Default
            Select Case ColorStyle
                Case ButtonStyle.White
                    Me.TextLabel.ForeColor = Color.FromArgb(99, 99, 99)
                Case ButtonStyle.WhiteSmoke
                    Me.TextLabel.ForeColor = Color.FromArgb(66, 66, 66)
                Case ButtonStyle.Yellow
                    Me.TextLabel.ForeColor = Color.FromArgb(138, 109, 59)
                Case ButtonStyle.Blue
                    Me.TextLabel.ForeColor = Color.FromArgb(175, 203, 241)
                Case ButtonStyle.Red
                    Me.TextLabel.ForeColor = Color.FromArgb(170, 16, 20)
                Case ButtonStyle.Green
                    Me.TextLabel.ForeColor = Color.FromArgb(0, 117, 4)
                Case ButtonStyle.Gray
                    Me.TextLabel.ForeColor = Color.FromArgb(83, 83, 83)
            End Select

            ' Disabled colours: WhiteSmoke keeps its normal fill and only its text colour changes,
            ' while the other styles switch to a different fill.
            Select Case ColorStyle
                Case ButtonStyle.White
                    Me.BorderBottom.BackColor = Color.FromArgb(224, 224, 224)
                    Me.TextLabel.BackColor = Color.FromArgb(182, 182, 182)
                Case ButtonStyle.WhiteSmoke
                    Me.BorderBottom.BackColor = Color.FromArgb(224, 224, 224)
                    Me.TextLabel.BackColor = Color.FromArgb(245, 245, 245)
                Case ButtonStyle.Yellow
                    Me.BorderBottom.BackColor = Color.FromArgb(201, 127, 53)
                    Me.TextLabel.BackColor = Color.FromArgb(215, 159, 23)

                Case ButtonStyle.Blue
                    Me.BorderBottom.BackColor = Color.FromArgb(135, 163, 231)
                    Me.TextLabel.BackColor = Color.FromArgb(115, 143, 211)
                Case ButtonStyle.Red
                    Me.BorderBottom.BackColor = Color.FromArgb(240, 86, 90)
                    Me.TextLabel.BackColor = Color.FromArgb(220, 66, 70)
                Case ButtonStyle.Green
                    Me.BorderBottom.BackColor = Color.FromArgb(60, 187, 94)
                    Me.TextLabel.BackColor = Color.FromArgb(40, 167, 74)
                Case ButtonStyle.Gray
                    Me.BorderBottom.BackColor = Color.Gray
                    Me.TextLabel.BackColor = Color.FromArgb(143, 143, 143)
            End Select
        End If
        ' The control's own colours copy the label's, so any area the children don't cover matches
        ' and ForeColor reports the colour actually shown.
        Me.BackColor = Me.TextLabel.BackColor
        Me.ForeColor = Me.TextLabel.ForeColor
        ' The top strip always mirrors the bottom strip's colour.
        Me.borderTop.BackColor = Me.BorderBottom.BackColor
        ' Processes pending messages so the new colours paint at once; this can also run other
        ' queued events, including handlers of this same button.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' One handler serves the label and both borders; Click is raised with the button as sender,
    ''' not the child that was clicked.
    ''' </summary>
    Private Sub lbl_Click(sender As Object, e As System.EventArgs) Handles TextLabel.Click, BorderBottom.Click, borderTop.Click
        If _Enabled = True Then
            RaiseEvent Click(Me, e)
        End If
    End Sub

    Private Sub btn_EnabledChanged(sender As Object, e As System.EventArgs)
        Me.Enabled = Me.Enabled
    End Sub

    ''' <summary>
    ''' Re-raised with the button as sender; hover colouring is not done here but in btn_MouseMove.
    ''' </summary>
    Private Sub btn_MouseHover(sender As Object, e As System.EventArgs) Handles TextLabel.MouseHover
        RaiseEvent MouseHover(Me, e)
    End Sub

    Private Sub Btn_MouseLeave(sender As Object, e As System.EventArgs) Handles TextLabel.MouseLeave
        ' Clearing the flag lets the next mouse move apply the hover colours again.
        _IsHover = False
        SetButtonStyle(False)
    End Sub

    Public Shadows Event Click As EventHandler
    Public Shadows Event MouseHover As EventHandler

    Private Sub btn_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextLabel.MouseMove
        ' The flag limits SetButtonStyle to one call per mouse entry.
        If Not _IsHover Then
            _IsHover = True
            SetButtonStyle(True)
        End If
    End Sub

    Private Sub lbl_SizeChanged(sender As Object, e As EventArgs) Handles TextLabel.SizeChanged
        ' With AutoSize on, the button follows the label, e.g. a label of 80×23 gives a button of
        ' 90×23.
        If _AutoSize Then
            Me.Height = Me.TextLabel.Height
            Me.Width = Me.TextLabel.Width + 10
        End If
    End Sub
End Class
End Namespace
