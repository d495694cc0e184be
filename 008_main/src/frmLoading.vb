''' <summary>
''' The overlay frmMain.Launch keeps over the MDI client area while a page loads. It is launched once
''' by LoadBaseUI and then only shown and hidden by showLoading and hideLoading.
''' </summary>
Public Class frmLoading
    Private Sub me_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Width = MAINFORM.MDIClient.Width
        Me.Height = MAINFORM.MDIClient.Height
    End Sub
End Class
