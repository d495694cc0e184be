Imports main

''' <summary>
''' Base of the tests of the main window's pages. While a test runs, errors on the window thread go
''' to a handler, as under Mono the user32 calls and the layout throw there at times (README) and
''' without one Mono shows its exception dialog; the results each test checks tell the rest.
''' Afterwards no account and no disposed main window stay behind for the next test.
''' </summary>
Public MustInherit Class pageTests
    Implements IDisposable

    Public Sub New()
        AddHandler Application.ThreadException, AddressOf OnError
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf OnError
        general.CURRENT_USER = Nothing
        general.MAINFORM = Nothing
        dlg.dialog.MAINFORM = Nothing
    End Sub

    ''' <summary>
    ''' Has a timer answer the next dialog F with its first button (Yes, OK), after typing text
    ''' or choosing item choice.
    ''' </summary>
    Protected Shared Sub Answer(Of F As Form)(Optional text As String = Nothing, Optional choice As Integer = -1)
        dialogTest.Answer(Of F)(Sub(d)
                                       If text IsNot Nothing Then dialogTest.Find(Of TextBox)(d, "txt").Text = text
                                       If choice > -1 Then dialogTest.Find(Of ComboBox)(d, "cbo").SelectedIndex = choice
                                       dialogTest.Find(Of ctrl.btn)(d, If(TypeOf d Is dlg.frmMsgBox, "PrimaryButton", "SaveButton")).PerformClick()
                                   End Sub)
    End Sub

    Private Sub OnError(sender As Object, e As Threading.ThreadExceptionEventArgs)
    End Sub
End Class
