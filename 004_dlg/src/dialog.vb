''' <summary>
''' What the other parts call in place of the VB MsgBox and InputBox. Each call fills the Friend
''' fields of frmMsgBox or frmInputBox, shows the form over its owner (or MAINFORM) and hands
''' back what the form answers.
''' </summary>
Public Module dialog

    ''' <summary>
    ''' The program's main window, set by the host. A dialog with no owner of its own is shown
    ''' over it.
    ''' </summary>
    Public MAINFORM As Form

    ''' <summary>
    ''' frmInputBox knows the first five kinds. The callers' names stand for the kind they mean:
    ''' Text and MultiLineText are a text box (row gives the lines), ComboBox and List a choice.
    ''' </summary>
    Public Enum InputBoxType
        Textbox
        Number
        Calendar
        SingleChoice
        Password
        Text = Textbox
        MultiLineText = Textbox
        ComboBox = SingleChoice
        List = SingleChoice
    End Enum

    ''' <summary>
    ''' Returns the DialogResult of the button pressed. chktitle shows a check box, whose state
    ''' comes back in chkvalue. The captions replace the buttons' default texts and the styles
    ''' colour them from left to right; icon replaces the style's icon.
    ''' </summary>
    Public Function MsgBox(msg As String, Optional style As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional title As String = Nothing,
                           Optional chktitle As String = Nothing, Optional ByRef chkvalue As Boolean = False, Optional owner As Form = Nothing,
                           Optional btn1_caption As String = Nothing, Optional btn2_caption As String = Nothing, Optional btn3_caption As String = Nothing,
                           Optional btnstyle_left As ctrl.btn.ButtonStyle = ctrl.btn.ButtonStyle.Blue,
                           Optional btnstyle_center As ctrl.btn.ButtonStyle = ctrl.btn.ButtonStyle.Gray,
                           Optional btnstyle_right As ctrl.btn.ButtonStyle = ctrl.btn.ButtonStyle.Gray,
                           Optional icon As Bitmap = Nothing) As DialogResult
        Using frm As New frmMsgBox
            frm.msg = msg
            frm.btn = style
            frm.title = title
            frm.chktitle = chktitle
            frm.chk.Checked = chkvalue
            frm.btn1_caption = btn1_caption
            frm.btn2_caption = btn2_caption
            frm.btn3_caption = btn3_caption
            frm.btn1_style = btnstyle_left
            frm.btn2_style = btnstyle_center
            frm.btn3_style = btnstyle_right
            frm.ico = icon

            Dim result As DialogResult = frm.ShowDialog(If(owner, MAINFORM))
            chkvalue = frm.chk.Checked
            Return result
        End Using
    End Function

    ''' <summary>
    ''' Returns the value entered, or Nothing when the dialog is cancelled or its link clicked.
    ''' value is the starting value and, on OK, the value entered: a text, a number, a date, or
    ''' for a choice the index of the item chosen. result is OK, Cancel, or Retry for the link
    ''' (linktext shows it). The callers leave p9 and p11 Nothing; the form has nothing for them.
    ''' </summary>
    Public Function InputBox(Of T)(msg As String, Optional ByRef value As T = Nothing, Optional title As String = Nothing,
                                   Optional isreadonly As Boolean = False, Optional row As Integer = 1,
                                   Optional min As Object = Nothing, Optional max As Object = Nothing, Optional data As List(Of String) = Nothing,
                                   Optional p9 As Object = Nothing, Optional inputtype As InputBoxType = InputBoxType.Textbox, Optional p11 As Object = Nothing,
                                   Optional linktext As String = Nothing, Optional ByRef result As DialogResult = DialogResult.None,
                                   Optional btn1_caption As String = Nothing, Optional btn2_caption As String = Nothing,
                                   Optional btn1_style As ctrl.btn.ButtonStyle = ctrl.btn.ButtonStyle.Primary,
                                   Optional btn2_style As ctrl.btn.ButtonStyle = ctrl.btn.ButtonStyle.Light) As T
        Using frm As New frmInputBox
            frm.msg = msg
            frm.value = value
            frm.title = title
            frm.isreadonly = isreadonly
            frm.row = row
            frm.min = min
            frm.max = max
            frm.data = data
            frm.inputtype = inputtype
            frm.linktext = linktext
            frm.btn1_caption = btn1_caption
            frm.btn2_caption = btn2_caption
            frm.btn1_style = btn1_style
            frm.btn2_style = btn2_style

            result = frm.ShowDialog(MAINFORM)
            If result <> DialogResult.OK Then Return Nothing
            value = CType(frm.value, T)
            Return value
        End Using
    End Function

End Module
