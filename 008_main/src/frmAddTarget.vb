Imports gen.general
Imports db.db_target
Public Class frmAddTarget
    ''' <summary>
    ''' Set on a title-bar mouse-down and cleared on mouse-up; mousex and mousey hold the cursor's
    ''' offset from the form's top-left corner while dragging.
    ''' </summary>
    Private drag As Boolean
    Private mousex As Integer
    Private mousey As Integer
#Region "TITLEBAR"
    Private Sub pnlTITLE_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitleCaptionText.MouseDown, pnlTitle.MouseDown
        drag = True
        ' Screen coordinates are used because the label and the panel share this handler and their
        ' own coordinates differ; e.g. Left 100 and cursor X 130 give mousex 30, so cursor X 180
        ' later moves Left to 150.
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub
    Private Sub pnlTITLE_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitleCaptionText.MouseMove, pnlTitle.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub
    Private Sub pnlTITLE_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitleCaptionText.MouseUp, pnlTitle.MouseUp
        drag = False
    End Sub
    Private Sub me_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        lblTitleCaptionText.ForeColor = Color.WhiteSmoke
    End Sub
    Private Sub me_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' The caption is greyed while another window is active.
        lblTitleCaptionText.ForeColor = Color.FromArgb(150, 150, 150)
    End Sub
#End Region

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Only emptiness is checked, so whitespace-only text passes; the type needs no check
        ' because Load always selects one.
        If txtID.Text <> "" AndAlso txtTitle.Text <> "" Then
            ' The lookup runs on txtID.Text, and its negated result reaches the callback, so True
            ' means the ID is free.
            BGFunc(Of String, Boolean)( _
            Function(arg As String) As Boolean
                ' Targets are looked up for the current user's email, so only that user's targets
                ' count as duplicates.
                Dim collect As New collection(general.CURRENT_USER.email)
                Return Not collect.IsExists(arg)
            End Function, _
            Sub(result As Boolean)
                If result Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Else
                    noti.Show(ctrl.noti.ColorStyleType.Fail, "Target already exist", "Please provide new target id", 0, Nothing, True)
                End If
            End Sub, txtID.Text, False)
        Else
            noti.Show(ctrl.noti.ColorStyleType.Fail, "Incomplete new target information", "Please provide new target id and name", 0, Nothing, True)
            Return
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub linkImport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkImport.LinkClicked
        ' Retry tells the caller to run the import step instead of adding this target.
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    Private Sub btnTitleButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitleBtnClose.Click
        ' Reusing the Cancel path gives the title-bar close the same Cancel result.
        btnCancel.PerformClick()
    End Sub

    Private Sub me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Index 1 makes "Page" the default type.
        cboType.SelectedIndex = 1
    End Sub
End Class
