Imports gen.general

''' <summary>
''' Collects bump or delete options for the posts in listofpost and hands the outcome back to the
''' caller through DialogResult. Each tab page stores its own bump text in its Tag. The single
''' txtBump box edits whichever tab is selected: switching tabs loads that Tag into the box, and
''' typing writes the box back into the Tag. Adding and deleting tabs keeps between one and five
''' tabs, titled Bump 1 to Bump n in order. The value of action decides whether Start checks the
''' texts before closing.
''' </summary>
Public Class frmHistoryControl
    Friend action As actiontype
    Friend listofpost As List(Of String)

    Friend Enum actiontype As Integer
        Bump = 0
        Delete = 1
    End Enum

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If action = actiontype.Bump Then
            ' Start is accepted only if some tab has a non-empty Tag. The designer's first tab
            ' starts with no Tag, so an untouched form fails here and shows the red notice.
            If tabBump.TabPages.Count > 0 AndAlso tabBump.TabPages.Cast(Of TabPage).Where(Function(t) t.Tag IsNot Nothing AndAlso CStr(t.Tag) <> "").Select(Function(t) t).FirstOrDefault IsNot Nothing Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                noti.Show(ctrl.noti.ColorStyleType.Red, "Insufficient Information", "Please check the bump text are provided", 5000, Nothing, True)
            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub btnAddBump_Click(sender As Object, e As EventArgs) Handles btnAddBump.Click
        tabBump.TabPages.Add("Bump " & tabBump.TabCount + 1)
        ' The Tag is set to an empty string, not left as Nothing, so switching to this tab loads
        ' an empty box.
        tabBump.TabPages.Item(tabBump.TabPages.Count - 1).Tag = ""
        tabBump.TabPages.Item(tabBump.TabPages.Count - 1).UseVisualStyleBackColor = True
        tabBump.SelectedIndex = tabBump.TabPages.Count - 1
        btnDeleteBump.Enabled = True
        ' Five tabs is the limit. Delete is enabled above because there are now at least two tabs.
        If tabBump.TabPages.Count >= 5 Then btnAddBump.Enabled = False
    End Sub
    Private Sub btnDeleteBump_Click(sender As Object, e As EventArgs) Handles btnDeleteBump.Click
        Dim currentTab As Integer = tabBump.SelectedIndex
        ' Texts shift one slot left from the selected tab, and then the last page is removed, so
        ' the titles stay numbered. For example, with three tabs and Bump 2 selected, Bump 3's
        ' text moves into Bump 2 and page 3 is dropped.
        For x As Integer = currentTab To tabBump.TabCount - 2
            tabBump.TabPages.Item(x).Tag = tabBump.TabPages.Item(x + 1).Tag
        Next
        tabBump.TabPages.RemoveAt(tabBump.TabPages.Count - 1)
        ' The selected tab may now hold a different text, so the box is reloaded from its Tag.
        txtBump.Text = CStr(tabBump.TabPages.Item(tabBump.SelectedIndex).Tag)
        btnAddBump.Enabled = True
        If tabBump.TabPages.Count = 1 Then btnDeleteBump.Enabled = False
    End Sub
    Private Sub tabBump_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabBump.SelectedIndexChanged
        ' Mono raises this with no tab selected while TabPages.Clear empties the control (README).
        If tabBump.SelectedIndex < 0 Then Exit Sub
        txtBump.Text = CStr(tabBump.TabPages.Item(tabBump.SelectedIndex).Tag)
        txtBump.Focus()
    End Sub
    Private Sub txtBump_TextChanged(sender As Object, e As EventArgs) Handles txtBump.TextChanged
        tabBump.TabPages.Item(tabBump.SelectedIndex).Tag = txtBump.Text
    End Sub

    Private Sub frmBG_Close(sender As Object, e As EventArgs) Handles frmBG.Close
        ' Closing through the frame counts as Cancel.
        btnCancel.PerformClick()
        Me.Close()
    End Sub

    Private Sub cboBumpDelayType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBumpDelayType.SelectedIndexChanged
        ' Index 0 (Second) allows 0 to 59. Any other index, including no selection, allows 0 to
        ' 180.
        Select Case cboBumpDelayType.SelectedIndex
            Case 0
                numBumpDelay.Minimum = 0
                numBumpDelay.Maximum = 59
            Case Else
                numBumpDelay.Minimum = 0
                numBumpDelay.Maximum = 180
        End Select
    End Sub

    Private Sub frmHistoryControl_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        generalFunc.SetCtrlA(txtBump)
    End Sub
End Class
