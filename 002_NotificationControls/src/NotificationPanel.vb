' A notification bar that shows a title, a message and an icon in one of five colour schemes, and
' opens or closes by changing its own height. Show and Hide both check IsBusy first, which treats
' the Tag of the border panel as a busy flag. Show sets that flag, and it stays set while the
' control grows; when AutoClose is above 0 it stays set until the delayed callback calls Hide.
' Hide sets the flag again and clears it once the control is closed, and a Show or Hide made while
' the flag is set returns without effect. The height steps and the delayed close are passed to
' generalFunc.DoLoopTimer and generalFunc.FuncTimer as lambdas.
Imports gen.general

Namespace Global.ctrl
Public Class noti
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Kept so the getter can report the value; the setter also shows or hides the close button.
    ''' </summary>
    Dim _ShowClose As Boolean = True
    Dim _Animation As Boolean = True

    ''' <summary>
    ''' Chooses the colours in ColorStyle and, when no icon is given, the default icon in Icon.
    ''' </summary>
    Dim _ColorStyle As ColorStyleType = ColorStyleType.White
    ''' <summary>
    ''' Nothing means the icon panel shows the built-in picture for the current colour style.
    ''' </summary>
    Dim _Icon As Bitmap = Nothing
    ''' <summary>
    ''' Delay handed to FuncTimer after opening; 0 or less means the bar stays open until it is
    ''' closed.
    ''' </summary>
    Dim _AutoClose As Integer = 0
    ''' <summary>
    ''' Height change per animation step; it must be positive, or the open and close stop tests are
    ''' never met.
    ''' </summary>
    Dim _AnimationSpeed As Integer = 5
    ''' <summary>
    ''' Target height for opening; with speed 7 the height goes 0, 7, … 56, 63 and stops at 63, so
    ''' it can end above this value.
    ''' </summary>
    Dim _OpenHeight As Integer = 60

#Region "Property"
    ''' <summary>
    ''' No backing field: the text lives in the title label, so reading returns what the label
    ''' shows.
    ''' </summary>
    Public Property Title() As String
        Get
            Return pnl_noti_title.Text
        End Get
        Set(ByVal Value As String)
            pnl_noti_title.Text = Value
        End Set
    End Property

    Public Property Message() As String
        Get
            Return pnl_noti_message.Text
        End Get
        Set(ByVal Value As String)
            pnl_noti_message.Text = Value
        End Set
    End Property

    Public Property ShowClose() As Boolean
        Get
            Return _ShowClose
        End Get
        Set(ByVal Value As Boolean)
            _ShowClose = Value
            pnl_noti_close.Visible = Value
        End Set
    End Property

    Public Property AutoClose() As Integer
        Get
            Return _AutoClose
        End Get
        Set(ByVal Value As Integer)
            _AutoClose = Value
        End Set
    End Property

    Public Property OpenHeight() As Integer
        Get
            Return _OpenHeight
        End Get
        Set(ByVal Value As Integer)
            _OpenHeight = Value
        End Set
    End Property

    Public Property Animation() As Boolean
        Get
            Return _Animation
        End Get
        Set(ByVal Value As Boolean)
            _Animation = Value
        End Set
    End Property

    Public Property AnimationSpeed() As Integer
        Get
            Return _AnimationSpeed
        End Get
        Set(ByVal Value As Integer)
            _AnimationSpeed = Value
        End Set
    End Property

    ''' <summary>
    ''' A default picture is chosen only at the moment this is set, so a later ColorStyle change
    ''' leaves the picture as it was.
    ''' </summary>
    Public Property Icon() As Bitmap
        Get
            Return _Icon
        End Get
        Set(ByVal Value As Bitmap)
            _Icon = Value
            If _Icon IsNot Nothing Then
                pnl_noti_icon.BackgroundImage = _Icon
            Else

                ' Alias members share the value of a base colour, so each alias matches one of
                ' these five cases.
                Select Case _ColorStyle
                    Case ColorStyleType.Blue
                        pnl_noti_icon.BackgroundImage = My.Resources.msg_i_32
                    Case ColorStyleType.Yellow
                        pnl_noti_icon.BackgroundImage = My.Resources._error
                    Case ColorStyleType.Red
                        pnl_noti_icon.BackgroundImage = My.Resources.msg_x_32
                    Case ColorStyleType.White
                        pnl_noti_icon.BackgroundImage = My.Resources.msg_q_32
                    Case ColorStyleType.Green
                        pnl_noti_icon.BackgroundImage = My.Resources.msg_c_32
                End Select
            End If

        End Set
    End Property

    ''' <summary>
    ''' Only the first five members have values of their own (Blue 0 to White 4); every later name
    ''' is an alias with one of those values.
    ''' </summary>
    Public Enum ColorStyleType
        Blue
        Yellow
        Red
        Green
        White
        ' The forms name a style by what the message tells; each such name is one of the colours
        ' above.
        Success = Green : Alternative = Green
        [Error] = Red : Fail = Red : Wrong = Red : Danger = Red : ActionError = Red : LightRed = Red
        Warning = Yellow : ActionWarning = Yellow : ColorStyle_Option2 = Yellow : Orange = Yellow
        Info = Blue : Information = Blue : ActionInformation = Blue : Normal = Blue : lightblue = Blue : Primary = Blue
        [Default] = White : Custom = White : ActionCustom = White : ColorStyle_Option5 = White : Gray = White
        LightGray = White : Flat = White : Ready = White : Style_5_Gradient = White
    End Enum

    Public Property ColorStyle() As ColorStyleType
        Get
            Return _ColorStyle
        End Get
        Set(ByVal Value As ColorStyleType)
            _ColorStyle = Value
            ' White uses exactly the same colours as Blue; only its default icon differs.
            Select Case _ColorStyle
                Case ColorStyleType.Blue
                    pnl_noti_title.ForeColor = ColorTranslator.FromHtml("#31708f")
                    pnl_noti_message.ForeColor = ColorTranslator.FromHtml("#31708f")
                    pnl_noti_border.BackColor = ColorTranslator.FromHtml("#bce8f1")
                    pnl_noti_body.BackColor = ColorTranslator.FromHtml("#d9edf7")
                Case ColorStyleType.Yellow
                    pnl_noti_title.ForeColor = ColorTranslator.FromHtml("#8a6d3b")
                    pnl_noti_message.ForeColor = ColorTranslator.FromHtml("#8a6d3b")
                    pnl_noti_border.BackColor = ColorTranslator.FromHtml("#faebcc")
                    pnl_noti_body.BackColor = ColorTranslator.FromHtml("#fcf8e3")
                Case ColorStyleType.Red
                    pnl_noti_title.ForeColor = ColorTranslator.FromHtml("#a94442")
                    pnl_noti_message.ForeColor = ColorTranslator.FromHtml("#a94442")
                    pnl_noti_border.BackColor = ColorTranslator.FromHtml("#ebccd1")
                    pnl_noti_body.BackColor = ColorTranslator.FromHtml("#f2dede")
                Case ColorStyleType.White
                    pnl_noti_title.ForeColor = ColorTranslator.FromHtml("#31708f")
                    pnl_noti_message.ForeColor = ColorTranslator.FromHtml("#31708f")
                    pnl_noti_border.BackColor = ColorTranslator.FromHtml("#bce8f1")
                    pnl_noti_body.BackColor = ColorTranslator.FromHtml("#d9edf7")
                Case ColorStyleType.Green
                    pnl_noti_title.ForeColor = ColorTranslator.FromHtml("#3c763d")
                    pnl_noti_message.ForeColor = ColorTranslator.FromHtml("#3c763d")
                    pnl_noti_border.BackColor = ColorTranslator.FromHtml("#d6e9c6")
                    pnl_noti_body.BackColor = ColorTranslator.FromHtml("#dff0d8")
            End Select

            ' The close button takes the body's colours so it blends into whichever scheme is
            ' active.
            pnl_noti_close.BackColor = pnl_noti_body.BackColor
            pnl_noti_close.ForeColor = pnl_noti_message.ForeColor

            ' Border, pressed and hover colours all equal the body colour, so the flat button
            ' never shows an outline or highlight.
            pnl_noti_close.FlatAppearance.BorderColor = pnl_noti_body.BackColor
            pnl_noti_close.FlatAppearance.MouseDownBackColor = pnl_noti_body.BackColor
            pnl_noti_close.FlatAppearance.MouseOverBackColor = pnl_noti_body.BackColor
        End Set
    End Property
#End Region

    ''' <summary>
    ''' While the bar is still growing, the flag is left set, so the Hide below returns without
    ''' effect and the click is lost.
    ''' </summary>
    Private Sub pnl_noti_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnl_noti_close.Click
        ' Once the control is fully open, the flag only waits for the auto-close timer.
        If Me.Height >= _OpenHeight Then pnl_noti_border.Tag = Nothing
        Hide()
    End Sub

    ''' <summary>
    ''' The panels and labels cover the control, so their clicks are passed on as the control's Click.
    ''' </summary>
    Private Sub pnl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnl_noti_border.Click, pnl_noti_body.Click, pnl_noti_title.Click, pnl_noti_message.Click, pnl_noti_icon.Click
        OnClick(e)
    End Sub

#Region "Show Hide Function"
    Public Sub Show()
        ' A call made while opening, closing or waiting to auto-close is ignored entirely.
        If IsBusy() = False Then

            ' Each assignment of 0 boxes a new Integer object, so the auto-close callback can tell
            ' this Show's flag apart from a later one by reference.
            pnl_noti_border.Tag = 0
            If _Animation = True Then
                ' Starting at height 0 and then becoming visible lets the bar grow in from nothing
                ' rather than flash at full size.
                Me.Height = 0
                Me.Visible = True
                ' Arguments are a step that grows the height, a test that ends the loop, and a
                ' finish action; the last argument is 1.
                generalFunc.DoLoopTimer(Sub()
                                            Me.Height += _AnimationSpeed
                                        End Sub, Function()
                                                     If Me.Height >= _OpenHeight Then
                                                         Return True
                                                     Else
                                                         Return False
                                                     End If
                                                 End Function, Sub()

                                                                   If _AutoClose > 0 Then
                                                                       ' Captures this Show's flag object before the delay,
                                                                       ' for the identity test inside the callback.
                                                                       Dim shown = pnl_noti_border.Tag
                                                                       generalFunc.FuncTimer(Sub()
                                                                                                 ' The flag must be cleared before Hide is called,
                                                                                                 ' because Hide does nothing while the control is
                                                                                                 ' busy. A close or Show since then has set a flag
                                                                                                 ' of its own, which the timer leaves alone.
                                                                                                 If pnl_noti_border.Tag IsNot shown Then Return
                                                                                                 pnl_noti_border.Tag = Nothing
                                                                                                 Hide()
                                                                                             End Sub, _AutoClose)
                                                                   Else
                                                                       ' With no auto-close the flag is cleared as soon as
                                                                       ' the control is fully open. When AutoClose is above
                                                                       ' 0 it stays set until the timer fires, so Hide does
                                                                       ' nothing until then; the close button clears it.
                                                                       pnl_noti_border.Tag = Nothing
                                                                   End If

                                                               End Sub, 1)
            Else
                ' Without animation the bar jumps to OpenHeight at once but follows the same
                ' auto-close rules as the animated path.
                Me.Height = _OpenHeight
                Me.Visible = True
                If _AutoClose > 0 Then
                    Dim shown = pnl_noti_border.Tag
                    generalFunc.FuncTimer(Sub()
                                              If pnl_noti_border.Tag IsNot shown Then Return
                                              pnl_noti_border.Tag = Nothing
                                              Hide()
                                          End Sub, _AutoClose)
                Else
                    ' Nothing is waiting, so the bar is no longer busy and can be hidden straight
                    ' away.
                    pnl_noti_border.Tag = Nothing
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' These parameters shadow the fields or properties of the same names. The Me. properties
    ''' below are what write the fields.
    ''' </summary>
    Public Sub Show(Optional ByVal _ColorStyle As ColorStyleType = ColorStyleType.White, Optional ByVal _Title As String = "",
                    Optional ByVal _Message As String = "", Optional ByVal _AutoClose As Integer = 5000, Optional ByVal icon As Bitmap = Nothing,
                    Optional ByVal animation As Boolean = True)

        ' ColorStyle is set before Icon so that a Nothing icon picks the default picture for the
        ' new style. All these setters run before the busy check, so a call while busy still
        ' changes the text and colours on screen without restarting the bar.
        Me.ColorStyle = _ColorStyle
        Me.Title = _Title
        Me.Message = _Message
        ' The default of 5000 means this overload auto-closes unless 0 is passed.
        Me.AutoClose = _AutoClose
        Me.Animation = animation
        Me.Icon = icon

        Me.Show()
    End Sub
    ''' <summary>
    ''' Ignored while busy; when AutoClose is above 0, the pending timer or the close button must
    ''' clear the flag first.
    ''' </summary>
    Public Sub Hide()
        If IsBusy() = False Then
            pnl_noti_border.Tag = 0
            If Animation = True Then
                ' Holds the border panel at least at the body's current size, so the panel does
                ' not shrink as the control's height drops.
                pnl_noti_border.MinimumSize = pnl_noti_body.Size
                generalFunc.DoLoopTimer(Sub()
                                            ' With OpenHeight 60 and speed 5, closing takes 12
                                            ' steps from 60 down to 0.
                                            Me.Height -= _AnimationSpeed
                                        End Sub, Function()
                                                     If Me.Height <= 0 Then
                                                         Return True
                                                     Else
                                                         Return False
                                                     End If
                                                 End Function, Sub()
                                                                   ' The flag is cleared only after the height reaches
                                                                   ' 0, so a Show during the close animation is
                                                                   ' ignored.
                                                                   pnl_noti_border.Tag = Nothing
                                                                   Me.Visible = False
                                                               End Sub, 1)
            Else
                ' Height is reset even without animation, so a later animated Show starts from 0
                ' as expected.
                Me.Height = 0
                pnl_noti_border.Tag = Nothing
                Me.Visible = False
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Busy means the flag holds any object; its value is never read, only whether it exists and,
    ''' in the auto-close callback, its identity.
    ''' </summary>
    Public Function IsBusy() As Boolean
        If pnl_noti_border.Tag IsNot Nothing Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
End Namespace
