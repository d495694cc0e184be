Namespace Global.ctrl
''' <summary>
''' Progress strip that takes the place of a form's title row while a job runs: an icon, a
''' caption and a bar. Show(icon) runs the bar as a marquee for a job of unknown length;
''' Show(maximum, minimum, value, caption, icon) shows a counted job whose Value the caller moves.
''' Hide is the control's own.
''' </summary>
Public Class prg

    Public Property Caption As String
        Get
            Return lbl_prg_caption.Text
        End Get
        Set(ByVal value As String)
            lbl_prg_caption.Text = value
        End Set
    End Property

    Public Property Icon As Bitmap
        Get
            Return pnl_prg_icon.BackgroundImage
        End Get
        Set(ByVal value As Bitmap)
            pnl_prg_icon.BackgroundImage = value
        End Set
    End Property

    Public Property Maximum As Integer
        Get
            Return pb.Maximum
        End Get
        Set(ByVal value As Integer)
            pb.Maximum = value
        End Set
    End Property

    Public Property Minimum As Integer
        Get
            Return pb.Minimum
        End Get
        Set(ByVal value As Integer)
            pb.Minimum = value
        End Set
    End Property

    ''' <summary>
    ''' A value outside the range is held at its nearer end, so a caller counting past Maximum
    ''' (for example 250 of a default 100) shows a full bar instead of failing.
    ''' </summary>
    Public Property Value As Integer
        Get
            Return pb.Value
        End Get
        Set(ByVal value As Integer)
            pb.Value = Math.Max(pb.Minimum, Math.Min(pb.Maximum, value))
        End Set
    End Property

    Public Property ProgressBarStyle As ProgressBarStyle
        Get
            Return pb.Style
        End Get
        Set(ByVal value As ProgressBarStyle)
            pb.Style = value
        End Set
    End Property

    Public Overloads Sub Show(ByVal icon As Bitmap)
        Me.ProgressBarStyle = Windows.Forms.ProgressBarStyle.Marquee
        Me.Caption = Nothing
        Me.Icon = icon
        Me.Show()
    End Sub

    Public Overloads Sub Show(ByVal maximum As Integer, ByVal minimum As Integer, ByVal value As Integer, Optional ByVal caption As String = Nothing, Optional ByVal icon As Bitmap = Nothing)
        Me.ProgressBarStyle = Windows.Forms.ProgressBarStyle.Blocks
        Me.Maximum = maximum
        Me.Minimum = minimum
        Me.Value = value
        Me.Caption = caption
        Me.Icon = icon
        Me.Show()
    End Sub

End Class
End Namespace
