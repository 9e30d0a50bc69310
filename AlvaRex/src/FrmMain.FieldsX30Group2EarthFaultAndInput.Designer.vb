Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ctrEFLowDly_G2_X30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_tlo1Grp2_X30 As System.Windows.Forms.Label
    Friend WithEvents lbl_ktlo1Grp2_X30 As System.Windows.Forms.Label
    Friend WithEvents lbl_IDMTCurve1Grp2_X30 As System.Windows.Forms.Label
    Friend WithEvents ctrEFLowNo_G2_X30 As System.Windows.Forms.RadioButton
    Friend WithEvents ctrEFLowYes_G2_X30 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_xln1Grp2_X30 As System.Windows.Forms.Label
    Friend WithEvents ctrEFLowThreshold_G2_X30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDelayType1Grp2_X30 As System.Windows.Forms.Label
    Friend WithEvents lblThreshold1Grp2_X30 As System.Windows.Forms.Label
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents GroupBox59 As System.Windows.Forms.GroupBox
    Friend WithEvents ctrEFHighNo_G2_X30 As System.Windows.Forms.RadioButton
    Friend WithEvents ctrEFHighYes_G2_X30 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_xln2Grp2_X30 As System.Windows.Forms.Label
    Friend WithEvents lbl_sec2Grp2_X30 As System.Windows.Forms.Label
    Friend WithEvents ctrEFHighThreshold_G2_X30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ctrEFHighDly_G2_X30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_tlo2Grp2_X30 As System.Windows.Forms.Label
    Friend WithEvents lblThreshold2Grp2_X30 As System.Windows.Forms.Label
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents btnWriteProGrp2Set_X30 As System.Windows.Forms.Button
    Friend WithEvents UiTabPage17 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents GrpBoxInp2_X30 As System.Windows.Forms.GroupBox
    Friend WithEvents ctrIp2Type_X30 As System.Windows.Forms.ComboBox
    Friend WithEvents lblType1Inp2_X30 As System.Windows.Forms.Label
    Friend WithEvents lblAuxTimer1Inp2_X30 As System.Windows.Forms.Label
    Friend WithEvents lblTCSDelay1Inp2_X30 As System.Windows.Forms.Label
    Friend WithEvents lbl_Sec1_1Inp2_X30 As System.Windows.Forms.Label
    Friend WithEvents ctrIp2AuxTimer_X30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_Sec1_2Inp2_X30 As System.Windows.Forms.Label
    Friend WithEvents ctrIp2BlkEFHigh_X30 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrIp2TCSDly_X30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ctrIp2BlkEFLow_X30 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrIp2Func_X30 As System.Windows.Forms.ComboBox
    Friend WithEvents lblFun1Inp2_X30 As System.Windows.Forms.Label
    Friend WithEvents btnWriteInputSet_X30 As System.Windows.Forms.Button
    Friend WithEvents GrpBoxInp1_X30 As System.Windows.Forms.GroupBox
    Friend WithEvents ctrIp1Type_X30 As System.Windows.Forms.ComboBox
    Friend WithEvents lblType1Inp1_X30 As System.Windows.Forms.Label
    Friend WithEvents lblAuxTimer1Inp1_X30 As System.Windows.Forms.Label
    Friend WithEvents lblTCSDelay1Inp1_X30 As System.Windows.Forms.Label
    Friend WithEvents lbl_Sec1_1Inp1_X30 As System.Windows.Forms.Label
    Friend WithEvents ctrIp1AuxTimer_X30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_Sec1_2Inp1_X30 As System.Windows.Forms.Label
    Friend WithEvents ctrIp1BlkEFHigh_X30 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrIp1TCSDly_X30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ctrIp1BlkEFLow_X30 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrIp1Func_X30 As System.Windows.Forms.ComboBox
    Friend WithEvents lblFun1Inp1_X30 As System.Windows.Forms.Label
    Friend WithEvents UiTabPage18 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Panel19 As System.Windows.Forms.Panel

End Class
