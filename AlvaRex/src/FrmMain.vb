Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each bound is the upper index, so every RCRD_ array holds 251 entries, 0 to 250. The arrays
    ''' run in parallel: one index is one record across all of them.
    ''' </summary>
    Dim RCRD_Year(250) As Integer
    Dim RCRD_Month(250) As Integer
    Dim RCRD_Day(250) As Integer
    Dim RCRD_Hour(250) As Integer
    Dim RCRD_Minute(250) As Integer
    Dim RCRD_mSecond(250) As Integer
    Dim RCRD_code(250) As UInteger
    Dim RCRD_value(250) As UInteger
    Dim RCRD_RcdCode(250) As UInteger
    Dim RCRD_Group(250) As UInteger
    Dim RCRD_Freq(250) As UInteger
    Dim RCRD_Curr(250) As UInteger
    Dim RCRD_Sensitivity(250) As UInteger
    Dim RCRD_TripCurr(250) As UInteger
    Dim RCRD_Type(250) As UInteger
    Dim RCRD_Set_Grp(250) As UInteger
    Dim RCRD_Source(250) As UInteger
    Dim RCRD_Threshold(250) As UInteger
    Dim RCRD_IL1_Value(250) As UInteger
    Dim RCRD_IL2_Value(250) As UInteger
    Dim RCRD_IL3_Value(250) As UInteger
    Dim RCRD_I0_Value(250) As UInteger
    Dim Force_read_rcrd As Integer = 1 '¿önek beolvasási kényszer?
    Dim read_year As Object = 0
    ' Path of the help file that showHelpPage opens.
    Private file As String

    ''' <summary>
    ''' Requests queued while a status tab's auto update is running; the tab's timer serves each one
    ''' on its next tick. bypass_auto_update holds the timers' status reads while a request runs.
    ''' </summary>
    Dim AutoUpdate As Integer
    Dim AutoUpdateInterval As Single
    Dim bypass_auto_update As Integer
    Dim ResetMaxAvgRq As Integer
    Dim ResetThmlRq As Integer
    Dim ClearSelectedRq As Integer
    Dim DeleteAllRcrdRq As Integer
    Dim ControlTripRq As Integer

    ''' <summary>
    ''' The second argument of Show_Status1: a plain message or a failure shown in red.
    ''' </summary>
    Public Const status_read_comm As Integer = 0
    Public Const status_read_comm_fault As Integer = 1

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is still disposed when disposing the component list
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
