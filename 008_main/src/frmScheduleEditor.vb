<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmScheduleEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control field below stays Nothing until InitializeComponent has run, so any code in
    ''' this constructor that reads or configures the controls must come after that call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form disposal still runs if disposing the container
        ' throws, so the window handle and child controls are released either way.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects may already be gone, so the container is left alone; the Nothing check
            ' covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing on lets the base Form apply the same split between the explicit
            ' Dispose path and the finalizer path to its own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' This container is the only thing the override above releases itself; controls placed on the
    ''' form are released through the base Form disposal.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents btnMoveDownTarget As ctrl.btn
    Friend WithEvents btnMoveUpTarget As ctrl.btn
    Friend WithEvents btnClearTarget As ctrl.btn
    Friend WithEvents btnDeleteTarget As ctrl.btn
    Friend WithEvents btnAddTarget As ctrl.btn
    Friend WithEvents pnlRestartEvery As System.Windows.Forms.Panel
    Friend WithEvents pnlSleep As System.Windows.Forms.Panel
    Friend WithEvents lvSleep As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblSleep As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnClearSleep As ctrl.btn
    Friend WithEvents btnDeleteSleep As ctrl.btn
    Friend WithEvents btnAddSleep As ctrl.btn
    Friend WithEvents chkSleep As System.Windows.Forms.CheckBox
    Friend WithEvents ilTarget As System.Windows.Forms.ImageList
    Friend WithEvents ilAds As System.Windows.Forms.ImageList
    Friend WithEvents pnlCanSleep As System.Windows.Forms.Panel
    Friend WithEvents pnlActivity As System.Windows.Forms.Panel
    Friend WithEvents notiinactive As ctrl.noti
    Friend WithEvents lblMinRestartEvery As System.Windows.Forms.Label
    Friend WithEvents pnlEndDate As System.Windows.Forms.Panel
    Friend WithEvents chkOneTimeOnly As System.Windows.Forms.CheckBox
    Friend WithEvents lblBumpDelayMin As System.Windows.Forms.Label
    Friend WithEvents lblPostDelayMin As System.Windows.Forms.Label
    Friend WithEvents chkBaseOnStart As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' These fields are plain state, not controls, and start at their language defaults: Nothing
    ''' for the String and Form, False for the Boolean, Date.MinValue for the dates. Being Friend,
    ''' other code in the assembly can set them, for instance before the form is shown.
    ''' </summary>
    Friend key As String
    ''' <summary>
    ''' Holds Nothing until assigned, so any use of it needs either a Nothing check or a caller that
    ''' always sets it first.
    ''' </summary>
    Friend mysender As Form
    Friend change As Boolean
    ''' <summary>
    ''' Both default to Date.MinValue, which is earlier than a DateTimePicker accepts, so assigning
    ''' them to a picker's Value before they have been set raises ArgumentOutOfRangeException.
    ''' </summary>
    Friend sleepbase_start As Date
    Friend sleepbase_end As Date
    ''' <summary>
    ''' Private, unlike the fields above, so only code in this class, including its other partial
    ''' declarations, can read or change it; the False initializer matches the Boolean default.
    ''' </summary>
    Private DateMinAdjustment As Boolean = False

    Private Function thisScheduleTitle() As String
        Return If(Not txtTitle.Text = "", "<b>" & txtTitle.Text & "</b>", "this schedule")
    End Function

    ''' <summary>
    ''' Returns an index into ilTarget for a target type number (db_target.item_type): 0 user, 1 page
    ''' flag, 2 group, 3 error. A group with problem True gets 3.
    ''' </summary>
    Private Function TargetImageKey(ByVal type As Integer, ByVal problem As Boolean) As Integer
        Select Case type
            Case db.db_target.item_type.me : Return 0
            Case db.db_target.item_type.page : Return 1
            Case db.db_target.item_type.group : Return If(problem, 3, 2)
            Case Else : Return -1
        End Select
    End Function
End Class
