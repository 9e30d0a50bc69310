' Event handlers for the MK2200L relay's Group 1 protection settings page, plus delay-type helpers
' for Group 2 and the X30 pages, that keep the input controls consistent with the chosen options
' and push the group to the relay. Each protection element has a Yes check box that enables or
' disables its whole row of labels and inputs. Elements with a delay-type list get a ShowHide
' helper that enables either the IDMT curve and TMS inputs or the fixed-delay input. Numeric
' inputs share one pattern: a per-handler Static local remembers the last value and is passed to
' VarStep with the new value and step, and DecimalPlaces is then set from DecimalPoint. KeyPress
' handlers only set the form-wide key_pressed flag, and the write button sends the settings over
' the serial port.
Imports System.Drawing.Drawing2D
Imports Janus.Windows.GridEX
Imports System.IO.Ports


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the Group 2 MK2200L low-set current delay inputs between curve mode and fixed-delay
    ''' mode, the same way ShowHideILow_G1_MK2200L does for Group 1.
    ''' </summary>
    Private Sub ShowHideILow_G2_MK2200L()

        ' While the element is off, the method changes nothing, so every control in its row stays
        ' as the Yes check box handler left it.
        If (ctrILowYes_G2_MK2200L.Checked <> True) Then
            Exit Sub
        End If

        ' Index 1 selects curve mode, which enables the IDMT curve and TMS inputs and disables the
        ' fixed-delay input. Any other index, including -1 when nothing is selected, does the
        ' reverse; for example, index 0 enables the delay input and disables the curve.
        If (ctrILowDlyType_G2_MK2200L.SelectedIndex = 1) Then
            lbl_IDMTCurve1Grp2.Enabled = True
            ctrILowIDMTCurve_G2_MK2200L.Enabled = True
            lbl_ktl1Grp2.Enabled = True
            ctrILowTms_G2_MK2200L.Enabled = True
            lbl_tl1Grp2.Enabled = False
            ctrILowDly_G2_MK2200L.Enabled = False
            lbl_sec1Grp2.Enabled = False
        Else
            lbl_IDMTCurve1Grp2.Enabled = False
            ctrILowIDMTCurve_G2_MK2200L.Enabled = False
            lbl_ktl1Grp2.Enabled = False
            ctrILowTms_G2_MK2200L.Enabled = False
            lbl_tl1Grp2.Enabled = True
            ctrILowDly_G2_MK2200L.Enabled = True
            lbl_sec1Grp2.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Enables or disables the Group 1 low-set current row to match its Yes check box.
    ''' </summary>
    Private Sub ctrILowYes_G1_MK2200L_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrILowYes_G1_MK2200L.CheckedChanged

        If ctrILowYes_G1_MK2200L.Checked = True Then
            lblThreshold1_Grp1_MK2200L.Enabled = True
            ctrILowThreshold_G1_MK2200L.Enabled = True
            lbl_xlnGrp1.Enabled = True
            lblDelayTypeGrp1.Enabled = True
            ctrILowDlyType_G1_MK2200L.Enabled = True
            ' The threshold and delay-type controls are enabled above, and ShowHide then enables
            ' only one of the two delay modes. Enabling both the curve inputs and the delay input
            ' here would show both modes as active.
            Call ShowHideILow_G1_MK2200L()
        Else
            ' Every control is turned off here, including the curve, TMS and delay inputs.
            ' ShowHideILow_G1_MK2200L exits early when the box is unchecked, so it cannot clear
            ' them.
            lblThreshold1_Grp1_MK2200L.Enabled = False
            ctrILowThreshold_G1_MK2200L.Enabled = False
            lbl_xlnGrp1.Enabled = False
            lblDelayTypeGrp1.Enabled = False
            ctrILowDlyType_G1_MK2200L.Enabled = False
            lblIDMTCurveGrp1.Enabled = False
            ctrILowIDMTCurve_G1_MK2200L.Enabled = False
            lbl_ktlGrp1.Enabled = False
            ctrILowTms_G1_MK2200L.Enabled = False
            lbl_tlGrp1.Enabled = False
            ctrILowDly_G1_MK2200L.Enabled = False
            lbl_secGrp1.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Same curve-versus-fixed-delay switch for the X30 Group 1 low-set element. It does nothing
    ''' unless ctrILowYes_G1_X30 is checked, and index 1 selects the curve inputs.
    ''' </summary>
    Private Sub ShowHideILow_G1_X30()

        If (ctrILowYes_G1_X30.Checked <> True) Then
            Exit Sub
        End If

        If (ctrILowDlyType_G1_X30.SelectedIndex = 1) Then
            lblIDMTCurveGrp1_X30.Enabled = True
            ctrILowIDMTCurve_G1_X30.Enabled = True
            lbl_ktlGrp1_X30.Enabled = True
            ctrILowTms_G1_X30.Enabled = True
            lbl_tlGrp1_X30.Enabled = False
            ctrILowDly_G1_X30.Enabled = False
            lbl_secGrp1_X30.Enabled = False
        Else
            lblIDMTCurveGrp1_X30.Enabled = False
            ctrILowIDMTCurve_G1_X30.Enabled = False
            lbl_ktlGrp1_X30.Enabled = False
            ctrILowTms_G1_X30.Enabled = False
            lbl_tlGrp1_X30.Enabled = True
            ctrILowDly_G1_X30.Enabled = True
            lbl_secGrp1_X30.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same switch for the X30 Group 2 low-set element. It is guarded by ctrILowYes_G2_X30, and
    ''' delay-type index 1 selects the IDMT curve and TMS inputs.
    ''' </summary>
    Private Sub ShowHideILow_G2_X30()

        If (ctrILowYes_G2_X30.Checked <> True) Then
            Exit Sub
        End If

        If (ctrILowDlyType_G2_X30.SelectedIndex = 1) Then
            lblIDMTCurveGrp2_X30.Enabled = True
            ctrILowIDMTCurve_G2_X30.Enabled = True
            lbl_ktlGrp2_X30.Enabled = True
            ctrILowTms_G2_X30.Enabled = True
            lbl_tlGrp2_X30.Enabled = False
            ctrILowDly_G2_X30.Enabled = False
            lbl_secGrp2_X30.Enabled = False
        Else
            lblIDMTCurveGrp2_X30.Enabled = False
            ctrILowIDMTCurve_G2_X30.Enabled = False
            lbl_ktlGrp2_X30.Enabled = False
            ctrILowTms_G2_X30.Enabled = False
            lbl_tlGrp2_X30.Enabled = True
            ctrILowDly_G2_X30.Enabled = True
            lbl_secGrp2_X30.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Called both when the Group 1 low-set element is switched on and when its delay type changes,
    ''' so the enabled inputs always match the current selection.
    ''' </summary>
    Private Sub ShowHideILow_G1_MK2200L()

        If (ctrILowYes_G1_MK2200L.Checked <> True) Then
            Exit Sub
        End If

        ' Example: selecting index 1 enables lblIDMTCurveGrp1, the curve list, lbl_ktlGrp1 and the
        ' TMS input, and disables lbl_tlGrp1, the delay input and lbl_secGrp1.
        If (ctrILowDlyType_G1_MK2200L.SelectedIndex = 1) Then
            lblIDMTCurveGrp1.Enabled = True
            ctrILowIDMTCurve_G1_MK2200L.Enabled = True
            lbl_ktlGrp1.Enabled = True
            ctrILowTms_G1_MK2200L.Enabled = True
            lbl_tlGrp1.Enabled = False
            ctrILowDly_G1_MK2200L.Enabled = False
            lbl_secGrp1.Enabled = False
        Else
            lblIDMTCurveGrp1.Enabled = False
            ctrILowIDMTCurve_G1_MK2200L.Enabled = False
            lbl_ktlGrp1.Enabled = False
            ctrILowTms_G1_MK2200L.Enabled = False
            lbl_tlGrp1.Enabled = True
            ctrILowDly_G1_MK2200L.Enabled = True
            lbl_secGrp1.Enabled = True
        End If

    End Sub

#Region "ILow_Settings_Grp1_MK2200L"
    ''' <summary>
    ''' Typing into the control sets the shared key_pressed flag to 1. This handler only writes the
    ''' flag and leaves the value untouched.
    ''' </summary>
    Private Sub ctrILowThreshold_G1_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrILowThreshold_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Runs on every value change, whether the user typed it, used the arrows or code set it.
    ''' </summary>
    Private Sub ctrILowThreshold_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowThreshold_G1_MK2200L.ValueChanged
        ' A Static local keeps its value between calls for this form instance, so I1low holds the
        ' value from the previous change. It starts at 0 before the first change.
        Static I1low As Single

        ' VarStep receives the previous value, the new value and the current step. It must run
        ' before I1low is overwritten below, or it would receive the new value twice.
        Call VarStep(I1low, ctrILowThreshold_G1_MK2200L.Value, ctrILowThreshold_G1_MK2200L.Increment)
        ' DecimalPlaces is read from the Value after VarStep has run, so the display precision
        ' follows whatever value the control holds at that point.
        ctrILowThreshold_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrILowThreshold_G1_MK2200L.Value)
        ' Stores the current value as the baseline for the next change.
        I1low = ctrILowThreshold_G1_MK2200L.Value
    End Sub

    ''' <summary>
    ''' A new delay type re-runs the enable logic. Because of the guard in ShowHideILow_G1_MK2200L,
    ''' this has no effect while the element is off.
    ''' </summary>
    Private Sub ctrILowDlyType_G1_MK2200L_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrILowDlyType_G1_MK2200L.SelectedIndexChanged

        Call ShowHideILow_G1_MK2200L()

    End Sub

    ''' <summary>
    ''' Same VarStep, DecimalPoint and baseline sequence for the Group 1 low-set TMS, with its own
    ''' Static baseline I1lowTms.
    ''' </summary>
    Private Sub ctrILowTms_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowTms_G1_MK2200L.ValueChanged
        Static I1lowTms As Single

        Call VarStep(I1lowTms, ctrILowTms_G1_MK2200L.Value, ctrILowTms_G1_MK2200L.Increment)
        ctrILowTms_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrILowTms_G1_MK2200L.Value)
        I1lowTms = ctrILowTms_G1_MK2200L.Value

    End Sub

    Private Sub ctrILowTms_G1_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrILowTms_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub
    Private Sub ctrILowDly_G1_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrILowDly_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same sequence for the Group 1 low-set fixed delay. Its baseline I1lowTl is kept apart from
    ''' the TMS and threshold baselines, so the inputs never share a previous value.
    ''' </summary>
    Private Sub ctrILowDly_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowDly_G1_MK2200L.ValueChanged
        Static I1lowTl As Single

        Call VarStep(I1lowTl, ctrILowDly_G1_MK2200L.Value, ctrILowDly_G1_MK2200L.Increment)
        ctrILowDly_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrILowDly_G1_MK2200L.Value)
        I1lowTl = ctrILowDly_G1_MK2200L.Value

    End Sub

#End Region

#Region "IHigh_Group1_MK2200L"

    ''' <summary>
    ''' The high-set element has no delay-type choice, so the check box alone enables or disables
    ''' all six of its controls and no ShowHide helper is involved.
    ''' </summary>
    Private Sub ctrIHighYes_G1_MK2200L_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrIHighYes_G1_MK2200L.CheckedChanged

        If (ctrIHighYes_G1_MK2200L.Checked = True) Then
            lblThreshold1Grp1_MK2200L.Enabled = True
            ctrIHighThreshold_G1_MK2200L.Enabled = True
            lbl_xln1Grp1.Enabled = True
            lbl_tl1Grp1_MK2200L.Enabled = True
            ctrIHighDly_G1_MK2200L.Enabled = True
            lbl_sec1Grp1.Enabled = True
        Else
            lblThreshold1Grp1_MK2200L.Enabled = False
            ctrIHighThreshold_G1_MK2200L.Enabled = False
            lbl_xln1Grp1.Enabled = False
            lbl_tl1Grp1_MK2200L.Enabled = False
            ctrIHighDly_G1_MK2200L.Enabled = False
            lbl_sec1Grp1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' High-set threshold uses the same pattern, with I1high as its baseline, starting at 0.
    ''' </summary>
    Private Sub ctrIHighThreshold_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIHighThreshold_G1_MK2200L.ValueChanged
        Static I1high As Single

        Call VarStep(I1high, ctrIHighThreshold_G1_MK2200L.Value, ctrIHighThreshold_G1_MK2200L.Increment)
        ctrIHighThreshold_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrIHighThreshold_G1_MK2200L.Value)
        I1high = ctrIHighThreshold_G1_MK2200L.Value

    End Sub

    Private Sub ctrIHighThreshold_G1_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIHighThreshold_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' High-set delay uses the same pattern, with I1highTl as its own baseline.
    ''' </summary>
    Private Sub ctrIHighDly_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIHighDly_G1_MK2200L.ValueChanged
        Static I1highTl As Single

        Call VarStep(I1highTl, ctrIHighDly_G1_MK2200L.Value, ctrIHighDly_G1_MK2200L.Increment)
        ctrIHighDly_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrIHighDly_G1_MK2200L.Value)
        I1highTl = ctrIHighDly_G1_MK2200L.Value

    End Sub

    Private Sub ctrIHighDly_G1_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIHighDly_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub
#End Region

#Region "IxHigh_Grp1"

    ''' <summary>
    ''' Toggles the eight controls of the IxHigh row, including the sample input. That input has no
    ''' value or key handlers in this file.
    ''' </summary>
    Private Sub ctrIxHighYes_G1_MK2200L_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrIxHighYes_G1_MK2200L.CheckedChanged

        If (ctrIxHighYes_G1_MK2200L.Checked = True) Then
            lblSampleGrp1.Enabled = True
            ctrIxHighSample_G1_MK2200L.Enabled = True
            lblThreshold2Grp1.Enabled = True
            ctrIxHighThreshold_G1_MK2200L.Enabled = True
            lbl_xln2Grp1.Enabled = True
            lbl_tl2Grp1.Enabled = True
            ctrIxHighDly_G1_MK2200L.Enabled = True
            lbl_sec2Grp1.Enabled = True
        Else
            lblSampleGrp1.Enabled = False
            ctrIxHighSample_G1_MK2200L.Enabled = False
            lblThreshold2Grp1.Enabled = False
            ctrIxHighThreshold_G1_MK2200L.Enabled = False
            lbl_xln2Grp1.Enabled = False
            lbl_tl2Grp1.Enabled = False
            ctrIxHighDly_G1_MK2200L.Enabled = False
            lbl_sec2Grp1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' IxHigh threshold uses the same VarStep sequence, with I1xHigh as its baseline.
    ''' </summary>
    Private Sub ctrIxHighThreshold_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIxHighThreshold_G1_MK2200L.ValueChanged
        Static I1xHigh As Single

        Call VarStep(I1xHigh, ctrIxHighThreshold_G1_MK2200L.Value, ctrIxHighThreshold_G1_MK2200L.Increment)
        ctrIxHighThreshold_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrIxHighThreshold_G1_MK2200L.Value)
        I1xHigh = ctrIxHighThreshold_G1_MK2200L.Value

    End Sub

    Private Sub ctrIxHighThreshold_G1_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIxHighThreshold_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' IxHigh delay uses the same VarStep sequence, with I1xHighTl as its baseline.
    ''' </summary>
    Private Sub ctrIxHighDly_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIxHighDly_G1_MK2200L.ValueChanged
        Static I1xHighTl As Single

        Call VarStep(I1xHighTl, ctrIxHighDly_G1_MK2200L.Value, ctrIxHighDly_G1_MK2200L.Increment)
        ctrIxHighDly_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrIxHighDly_G1_MK2200L.Value)
        I1xHighTl = ctrIxHighDly_G1_MK2200L.Value

    End Sub

    Private Sub ctrIxHighDly_G1_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIxHighDly_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub
#End Region

#Region "EFLow_Grp1"

    ''' <summary>
    ''' Earth-fault low-set row: it follows the same scheme as the current low-set row, with a check
    ''' box that enables the row and a delay-type list that picks between curve and fixed-delay
    ''' inputs.
    ''' </summary>
    Private Sub ctrEFLowYes_G1_MK2200L_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrEFLowYes_G1_MK2200L.CheckedChanged
        If (ctrEFLowYes_G1_MK2200L.Checked = True) Then
            lblThreshold3Grp1.Enabled = True
            ctrEFLowThreshold_G1_MK2200L.Enabled = True
            lbl_xln3Grp1.Enabled = True
            lblDelayType1Grp1.Enabled = True
            ctrEFLowDlyType_G1_MK2200L.Enabled = True

            ' Picks which of the two delay modes to enable, once the common controls are on.
            Call ShowHideEFLow_G1_MK2200L()
        Else
            ' All curve, TMS and delay controls are cleared here, because ShowHideEFLow_G1_MK2200L
            ' returns without changes when the box is unchecked.
            lblThreshold3Grp1.Enabled = False
            ctrEFLowThreshold_G1_MK2200L.Enabled = False
            lbl_xln3Grp1.Enabled = False
            lblDelayType1Grp1.Enabled = False
            ctrEFLowDlyType_G1_MK2200L.Enabled = False
            lbl_xln3Grp1.Enabled = False
            ctrEFLowIDMTCurve_G1_MK2200L.Enabled = False
            lbl_IDMTCurve1Grp1.Enabled = False
            ctrEFLowTMS_G1_MK2200L.Enabled = False
            lbl_ktloGrp1.Enabled = False
            ctrEFLowDly_G1_MK2200L.Enabled = False
            lbl_tloGrp1.Enabled = False
            lbl_sec3Grp1.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Enables the earth-fault curve and TMS inputs for delay-type index 1, and the fixed-delay
    ''' input for any other index. It does nothing while ctrEFLowYes_G1_MK2200L is unchecked.
    ''' </summary>
    Private Sub ShowHideEFLow_G1_MK2200L()

        If (ctrEFLowYes_G1_MK2200L.Checked <> True) Then
            Exit Sub
        End If

        ' Example: index 1 enables lbl_IDMTCurve1Grp1, the curve list, lbl_ktloGrp1 and the TMS
        ' input, and disables lbl_tloGrp1, the delay input and lbl_sec3Grp1.
        If (ctrEFLowDlyType_G1_MK2200L.SelectedIndex = 1) Then
            lbl_IDMTCurve1Grp1.Enabled = True
            ctrEFLowIDMTCurve_G1_MK2200L.Enabled = True
            lbl_ktloGrp1.Enabled = True
            ctrEFLowTMS_G1_MK2200L.Enabled = True
            lbl_tloGrp1.Enabled = False
            ctrEFLowDly_G1_MK2200L.Enabled = False
            lbl_sec3Grp1.Enabled = False
        Else
            lbl_IDMTCurve1Grp1.Enabled = False
            ctrEFLowIDMTCurve_G1_MK2200L.Enabled = False
            lbl_ktloGrp1.Enabled = False
            ctrEFLowTMS_G1_MK2200L.Enabled = False
            lbl_tloGrp1.Enabled = True
            ctrEFLowDly_G1_MK2200L.Enabled = True
            lbl_sec3Grp1.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Earth-fault low-set threshold uses the same sequence: VarStep with the previous EF1Low, then
    ''' precision from DecimalPoint, then a new baseline.
    ''' </summary>
    Private Sub ctrEFLowThreshold_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowThreshold_G1_MK2200L.ValueChanged
        Static EF1Low As Single
        Call VarStep(EF1Low, ctrEFLowThreshold_G1_MK2200L.Value, ctrEFLowThreshold_G1_MK2200L.Increment)
        ctrEFLowThreshold_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrEFLowThreshold_G1_MK2200L.Value)
        EF1Low = ctrEFLowThreshold_G1_MK2200L.Value
    End Sub

    Private Sub ctrEFLowThreshold_G1_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowThreshold_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Re-applies the curve-or-delay choice for the earth-fault low-set element whenever its delay
    ''' type changes.
    ''' </summary>
    Private Sub ctrEFLowDlyType_G1_MK2200L_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrEFLowDlyType_G1_MK2200L.SelectedIndexChanged
        Call ShowHideEFLow_G1_MK2200L()
    End Sub

    ''' <summary>
    ''' Earth-fault TMS uses the same sequence, with EF1lowTms as its baseline.
    ''' </summary>
    Private Sub ctrEFLowTMS_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowTMS_G1_MK2200L.ValueChanged
        Static EF1lowTms As Single
        Call VarStep(EF1lowTms, ctrEFLowTMS_G1_MK2200L.Value, ctrEFLowTMS_G1_MK2200L.Increment)
        ctrEFLowTMS_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrEFLowTMS_G1_MK2200L.Value)
        EF1lowTms = ctrEFLowTMS_G1_MK2200L.Value
    End Sub

    Private Sub ctrEFLowTMS_G1_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowTMS_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Earth-fault fixed delay uses the same sequence, with EF1lowTl as its baseline.
    ''' </summary>
    Private Sub ctrEFLowDly_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowDly_G1_MK2200L.ValueChanged
        Static EF1lowTl As Single
        Call VarStep(EF1lowTl, ctrEFLowDly_G1_MK2200L.Value, ctrEFLowDly_G1_MK2200L.Increment)
        ctrEFLowDly_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrEFLowDly_G1_MK2200L.Value)
        EF1lowTl = ctrEFLowDly_G1_MK2200L.Value
    End Sub

    Private Sub ctrEFLowDly_G1_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowDly_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

#End Region

#Region "EFHigh_Grp1"

    ''' <summary>
    ''' Earth-fault high-set row has no delay type, so its six controls follow the check box
    ''' directly.
    ''' </summary>
    Private Sub ctrEFHighYes_G1_MK2200L_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrEFHighYes_G1_MK2200L.CheckedChanged
        If (ctrEFHighYes_G1_MK2200L.Checked = True) Then
            lblThreshold4Grp1.Enabled = True
            ctrEFHighThreshold_G1_MK2200L.Enabled = True
            lbl_xln4Grp1.Enabled = True
            lbl_tlo1Grp1.Enabled = True
            ctrEFHighDly_G1_MK2200L.Enabled = True
            lbl_sec4Grp1.Enabled = True
        Else
            lblThreshold4Grp1.Enabled = False
            ctrEFHighThreshold_G1_MK2200L.Enabled = False
            lbl_xln4Grp1.Enabled = False
            lbl_tlo1Grp1.Enabled = False
            ctrEFHighDly_G1_MK2200L.Enabled = False
            lbl_sec4Grp1.Enabled = False

        End If
    End Sub
    ''' <summary>
    ''' Earth-fault high-set threshold uses the same VarStep sequence, with EF1high as its baseline.
    ''' </summary>
    Private Sub ctrEFHighThreshold_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighThreshold_G1_MK2200L.ValueChanged
        Static EF1high As Single
        Call VarStep(EF1high, ctrEFHighThreshold_G1_MK2200L.Value, ctrEFHighThreshold_G1_MK2200L.Increment)
        ctrEFHighThreshold_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrEFHighThreshold_G1_MK2200L.Value)
        EF1high = ctrEFHighThreshold_G1_MK2200L.Value
    End Sub

    Private Sub ctrEFHighThreshold_G1_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighThreshold_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Earth-fault high-set delay uses the same VarStep sequence, with EF1highTl as its baseline.
    ''' </summary>
    Private Sub ctrEFHighDly_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighDly_G1_MK2200L.ValueChanged
        Static EF1highTl As Single
        Call VarStep(EF1highTl, ctrEFHighDly_G1_MK2200L.Value, ctrEFHighDly_G1_MK2200L.Increment)
        ctrEFHighDly_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrEFHighDly_G1_MK2200L.Value)
        EF1highTl = ctrEFHighDly_G1_MK2200L.Value
    End Sub

    Private Sub ctrEFHighDly_G1_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighDly_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

#End Region

#Region "Thml_Group1"
    ''' <summary>
    ''' Toggles all eighteen labels and inputs of the thermal row together. These include the
    ''' threshold, T, k, trip and alarm inputs, and no sub-mode choice is involved.
    ''' </summary>
    Private Sub ctrThmlYes_G1_MK2200L_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrThmlYes_G1_MK2200L.CheckedChanged
        If (ctrThmlYes_G1_MK2200L.Checked = True) Then
            lbl_ThetaGrp1.Enabled = True
            lblThreshold5Grp1.Enabled = True
            ctrThmlThreshold_G1_MK2200L.Enabled = True
            lbl_xln5Grp1.Enabled = True
            lbl_TGrp1.Enabled = True
            lbl_Theta1Grp1.Enabled = True
            ctrThml_T_G1_MK2200L.Enabled = True
            lblMinGrp1.Enabled = True
            lbl_kGrp1.Enabled = True
            ctrThml_k_G1_MK2200L.Enabled = True
            lblTheta2Grp1.Enabled = True
            lblTrpGrp1.Enabled = True
            ctrThml_Trip_G1_MK2200L.Enabled = True
            lblPercentageGrp1.Enabled = True
            lblTheta3Grp1.Enabled = True
            lblAlarmGrp1.Enabled = True
            ctrThml_Alrm_G1_MK2200L.Enabled = True
            lblPercentage1Grp1.Enabled = True
        Else
            lbl_ThetaGrp1.Enabled = False
            lblThreshold5Grp1.Enabled = False
            ctrThmlThreshold_G1_MK2200L.Enabled = False
            lbl_xln5Grp1.Enabled = False
            lbl_TGrp1.Enabled = False
            lbl_Theta1Grp1.Enabled = False
            ctrThml_T_G1_MK2200L.Enabled = False
            lblMinGrp1.Enabled = False
            lbl_kGrp1.Enabled = False
            ctrThml_k_G1_MK2200L.Enabled = False
            lblTheta2Grp1.Enabled = False
            lblTrpGrp1.Enabled = False
            ctrThml_Trip_G1_MK2200L.Enabled = False
            lblPercentageGrp1.Enabled = False
            lblTheta3Grp1.Enabled = False
            lblAlarmGrp1.Enabled = False
            ctrThml_Alrm_G1_MK2200L.Enabled = False
            lblPercentage1Grp1.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Only the thermal threshold has value and key handlers in this file. Theta_Setting is its
    ''' Static baseline for VarStep, starting at 0.
    ''' </summary>
    Private Sub ctrThmlThreshold_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrThmlThreshold_G1_MK2200L.ValueChanged
        Static Theta_Setting As Single
        Call VarStep(Theta_Setting, ctrThmlThreshold_G1_MK2200L.Value, ctrThmlThreshold_G1_MK2200L.Increment)
        ctrThmlThreshold_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrThmlThreshold_G1_MK2200L.Value)
        Theta_Setting = ctrThmlThreshold_G1_MK2200L.Value
    End Sub

    ''' <summary>
    ''' Typing into the thermal threshold sets key_pressed to 1, as the other numeric inputs do.
    ''' </summary>
    Private Sub ctrThmlThreshold_G1_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrThmlThreshold_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub
#End Region

    ''' <summary>
    ''' Sends the Group 1 protection settings to the relay after the user confirms.
    ''' </summary>
    Private Sub btnWriteProGrp1Set_MK2200L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteProGrp1Set_MK2200L.Click

        ' Nothing is written unless Confirm_write_setting returns MsgBoxResult.Ok. Any other
        ' answer leaves the port and buttons untouched.
        If (Confirm_write_setting("Protection Group 1") = MsgBoxResult.Ok) Then
            ' The write runs only when OpenSerialPort returns True, and a False result skips it
            ' without further action.
            If (OpenSerialPort()) Then
                ' The buttons are disabled before the transfer and re-enabled after it returns, so
                ' no second action can start while this write is in progress.
                Call Disble_buttons_MK2200L()
                Protection_G1_to_Relay_MK2200L()
                Call Enable_buttons_MK2200L()
            End If
        End If

    End Sub


End Class
