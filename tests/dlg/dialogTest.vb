Imports Xunit

''' <summary>
''' dlg.dialog as the other parts call it. A timer answers the dialog once it is on screen.
''' </summary>
Public Class dialogTest

    Friend Shared Sub Answer(Of F As Form)(act As Action(Of F))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim frm = Application.OpenForms.OfType(Of F)().FirstOrDefault()
                               If frm IsNot Nothing AndAlso frm.Visible Then
                                   t.Stop()
                                   t.Dispose()
                                   act(frm)
                               End If
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' A control of the dialog by its designer name.
    ''' </summary>
    Friend Shared Function Find(Of C As Control)(f As Form, name As String) As C
        Return CType(f.Controls.Find(name, True)(0), C)
    End Function

    <Fact>
    Public Sub MsgBoxReturnsTheButtonPressedAndTheCheckBox()
        Dim shown As String = Nothing
        Dim dontask = False
        Answer(Of dlg.frmMsgBox)(Sub(f)
                                     If Find(Of Label)(f, "lblCaption").Visible Then shown = Find(Of Label)(f, "lblCaption").Text
                                     Find(Of CheckBox)(f, "chk").Checked = True
                                     Find(Of ctrl.btn)(f, "SecondaryButton").PerformClick()
                                 End Sub)
        Dim r = dlg.dialog.MsgBox("Are you sure to <b>clear all</b> report.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, "Don't ask again", dontask, Nothing,
                                  "Clear", Nothing, Nothing, ctrl.btn.ButtonStyle.Primary, ctrl.btn.ButtonStyle.Warning, ctrl.btn.ButtonStyle.Warning, Nothing)
        Assert.Equal(DialogResult.No, r)
        Assert.True(dontask)
        Assert.Equal("Are you sure to clear all report.", shown)
    End Sub

    <Fact>
    Public Sub InputBoxOfStringReturnsTheTextOrNothingOnCancel()
        Answer(Of dlg.frmInputBox)(Sub(f)
                                       Find(Of TextBox)(f, "txt").Text = "Work"
                                       Find(Of ctrl.btn)(f, "SaveButton").PerformClick()
                                   End Sub)
        Assert.Equal("Work", dlg.dialog.InputBox(Of String)("Add new <b>group name</b>."))

        Dim r As DialogResult
        Answer(Of dlg.frmInputBox)(Sub(f)
                                       Find(Of TextBox)(f, "txt").Text = "Fun"
                                       Find(Of ctrl.btn)(f, "CancelButton").PerformClick()
                                   End Sub)
        Assert.Null(dlg.dialog.InputBox(Of String)("Set <b>note</b>.", "old", Nothing, False, 10, Nothing, Nothing, Nothing, Nothing,
                                                   dlg.dialog.InputBoxType.MultiLineText, Nothing, Nothing, r))
        Assert.Equal(DialogResult.Cancel, r)
    End Sub

    <Fact>
    Public Sub InputBoxOfIntegerNumberKeepsWithinMinAndMax()
        Answer(Of dlg.frmInputBox)(Sub(f)
                                       Find(Of NumericUpDown)(f, "num").Text = "50"
                                       Find(Of ctrl.btn)(f, "SaveButton").PerformClick()
                                   End Sub)
        Assert.Equal(10, dlg.dialog.InputBox(Of Integer)("How many?", 5, Nothing, False, 1, 1, 10, Nothing, Nothing, dlg.dialog.InputBoxType.Number))
    End Sub

    <Fact>
    Public Sub InputBoxChoiceReturnsTheItemChosen()
        Dim index = 0
        Dim r As DialogResult
        Answer(Of dlg.frmInputBox)(Sub(f)
                                       Find(Of ComboBox)(f, "cbo").SelectedIndex = 2
                                       Find(Of ctrl.btn)(f, "SaveButton").PerformClick()
                                   End Sub)
        dlg.dialog.InputBox(Of Integer)("Set <b>group</b>.", index, "Set Ads Group", True, 1, 0, 0, New List(Of String) From {"Default", "Work", "Fun"}, Nothing,
                                        dlg.dialog.InputBoxType.List, Nothing, "Manage group", r, Nothing, Nothing, ctrl.btn.ButtonStyle.Primary, ctrl.btn.ButtonStyle.Normal)
        Assert.Equal(DialogResult.OK, r)
        Assert.Equal(2, index)
    End Sub

End Class
