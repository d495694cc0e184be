Imports Xunit

''' <summary>
''' The 002 controls as the forms use them: ctrl.btn, ctrl.noti and ctrl.prg.
''' </summary>
Public Class ctrlTest

    ''' <summary>
    ''' Runs the message loop until done is True (the controls animate on WinForms timers).
    ''' </summary>
    Friend Shared Sub Pump(done As Func(Of Boolean))
        Dim until = Now.AddSeconds(10)
        Do While Not done() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    <Fact>
    Public Sub BtnClicksOnlyWhileEnabledAndTakesItsStyleColours()
        Using b As New Global.ctrl.btn
            Dim clicks = 0
            AddHandler b.Click, Sub(s, e) clicks += 1
            b.PerformClick()
            b.Enabled = False
            b.PerformClick()
            Assert.Equal(1, clicks)

            b.Enabled = True
            b.ColorStyle = Global.ctrl.btn.ButtonStyle.Danger
            Assert.Equal(Color.FromArgb(180, 26, 30).ToArgb, b.BackColor.ToArgb)
            Assert.Equal(Color.White.ToArgb, b.ForeColor.ToArgb)
            b.ColorStyle = Global.ctrl.btn.ButtonStyle.Light
            Assert.Equal(Color.FromArgb(245, 245, 245).ToArgb, b.BackColor.ToArgb)
            Assert.Equal(Color.Black.ToArgb, b.ForeColor.ToArgb)
        End Using
    End Sub

    <Fact>
    Public Sub NotiShowShowsTitleAndMessageAndHideHidesIt()
        Using f As New Form, n As New Global.ctrl.noti
            f.Controls.Add(n)
            f.Show()
            n.Visible = False
            n.Show(Global.ctrl.noti.ColorStyleType.Success, "Setting saved", "Your setting is saved", 0, Nothing, True)
            Pump(Function() Not n.IsBusy)
            Assert.True(n.Visible)
            Assert.True(n.Height >= n.OpenHeight)
            Assert.Equal("Setting saved", n.Title)
            Assert.Equal("Your setting is saved", n.Message)
            ' The message covers the control: a click on it is the control's.
            Dim clicks = 0
            AddHandler n.Click, Sub(s, e) clicks += 1
            Dim message = n.Controls(0).Controls(0).Controls.OfType(Of Label).Single(Function(l) l.Text = n.Message)
            toolsTests.Click(message)
            Assert.Equal(1, clicks)

            n.Hide()
            Pump(Function() Not n.IsBusy)
            Assert.False(n.Visible)

            ' Before an auto-close comes, the close button closes it.
            n.Show(Global.ctrl.noti.ColorStyleType.Success, "Setting saved", "Your setting is saved", 60000, Nothing, True)
            Pump(Function() n.Height >= n.OpenHeight)
            CType(n.Controls.Find("pnl_noti_close", True)(0), Button).PerformClick()
            Pump(Function() Not n.Visible)
            Assert.False(n.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub PrgShowsItsValueWithinItsRange()
        Using p As New Global.ctrl.prg
            p.Show(50, 0, 0, Nothing, Nothing)
            p.Value = 20
            Assert.Equal(20, p.Value)
            p.Value = 80
            Assert.Equal(50, p.Value)
            p.Value = -1
            Assert.Equal(0, p.Value)
        End Using
    End Sub

End Class
