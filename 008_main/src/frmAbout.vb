Imports gen.general

Public Class frmAbout
    ''' <summary>
    ''' Sizes the borderless form to the main window's MDI client area, so it fills that area like a
    ''' page instead of floating as a dialog; the size is read once here, and nothing in this class
    ''' follows later resizes.
    ''' </summary>
    Private Sub me_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Width = general.MAINFORM.MDIClient.Width
        Me.Height = general.MAINFORM.MDIClient.Height
    End Sub

    Private Sub me_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Clears the "0" Tag the designer sets, then hands LoadData to FuncTimer with 1 rather
        ' than calling it directly in the Shown event.
        Me.Tag = Nothing
        FuncTimer(Sub() LoadData(), 1)
    End Sub

#Region " Button Click "
    ''' <summary>
    ''' Each menu handler asks MAINFORM to launch its screen, passing that screen's field held on
    ''' MAINFORM; the About button has no handler because this page is already open.
    ''' </summary>
    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        general.MAINFORM.Launch(Of frmSetting)(general.MAINFORM.frmSetting, Nothing, False, False)
    End Sub

    Private Sub btnUser_Click(sender As Object, e As EventArgs) Handles btnUser.Click
        general.MAINFORM.Launch(Of frmUser)(general.MAINFORM.frmUser, Nothing, False, False)
    End Sub

    Private Sub btnFBSupportDashboard_Click(sender As Object, e As EventArgs) Handles btnFBSupportDashboard.Click
        general.MAINFORM.Launch(Of frmFBSupportDashboard)(general.MAINFORM.frmFBSupportDashboard, Nothing, False, False)
    End Sub

    Private Sub btnPostCount_Click(sender As Object, e As EventArgs) Handles btnPostCount.Click
        general.MAINFORM.Launch(Of frmPostCount)(general.MAINFORM.frmPostCount, Nothing, False, False)
    End Sub

    Private Sub btnReportBug_Click(sender As Object, e As EventArgs) Handles btnReportBug.Click
        general.MAINFORM.Launch(Of frmReportBug)(general.MAINFORM.frmReportBug, Nothing, False, False)
    End Sub

    Private Sub btnSuggestion_Click(sender As Object, e As EventArgs) Handles btnSuggestion.Click
        general.MAINFORM.Launch(Of frmSuggestion)(general.MAINFORM.frmSuggestion, Nothing, False, False)
    End Sub

    Private Sub btnLog_Click(sender As Object, e As EventArgs) Handles btnLog.Click
        general.MAINFORM.Launch(Of frmLog)(general.MAINFORM.frmLog, Nothing, False, False)
    End Sub
#End Region

    ''' <summary>
    ''' Replaces the designer's fixed title and version text with runtime values; the web link's
    ''' Text and Tag are set together so the address shown matches the one opened.
    ''' </summary>
    Private Sub LoadData()
        lblAppTitle.Text = ApplicationName(False)
        lblAppVersion.Text = ApplicationVersion()
        linkWeb.Text = "http://socialtool.example/"
        linkWeb.Tag = "http://socialtool.example/"
    End Sub

    ''' <summary>
    ''' Shared by both links, each opening whatever its Tag holds: the mailto string set in the
    ''' designer, or the web address set by LoadData.
    ''' </summary>
    Private Sub link_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkContactUs.LinkClicked, linkWeb.LinkClicked
        Dim link As LinkLabel = sender

        OpenInDefaultBrowser(link.Tag)
    End Sub

    Private Sub btnFB_Click(sender As Object, e As EventArgs) Handles btnFB.Click
        ' Appends a fixed messages path to the base address FBURL returns.
        OpenInDefaultBrowser(FBURL(FBurltype.user, True) & "/messages/read/?fbid=100000000000001")
    End Sub

    Private Sub btnYoutube_Click(sender As Object, e As EventArgs) Handles btnYoutube.Click
        OpenInDefaultBrowser("https://www.youtube.com/watch?v=video000001&index=1&list=playlist000001")
    End Sub

    Private Sub btnPlugin_Click(sender As Object, e As EventArgs) Handles btnPlugin.Click
        general.MAINFORM.Launch(Of frmPlugin)(general.MAINFORM.frmPlugin, Nothing, False, False)
    End Sub
End Class
