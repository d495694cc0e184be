' Turns a containing form into a borderless window with its own title bar. Dropping frm onto a
' form makes it fill the form, strip the native frame and follow the form's activation. Pressing
' on the title panel or caption label and moving the mouse drags that form. The close button only
' raises Close, so the host decides what closing means. frmControlDesigner lets other controls be
' dropped into WorkingArea at design time.
Namespace Global.ctrl
<System.ComponentModel.Designer(GetType(frmControlDesigner))> _
<System.ComponentModel.DefaultEvent("Close")> _
Public Class frm

    ''' <summary>
    ''' These hold drag state between a press and a release on the title area; mousex and mousey
    ''' store the cursor's offset from the parent form's top-left corner.
    ''' </summary>
    Dim drag As Boolean
    Dim mousex As Integer
    Dim mousey As Integer


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    <System.ComponentModel.Category("Appearance")> _
    <System.ComponentModel.DefaultValue(GetType(String), "AutoPost")> _
    Public Property Caption As String
        Get

            Return lblTitleCaptionText.Text

        End Get
        Set(value As String)

            lblTitleCaptionText.Text = value

        End Set
    End Property

    ''' <summary>
    ''' Content serialization saves the panel's child controls into the host's designer code, which
    ''' fits with EnableDesignMode below.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property WorkingArea As Panel
        Get
            Return pnlContainer
        End Get
    End Property

    Private Sub pnlTITLE_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlTitle.MouseDown, lblTitleCaptionText.MouseDown

        drag = True
        ' For example, with the cursor at (500, 300) and the form at (400, 250), the offsets are
        ' 100 and 50; moving to (520, 310) later puts the form at Left 420, Top 260.
        mousex = MousePosition.X - Me.ParentForm.Left
        mousey = MousePosition.Y - Me.ParentForm.Top

    End Sub
    Private Sub pnlTITLE_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlTitle.MouseMove, lblTitleCaptionText.MouseMove

        ' MouseMove also fires with no button held, so the flag keeps the form still unless the
        ' press began here.
        If drag = True Then

            Me.ParentForm.Top = MousePosition.Y - mousey
            Me.ParentForm.Left = MousePosition.X - mousex

        End If

    End Sub
    Private Sub pnlTITLE_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlTitle.MouseUp, lblTitleCaptionText.MouseUp

        drag = False

    End Sub

    ''' <summary>
    ''' This handler and me_Deactivate are attached to the parent form in frm_ParentChanged, because
    ''' that form is only known once the control is placed.
    ''' </summary>
    Private Sub me_Activated(sender As Object, e As System.EventArgs)

        lblTitleCaptionText.ForeColor = Color.WhiteSmoke

    End Sub

    Private Sub me_Deactivate(sender As Object, e As System.EventArgs)

        lblTitleCaptionText.ForeColor = Color.FromArgb(150, 150, 150)

    End Sub

    Public Event Close As EventHandler

    Private Sub btnTitleButtonClose_Click(sender As System.Object, e As System.EventArgs) Handles btnTitleBtnClose.Click

        RaiseEvent Close(Me, e)

    End Sub

    Private Sub frm_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed

        pnlContainer.Controls.Clear()

    End Sub

    Private Sub frm_ParentChanged(sender As Object, e As System.EventArgs) Handles Me.ParentChanged

        ' ParentForm is Nothing while the control has no containing form, so the setup runs only
        ' once a form is found.
        If ParentForm IsNot Nothing Then
            Me.Dock = DockStyle.Fill
            ParentForm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            ParentForm.StartPosition = FormStartPosition.CenterScreen
            ParentForm.MinimizeBox = False
            ParentForm.MaximizeBox = False

            Me.ParentForm.ShowInTaskbar = False
            Me.ParentForm.ShowIcon = False
            Me.ParentForm.Text = Nothing
            AddHandler Me.ParentForm.Activated, AddressOf me_Activated
            AddHandler Me.ParentForm.Deactivate, AddressOf me_Deactivate
            Me.PerformLayout()
            Me.pnlContainer.PerformLayout()


        End If

    End Sub

    ''' <summary>
    ''' Layout is forced again whenever visibility changes, and any exception from it is swallowed.
    ''' </summary>
    Private Sub frm_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged

        Try

            Me.PerformLayout()
            Me.pnlContainer.PerformLayout()

        Catch ex As Exception

        End Try

    End Sub

End Class

Public Class frmControlDesigner
    Inherits System.Windows.Forms.Design.ParentControlDesigner

    Public Overrides Sub Initialize(ByVal component As System.ComponentModel.IComponent)
        MyBase.Initialize(component)

        Dim mform As frm = DirectCast(component, frm)

        ' The name given here matches the property, so child controls added in the designer go
        ' into pnlContainer.
        EnableDesignMode(mform.WorkingArea, "WorkingArea")

    End Sub
End Class
End Namespace
