Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnSynAllRelay_X30 As System.Windows.Forms.Button
    Friend WithEvents ctrSynTime_X30 As System.Windows.Forms.CheckBox
    Friend WithEvents lblDateTime_X30 As System.Windows.Forms.Label
    Friend WithEvents ctrReadTime_X30 As System.Windows.Forms.Label
    Friend WithEvents ctrReadDate_X30 As System.Windows.Forms.Label
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents Label248 As System.Windows.Forms.Label
    Friend WithEvents ctrTimeFormat_X30 As System.Windows.Forms.ComboBox
    Friend WithEvents ctrDateFormat_X30 As System.Windows.Forms.ComboBox
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents Label250 As System.Windows.Forms.Label
    Friend WithEvents GroupBox57 As System.Windows.Forms.GroupBox
    Friend WithEvents ctrECTPri_X30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents Label253 As System.Windows.Forms.Label
    Friend WithEvents UiTabPage15 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox60 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox61 As System.Windows.Forms.GroupBox
    Friend WithEvents ctrEFLowTMS_G1_X30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ctrEFLowIDMTCurve_G1_X30 As System.Windows.Forms.ComboBox
    Friend WithEvents ctrEFLowDlyType_G1_X30 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_sec1Grp1_X30 As System.Windows.Forms.Label
    Friend WithEvents ctrEFLowDly_G1_X30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_tlo1Grp1_X30 As System.Windows.Forms.Label
    Friend WithEvents lbl_ktlo1Grp1_X30 As System.Windows.Forms.Label
    Friend WithEvents lbl_IDMTCurve1Grp1_X30 As System.Windows.Forms.Label
    Friend WithEvents ctrEFLowNo_G1_X30 As System.Windows.Forms.RadioButton
    Friend WithEvents ctrEFLowYes_G1_X30 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_xln1Grp1_X30 As System.Windows.Forms.Label
    Friend WithEvents ctrEFLowThreshold_G1_X30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDelayType1Grp1_X30 As System.Windows.Forms.Label
    Friend WithEvents lblThreshold1Grp1_X30 As System.Windows.Forms.Label
    Friend WithEvents Label276 As System.Windows.Forms.Label
    Friend WithEvents GroupBox62 As System.Windows.Forms.GroupBox
    Friend WithEvents ctrEFHighNo_G1_X30 As System.Windows.Forms.RadioButton
    Friend WithEvents ctrEFHighYes_G1_X30 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_xln2Grp1_X30 As System.Windows.Forms.Label
    Friend WithEvents lbl_sec2Grp1_X30 As System.Windows.Forms.Label
    Friend WithEvents ctrEFHighThreshold_G1_X30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ctrEFHighDly_G1_X30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_tlo2Grp1_X30 As System.Windows.Forms.Label
    Friend WithEvents lblThreshold2Grp1_X30 As System.Windows.Forms.Label
    Friend WithEvents Label281 As System.Windows.Forms.Label
    Friend WithEvents btnWriteProGrp1Set_X30 As System.Windows.Forms.Button
    Friend WithEvents UiTabPage16 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox52 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox58 As System.Windows.Forms.GroupBox
    Friend WithEvents ctrEFLowTms_G2_X30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ctrEFLowIDMTCurve_G2_X30 As System.Windows.Forms.ComboBox
    Friend WithEvents ctrEFLowDlyType_G2_X30 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_sec1Grp2_X30 As System.Windows.Forms.Label

End Class
