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

    Private Sub me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The pickers open on the window the caller allows, mindate to maxdate.
        If mindate IsNot Nothing Then start_date.Value = mindate.Value : start_time.Value = mindate.Value
        If maxdate IsNot Nothing Then end_date.Value = maxdate.Value : end_time.Value = maxdate.Value
        start_date_ValueChanged(Nothing, Nothing)
        end_date_ValueChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The day comes from the date picker and the hour and minute from the time picker, with
    ''' seconds set to 0.
    ''' </summary>
    Private Sub start_date_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        startdate = New Date(start_date.Value.Year, start_date.Value.Month, start_date.Value.Day, start_time.Value.Hour, start_time.Value.Minute, 0)
    End Sub

    Private Sub end_date_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        enddate = New Date(end_date.Value.Year, end_date.Value.Month, end_date.Value.Day, end_time.Value.Hour, end_time.Value.Minute, 0)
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
