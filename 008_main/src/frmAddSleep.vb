Public Class frmAddSleep
    Friend maxdate As Date?
    Friend mindate As Date?
    Friend startdate As Date
    Friend enddate As Date

    Public Sub New()
        InitializeComponent()
        ' Both start pickers share one handler, so changing either the date or the time part
        ' refreshes the start value; the end pickers below work the same way for the end value.
        AddHandler start_time.ValueChanged, AddressOf start_date_ValueChanged
        AddHandler start_date.ValueChanged, AddressOf start_date_ValueChanged
        AddHandler end_time.ValueChanged, AddressOf end_date_ValueChanged
        AddHandler end_date.ValueChanged, AddressOf end_date_ValueChanged
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The check reads the startdate and enddate fields rather than the pickers. Equal values
        ' fail, so a zero-length period shows the warning and keeps the dialog open.
        If startdate < enddate Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            noti.Show(ctrl.noti.ColorStyleType.Fail, "Invalid date", "Start date must less than end date", 5000, Nothing, True)
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmBG_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmBG.Close
        ' Closing from the frame goes through the Cancel button, so it always ends with a Cancel
        ' result.
        btnCancel.PerformClick()
    End Sub
End Class
