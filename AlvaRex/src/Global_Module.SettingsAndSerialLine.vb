' Holds the relay settings as module-wide variables, the event and alarm codes with the text
' tables they index, the register address and label tables for each setting, and the serial line
' that talks Modbus RTU to the relay. A caller builds a request frame with two zero bytes at the
' end and passes it to SendSerialData. That function fills in the CRC, writes the frame, and polls
' SerialPort1 into rx_data and rx_count until the reply is complete or Timer1 clears Timer1_Run
' after REPLY_TIMEOUT. Register values are then read from rx_data with Combine_byte and placed
' into frames with Split_Int. SendSerialData2 is the write-only path for frames that get no reply.
' Both send paths add to FailCount on failure, and rx_data, rx_count and ReEntry hold the state of
' the last exchange.
Option Strict Off
Option Explicit On

Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Timers

Partial Module Global_Module

    '-----------------------------------------------------------------------------------------------------
    Private Const Total_setting As Integer = 102
    Private Const Total_setting_X10 As Integer = 53

    ''' <summary>
    ''' An upper bound of Total_setting - 1 gives 102 slots, indexes 0 to 101, one UInteger each.
    ''' </summary>
    Public buffer1(Total_setting - 1) As UInteger

    'BELTADOR
    Public Freq As UInteger
    Public TimeWindow As UInteger
    Public Current As UInteger
    Public LCTPri As UInteger
    Public ECTPri As UInteger

    Public SynTime As UInteger
    Public DateFormat As UInteger
    Public TimeFormat As UInteger
    Public ChangeGrp As UInteger
    Public SettingGrp As UInteger

    Public LCDOnTime As UInteger
    Public LCDBrightness As UInteger
    Public RstScroll As UInteger
    Public DmdYesNo As UInteger

    Public IdmdThreshold As UInteger
    Public tIdmdDly As UInteger
    Public CLPULevel As UInteger
    Public CLPUDelay As UInteger
    Public CLPUElement As UInteger
    ''' <summary>
    ''' The 28 fields from ILowYesNo_G1 to Thml_Alrm_G1 have 28 _G2 counterparts below, in the same
    ''' order. SETTING_ADD and SETTING_STRING list each group's 28 entries in another order, thermal
    ''' first, so a field's position here is not its index there.
    ''' </summary>
    Public ILowYesNo_G1 As UInteger
    Public ILowThreshold_G1 As UInteger
    Public ILowDlyType_G1 As UInteger
    Public ILowIDMTCurve_G1 As UInteger
    Public ILowTms_G1 As UInteger
    Public ILowDly_G1 As UInteger
    Public IHighYesNo_G1 As UInteger
    Public IHighThreshold_G1 As UInteger
    Public IHighDly_G1 As UInteger
    Public IxHighYesNo_G1 As UInteger
    Public IxHighSample_G1 As UInteger
    Public IxHighThreshold_G1 As UInteger
    Public IxHighDly_G1 As UInteger
    Public EFLowYesNo_G1 As UInteger
    Public EFLowThreshold_G1 As UInteger
    Public EFLowDlyType_G1 As UInteger
    Public EFLowIDMTCurve_G1 As UInteger
    Public EFLowTms_G1 As UInteger
    Public EFLowDly_G1 As UInteger
    Public EFHighYesNo_G1 As UInteger
    Public EFHighThreshold_G1 As UInteger
    Public EFHighDly_G1 As UInteger
    Public ThmlYesNo_G1 As UInteger
    Public ThmlThreshold_G1 As UInteger
    Public Thml_T_G1 As UInteger
    Public Thml_k_G1 As UInteger
    Public Thml_Trip_G1 As UInteger
    Public Thml_Alrm_G1 As UInteger

    ''' <summary>
    ''' Same 28 settings as the _G1 block. SETTING_ADD keeps their registers at the matching G1
    ''' address plus &amp;H100.
    ''' </summary>
    Public ILowYesNo_G2 As UInteger
    Public ILowThreshold_G2 As UInteger
    Public ILowDlyType_G2 As UInteger
    Public ILowIDMTCurve_G2 As UInteger
    Public ILowTms_G2 As UInteger
    Public ILowDly_G2 As UInteger
    Public IHighYesNo_G2 As UInteger
    Public IHighThreshold_G2 As UInteger
    Public IHighDly_G2 As UInteger
    Public IxHighYesNo_G2 As UInteger
    Public IxHighSample_G2 As UInteger
    Public IxHighThreshold_G2 As UInteger
    Public IxHighDly_G2 As UInteger
    Public EFLowYesNo_G2 As UInteger
    Public EFLowThreshold_G2 As UInteger
    Public EFLowDlyType_G2 As UInteger
    Public EFLowIDMTCurve_G2 As UInteger
    Public EFLowTms_G2 As UInteger
    Public EFLowDly_G2 As UInteger
    Public EFHighYesNo_G2 As UInteger
    Public EFHighThreshold_G2 As UInteger
    Public EFHighDly_G2 As UInteger
    Public ThmlYesNo_G2 As UInteger
    Public ThmlThreshold_G2 As UInteger
    Public Thml_T_G2 As UInteger
    Public Thml_k_G2 As UInteger
    Public Thml_Trip_G2 As UInteger
    Public Thml_Alrm_G2 As UInteger

    ''' <summary>
    ''' Ip1 has seven fields and Ip2 has five; Ip1Type and Ip1CBF have no Ip2 counterpart.
    ''' </summary>
    Public Ip1Func As UInteger
    Public Ip1AuxTimer As UInteger
    Public Ip1TCSDly As UInteger
    Public Ip1Rst As UInteger
    Public Ip1Blk As UInteger
    Public Ip1Type As UInteger
    Public Ip1CBF As UInteger

    Public Ip2Func As UInteger
    Public Ip2AuxTimer As UInteger
    Public Ip2TCSDly As UInteger
    Public Ip2Rst As UInteger
    Public Ip2Blk As UInteger

    Public IRFYesNo As Integer

    ''' <summary>
    ''' Op1Func, Op1CBFP_Dly and Op1CBFP_InclAux are constants (2, 10 and 0), so they cannot be
    ''' assigned, unlike the matching Op2 to Op4 fields. In SETTING_STRING, Rly1 likewise has only a
    ''' reset option and an element (036, 037), while Rly2 to Rly4 have five entries each.
    ''' </summary>
    Public Const Op1Func As UInteger = 2
    Public Op1Rst As UInteger
    Public Op1Link As UInteger
    Public Const Op1CBFP_Dly As UInteger = 10
    Public Const Op1CBFP_InclAux As UInteger = 0
    Public Op2Func As UInteger
    Public Op2Rst As UInteger
    Public Op2Link As UInteger
    Public Op2CBFP_Dly As UInteger
    Public Op2CBFP_InclAux As UInteger
    Public Op3Func As UInteger
    Public Op3Rst As UInteger
    Public Op3Link As UInteger
    Public Op3CBFP_Dly As UInteger
    Public Op3CBFP_InclAux As UInteger
    Public Op4Func As UInteger
    Public Op4Rst As UInteger
    Public Op4Link As UInteger
    Public Op4CBFP_Dly As UInteger
    Public Op4CBFP_InclAux As UInteger


    ''' <summary>
    ''' Four blocks of nine leakage settings, one for each pairing of _G1/_G2 with _P1/_P2, with the
    ''' fields in the same order in every block.
    ''' </summary>
    Public LeakageYesNo_G1_P1 As UInteger
    Public InTripReset_G1_P1 As UInteger
    Public Sensitivity_G1_P1 As UInteger
    Public TimeDelay_G1_P1 As UInteger
    Public OverFlowYesNo_G1_P1 As UInteger
    Public OFLTimeDelay_G1_P1 As UInteger
    Public Alarm_G1_P1 As UInteger
    Public AlarmReset_G1_P1 As UInteger
    Public AlarmThreshold_G1_P1 As UInteger

    Public LeakageYesNo_G1_P2 As UInteger
    Public InTripReset_G1_P2 As UInteger
    Public Sensitivity_G1_P2 As UInteger
    Public TimeDelay_G1_P2 As UInteger
    Public OverFlowYesNo_G1_P2 As UInteger
    Public OFLTimeDelay_G1_P2 As UInteger
    Public Alarm_G1_P2 As UInteger
    Public AlarmReset_G1_P2 As UInteger
    Public AlarmThreshold_G1_P2 As UInteger

    Public LeakageYesNo_G2_P1 As UInteger
    Public InTripReset_G2_P1 As UInteger
    Public Sensitivity_G2_P1 As UInteger
    Public TimeDelay_G2_P1 As UInteger
    Public OverFlowYesNo_G2_P1 As UInteger
    Public OFLTimeDelay_G2_P1 As UInteger
    Public Alarm_G2_P1 As UInteger
    Public AlarmReset_G2_P1 As UInteger
    Public AlarmThreshold_G2_P1 As UInteger

    Public LeakageYesNo_G2_P2 As UInteger
    Public InTripReset_G2_P2 As UInteger
    Public Sensitivity_G2_P2 As UInteger
    Public TimeDelay_G2_P2 As UInteger
    Public OverFlowYesNo_G2_P2 As UInteger
    Public OFLTimeDelay_G2_P2 As UInteger
    Public Alarm_G2_P2 As UInteger
    Public AlarmReset_G2_P2 As UInteger
    Public AlarmThreshold_G2_P2 As UInteger

    Public RelayFunc1 As UInteger 'For LanreBex only
    Public RelayTripElement1 As UInteger 'LanreBex
    Public RelayFunc2 As UInteger 'LanreBex
    Public RelayTripStatus2 As UInteger 'LanreBex
    Public RelayAlarmStatus2 As UInteger 'LanreBex
    'Merc, Dorlaria
    Public Const I_LOW As Integer = 1
    ''' <summary>
    ''' The constants from I_LOW (1) to COLD_LOAD_START (34) are positions in RECORD_CODE. For
    ''' example, THML_OL (18) reads as "Thermal OL Trip", and code 0 reads as "No event".
    ''' </summary>
    Public Const tI_LOW As Integer = 2
    Public Const I_HIGH As Integer = 3
    Public Const tI_HIGH As Integer = 4
    Public Const I_X_HIGH As Integer = 5
    Public Const tI_X_HIGH As Integer = 6
    Public Const Io_LOW As Integer = 7
    Public Const tIo_LOW As Integer = 8
    Public Const Io_HIGH As Integer = 9
    Public Const tIo_HIGH As Integer = 10

    Public Const RMTE_TRIP As Integer = 11
    Public Const RMTE_ACK As Integer = 12
    Public Const RMTE_RST As Integer = 13

    Public Const SET_CHG As Integer = 14
    Public Const RMTE_THML_RST As Integer = 15
    Public Const MTNCE_MODE As Integer = 16
    Public Const THML_ALRM As Integer = 17
    Public Const THML_OL As Integer = 18
    Public Const TCS_ALRM As Integer = 19
    Public Const GRP_CHANGE As Integer = 20
    Public Const tAUX1 As Integer = 21
    Public Const tAUX2 As Integer = 22

    Public Const tI_LOW_RST As Integer = 23
    Public Const tI_HIGH_RST As Integer = 24
    Public Const tI_X_HIGH_RST As Integer = 25
    Public Const tIo_LOW_RST As Integer = 26
    Public Const tIo_HIGH_RST As Integer = 27

    Public Const RLY_LATCH As Integer = 28
    Public Const RLY_UNLATCH As Integer = 29

    Public Const IP_ACTIVE As Integer = 30
    Public Const IP_DEACTIVE As Integer = 31
    Public Const Idmd_ALRM As Integer = 32
    Public Const GENERAL_STARTING As Integer = 33
    Public Const COLD_LOAD_START As Integer = 34

    'MK1000L-Model Alarm_record_type
    Public Const Leakage1Alarm As Integer = 1
    ''' <summary>
    ''' The codes from Leakage1Alarm (1) to RemoteAckAlarm (36) are positions in RECORD_CODE_X10;
    ''' for example, ClockLost (26) gives "Clock Lost". They reuse the numbers 1 to 34 of the event
    ''' codes above with other meanings, so the table a code is looked up in decides its text.
    ''' </summary>
    Public Const Leakage2Alarm As Integer = 2
    Public Const ZCT_Fault As Integer = 3
    Public Const Leakage1Trip As Integer = 4
    Public Const Leakage2Trip As Integer = 5
    Public Const PanelButtonTestTrip As Integer = 6
    Public Const ExtTestTrip As Integer = 7
    Public Const RemoteCmdTrip As Integer = 8
    Public Const Aux1Trip As Integer = 9
    Public Const TCS_Alarm As Integer = 10
    Public Const CBF_Alarm As Integer = 11
    Public Const Relay1Status As Integer = 12
    Public Const Relay1LatchStatus As Integer = 13
    Public Const Relay2Status As Integer = 14
    Public Const Relay2LatchStatus As Integer = 15
    Public Const Relay3Status As Integer = 16
    Public Const InputStatus As Integer = 17
    Public Const NormalStartup As Integer = 18
    Public Const WatchdogStartup As Integer = 19
    Public Const FirmwareUpdated As Integer = 20
    Public Const DataDefault As Integer = 21
    Public Const SettingConflict As Integer = 22
    Public Const CalibrationDataErr As Integer = 23
    Public Const ADC_Err As Integer = 24
    Public Const EepromErr As Integer = 25
    Public Const ClockLost As Integer = 26
    Public Const ClockErr As Integer = 27
    Public Const SyncClock As Integer = 28
    Public Const GrpChg As Integer = 29
    Public Const FreqChg As Integer = 30
    Public Const LocalDataChg As Integer = 31
    Public Const RemoteDataChg As Integer = 32
    Public Const LocalPwdReset As Integer = 33
    Public Const RemotePwdReset As Integer = 34
    Public Const LocalAckAlarm As Integer = 35
    Public Const RemoteAckAlarm As Integer = 36

    'LanreBex
    Public Const LanreBex_ELR_IoStart As Integer = 1     '01
    ''' <summary>
    ''' A third code set over the same small numbers. A value of 2 is tI_LOW, Leakage2Alarm or
    ''' LanreBex_ELR_tloTrip depending on which set the record belongs to.
    ''' </summary>
    Public Const LanreBex_ELR_tloTrip As Integer = 2     '02
    Public Const LanreBex_ELR_ZCTTrip As Integer = 3     '03
    Public Const LanreBex_ELR_RemoteTest As Integer = 4      '04
    Public Const LanreBex_ELR_RemoteReset As Integer = 5 '05
    Public Const LanreBex_ELR_RLY_LATCH As Integer = 6  '06
    Public Const LanreBex_ELR_RLY_UNLATCH As Integer = 7    '07
    Public Const LanreBex_ELR_CurrSettingChg As Integer = 8 '08 
    Public Const LanreBex_ELR_TimeSettingChg As Integer = 9      '09
    Public Const LanreBex_ELR_DIPSWSettingChg As Integer = 10   '0A
    Public Const LanreBex_ELR_ClockChg As Integer = 11 '0B
    Public Const LanreBex_ELR_GeneralStart As Integer = 12 '0C

    ''' <summary>
    ''' 35 entries, 0 to 34. Some texts end in a comma and others do not; the comma is part of the
    ''' stored string, so any text built from a lookup carries it.
    ''' </summary>
    Public RECORD_CODE() As String = {"No event",                   '0
     "I> Start,",                                    '1
     "tI> Trip,",                                    '2
     "I>> Start,",                                   '3
     "tI>> Trip,",                                   '4
     "I>>> Start,",                                  '5
     "tI>>> Trip,",                                  '6
     "Io> Start",                                    '7
     "tIo> Trip",                                    '8
     "Io>> Start",                                   '9
     "tIo>> Trip",                                   '10
     "Remote Trip",                                  '11
     "Remote Acknowledge",                           '12
     "Remote Reset",                                 '13
     "Set Change,",                                  '14
     "Remote Thermal Reset",                 '15
     "Maintenance Mode",                             '16
     "Thermal OL Alarm",                         '17
     "Thermal OL Trip",                          '18
     "TCS Alarm",                                    '19
     "Group Change,",                                '20
     "tAux 1",                                           '21
     "tAux 2",                                           '22
     "tI> Reset",                            '23
     "tI>> Reset",                           '24
     "tI>>> Reset",                          '25
     "tIo> Reset",                           '26
     "tIo>> Reset", '27
     "Relay Latch,",                         '28
     "Relay Unlatch,",                                       '29
     "Input Activate,",                      '30
     "Input Deactivate,",                    '31
     "Demand Alarm,",                                '32
     "General Start",                                '33
     "Cold Load Start"}                              '34

    ''' <summary>
    ''' Agrees with RECORD_CODE_X10 for codes 0 to 11 only. From 12 on the layouts differ: entries
    ''' 12 to 19 are empty strings, the relay status texts start at 20, and the list ends at 33. For
    ''' example, Relay1Status (12) reads as an empty string here but as "Relay 1 Status" in
    ''' RECORD_CODE_X10, and a code of 34 or more is past the end of this array.
    ''' </summary>
    Public ALARM_RECORD_CODE_X10() As String = {"None",           '0 Alarm_record_type
        "Leakage 1 Alarm,",                         '1
        "Leakage 2 Alarm,",                         '2
        "ZCT fault,",                               '3
        "Leakage 1 Trip,",                          '4
        "Leakage 2 Trip,",                          '5
        "Panel Button Test Trip,",                  '6
        "External Test Trip",                       '7
        "Remote Command Trip",                      '8
        "Aux1 Trip",                                '9
        "TCS Alarm",                                '10
        "CBF Alarm",                                    '11
        "",                                                 '12
        "",                                             '13
        "",                                                 '14
        "",                                             '15
        "",                                                 '16
        "",                                             '17
        "",                                                 '18
        "",                                             '19
        "Relay 1 Status",                           '20
        "Relay 1 Latch Status",                             '21
        "Relay 2 Status,",                          '22
        "Relay 2 Latch Status",                             '23
        "Relay 3 Status",                           '24
        "Watchdog Reset",                       '25
        "Calibration Data Error",                   '26
        "ADC Error",                                        '27
        "Eeprom Error",                             '28
        "Clock Lost",                                       '29
        "Clock Error",                              '30
        "Firmware Updated",         '31
        "Default Data",                             '32
        "Setting Conflict"}                         '33


    ''' <summary>
    ''' 37 entries, 0 to 36, one for each MK1000L code constant above.
    ''' </summary>
    Public RECORD_CODE_X10() As String = {"No event",             '0
        "Leakage 1 Alarm,",                         '1
        "Leakage 2 Alarm,",                         '2
        "ZCT fault,",                               '3
        "Leakage 1 Trip,",                          '4
        "Leakage 2 Trip,",                          '5
        "Panel Button Test Trip,",                  '6
        "External Test Trip",                       '7
        "Remote Command Trip",                      '8
        "Aux1 Trip",                                '9
        "TCS Alarm",                                '10
        "CBF Alarm",                                    '11
        "Relay 1 Status",                           '12
        "Relay 1 Latch Status",                             '13
        "Relay 2 Status,",                          '14
        "Relay 2 Latch Status",                             '15
        "Relay 3 Status",                           '16
        "Input Status",                                         '17
        "Normal Startup",                                       '18
        "Watchdog Startup",                             '19
        "Firmware Updated,",                            '20
        "Data Default",                             '21
        "Setting Conflict",                                 '22
        "Calibration Data Error",                   '23
        "ADC Error",                                        '24
        "Eeprom Error",                             '25
        "Clock Lost",                                       '26
        "Clock Error",                              '27
        "Synchronise Clock",                            '28
        "Group Change",                                         '29
        "Frequency Change",                         '30
        "Local Data Change",                            '31
        "Remote Data Change",                           '32
        "Local Password Reset",                         '33
        "Remote Password Reset",        '34
        "Local Acknowledge Alarm",          '35
        "Remote Acknowledge Alarm"}                     '36

    ''' <summary>
    ''' Indexes 1 to 12 line up with LanreBex_ELR_IoStart (1) through LanreBex_ELR_GeneralStart (12),
    ''' and 0 shows as "None".
    ''' </summary>
    Public RECORD_CODE_LanreBexELR() As String = {"None",                  '0
        "Io> Start",                        '1
        "tIo> Trip",                    '2
        "ZCT Trip",                     '3
        "Remote Test",              '4
        "Remote Reset",             '5
        "Relay Latch",                      '6
        "Relay Unlatch",                '7
        "Current Setting Change",           '8
        "Timer Setting Change",             '9
        "Dipsw Setting Change",             '10
        "Clock Change",                     '11
        "General Start"}                        '12

    ''' <summary>
    ''' Register address of each setting: 109 entries indexed 000 to 108, with SETTING_STRING and
    ''' SETTING_STRING_RTF giving the label at the same index. The addresses are not contiguous
    ''' (&amp;H200, &amp;H202, &amp;H204, then jumps to &amp;H220, &amp;H230, &amp;H240, &amp;H271
    ''' and &amp;H275), so an address comes from this lookup, not from a base plus the index. The
    ''' group 2 block (081 to 108) repeats the group 1 block (053 to 080) at +&amp;H100: index 060
    ''' is &amp;H311 and index 088 is &amp;H411.
    ''' </summary>
    Public SETTING_ADD() As Integer = {
    &H200&,   ' 000
    &H202&,   ' 001
    &H204&,   ' 002
    &H205&,   ' 003
    &H206&,   ' 004
    &H207&,   ' 005
    &H208&,   ' 006
    &H209&,   ' 007
    &H20A&,   ' 008
    &H20B&,   ' 009
    &H20C&,   ' 010
    &H20D&,   ' 011
    &H20E&,   ' 012
    &H20F&,   ' 013
    &H210&,   ' 014
    &H211&,   ' 015
    &H212&,   ' 016
    &H213&,   ' 017
    &H214&,   ' 018
    &H215&,   ' 019
    &H220&,   ' 020
    &H221&,   ' 021
    &H222&,   ' 022
    &H230&,   ' 023
    &H231&,   ' 024
    &H232&,   ' 025
    &H240&,   ' 026
    &H241&,   ' 027
    &H242&,   ' 028
    &H243&,   ' 029
    &H244&,   ' 030
    &H245&,   ' 031
    &H246&,   ' 032
    &H247&,   ' 033
    &H248&,   ' 034
    &H249&,   ' 035
    &H271&,   ' 036
    &H272&,   ' 037
    &H275&,   ' 038
    &H276&,   ' 039
    &H277&,   ' 040
    &H278&,   ' 041
    &H279&,   ' 042
    &H27A&,   ' 043
    &H27B&,   ' 044
    &H27C&,   ' 045
    &H27D&,   ' 046
    &H27E&,   ' 047
    &H27F&,   ' 048
    &H280&,   ' 049
    &H281&,   ' 050
    &H282&,   ' 051
    &H283&,   ' 052
    &H300&,   ' 053             G1 Thermal
    &H301&,   ' 054             G1 Thermal
    &H302&,   ' 055             G1 Thermal
    &H303&,   ' 056             G1 Thermal
    &H304&,   ' 057             G1 Thermal
    &H305&,   ' 058             G1 Thermal
    &H310&,   ' 059             G1 Iphase low
    &H311&,   ' 060             G1 Iphase low
    &H312&,   ' 061             G1 Iphase low
    &H313&,   ' 062             G1 Iphase low
    &H314&,   ' 063             G1 Iphase low
    &H315&,   ' 064             G1 Iphase low
    &H320&,   ' 065             G1 Iphase high
    &H321&,   ' 066             G1 Iphase high
    &H322&,   ' 067             G1 Iphase high
    &H32A&,   ' 068             G1 Iphase Ex high
    &H32B&,   ' 069             G1 Iphase Ex high
    &H32C&,   ' 070             G1 Iphase Ex high
    &H32D&,   ' 071             G1 Iphase Ex high
    &H330&,   ' 072             G1 Iresidual low
    &H331&,   ' 073             G1 Iresidual low
    &H332&,   ' 074             G1 Iresidual low
    &H333&,   ' 075             G1 Iresidual low
    &H334&,   ' 076             G1 Iresidual low
    &H335&,   ' 077             G1 Iresidual low
    &H340&,   ' 078             G1 Iresidual high
    &H341&,   ' 079             G1 Iresidual high
    &H342&,   ' 080             G1 Iresidual high
    &H400&,   ' 081             G2 Thermal
    &H401&,   ' 082             G2 Thermal
    &H402&,   ' 083             G2 Thermal
    &H403&,   ' 084             G2 Thermal
    &H404&,   ' 085             G2 Thermal
    &H405&,   ' 086             G2 Thermal
    &H410&,   ' 087             G2 Iphase low
    &H411&,   ' 088             G2 Iphase low
    &H412&,   ' 089             G2 Iphase low
    &H413&,   ' 090             G2 Iphase low
    &H414&,   ' 091             G2 Iphase low
    &H415&,   ' 092             G2 Iphase low
    &H420&,   ' 093             G2 Iphase high
    &H421&,   ' 094             G2 Iphase high
    &H422&,   ' 095             G2 Iphase high
    &H42A&,   ' 096             G2 Iphase Ex High
    &H42B&,   ' 097             G2 Iphase Ex High
    &H42C&,   ' 098             G2 Iphase Ex High
    &H42D&,   ' 099             G2 Iphase Ex High
    &H430&,   ' 100             G2 Iresidual low
    &H431&,   ' 101             G2 Iresidual low
    &H432&,   ' 102             G2 Iresidual low
    &H433&,   ' 103             G2 Iresidual low
    &H434&,   ' 104             G2 Iresidual low
    &H435&,   ' 105             G2 Iresidual low
    &H440&,   ' 106             G2 Iresidual high
    &H441&,   ' 107             G2 Iresidual high
    &H442&}   ' 108             G2 Iresidual high

    ''' <summary>
    ''' One display label per SETTING_ADD index, so SETTING_STRING(i) names the register at
    ''' SETTING_ADD(i); for example, index 015 "Baud Rate" goes with &amp;H211. The θ in the thermal
    ''' labels is a literal Unicode character.
    ''' </summary>
    Public SETTING_STRING() As String = {
    "Line CT Pri",         ' 000
        "E/Gnd CT Pri",        ' 001
        "Frequency",           ' 002
        "Time Window",         ' 003
        "Date",                ' 004
        "Month & Day",         ' 005
        "Time",                ' 006
        "Millisecond",         ' 007
        "Date/time format",    ' 008
        "Chg Group by..",      ' 009 change setting group selection if change event occurs
        "Setting Group",       ' 010
        "LCD On Time",         ' 011
        "LCD Brightness",      ' 012
        """C"" Scroll?",     ' 013
        "Communication?",      ' 014
        "Baud Rate",            ' 015
        "Parity",               ' 016
        "Stop Bit",             ' 017
        "Relay Address",        ' 018
        "Password",         ' 019
        "Demand Alarm?",       ' 020
        "Idmnd>",              ' 021
        "tIdmnd>",            ' 022
        "CLPU Level",             ' 023
        "CLPU tCL",             ' 024
        "CLPU Element",             ' 025
        "Ip1 Func/Type",        ' 026
        "Ip1 Reset type",            ' 027
        "Ip1 Blk Element",             ' 028
        "Ip1 Aux Timer",             ' 029
        "Ip1 TCS Timer",             ' 030
        "Ip2 Func/Type",        ' 031
        "Ip2 Reset type",            ' 032
        "Ip2 Blk Element",             ' 033
        "Ip2 Aux Timer",             ' 034
        "Ip2 TCS Timer",             ' 035
        "Rly1 Rst opton",            ' 036
        "Rly1 Element",            ' 037
        "Rly2 Func",            ' 038
        "Rly2 Rst opton",            ' 039
        "Rly2 Element",            ' 040
        "Rly2 CBFP option",            ' 041
        "Rly2 CBFP delay",         ' 042
        "Rly3 Func",            ' 043
        "Rly3 Rst opton",            ' 044
        "Rly3 Element",            ' 045
        "Rly3 CBFP option",            ' 046
        "Rly3 CBFP delay",         ' 047
        "Rly4 Func",            ' 048
        "Rly4 Rst opton",            ' 049
        "Rly4 Element",            ' 050
        "Rly4 CBFP option",            ' 051
        "Rly4 CBFP delay",         ' 052
        "G1 Thml OL?",            ' 053
        "G1 Iθ>",         ' 054
        "G1 Tθ",        ' 055
        "G1 k",        ' 056
        "G1 θ Trip",         ' 057
        "G1 θ Alarm",         ' 058
        "G1 I>?",        ' 059
        "G1 I>",        ' 060
        "G1 I> Delay Type",      ' 061
        "G1 tI>",        ' 062
        "G1 I> IDMT Curve",' 063
        "G1 ktI>",    ' 064
        "G1 I>>?",   ' 065
        "G1 I>>",    ' 066
        "G1 tI>>",   ' 067
        "G1 I>>>?",  ' 068
        "G1 I>>> Sample",' 069
        "G1 I>>>",   ' 070
        "G1 tI>>>",  ' 071
        "G1 Io>?",   ' 072
        "G1 Io>",    ' 073
        "G1 Io Delay type",  ' 074
        "G1 tIo>",   ' 075
        "G1 Io>IDMT Curve",          ' 076
        "G1 ktIo>",                ' 077
        "G1 Io>>?",                  ' 078
        "G1 Io>>",                   ' 079
        "G1 tIo>>",    ' 080
        "G2 Thml OL?",            ' 081
        "G2 Iθ>",         ' 082
        "G2 Tθ",         ' 083
        "G2 k",         ' 084
        "G2 θ Trip",         ' 085
        "G2 θ Alarm",         ' 086
        "G2 I>?",        ' 087
        "G2 I>",        ' 088
        "G2 I> Delay Type",      ' 089
        "G2 tI>",        ' 090
        "G2 I> IDMT Curve",' 091
        "G2 ktI>",    ' 092
        "G2 I>>?",   ' 093
        "G2 I>>",    ' 094
        "G2 tI>>",   ' 095
        "G2 I>>>?",  ' 096
        "G2 I>>> Sample",' 097
        "G2 I>>>",   ' 098
        "G2 tI>>>",  ' 099
        "G2 Io>?",   ' 100
        "G2 Io>",    ' 101
        "G2 Io Delay type",  ' 102
         "G2 tIo>",   ' 103
        "G2 Io>IDMT Curve",          ' 104
        "G2 ktIo>",                ' 105
        "G2 Io>>?",                  ' 106
        "G2 Io>>",                   ' 107
        "G2 tIo>>" _
    }    ' 108

    Public SETTING_STRING_RTF() As String = {
    "Line CT Pri",         ' 000
        "E/Gnd CT Pri",        ' 001
        "Frequency",           ' 002
        "Time Window",         ' 003
        "Date",                ' 004
        "Month & Day",         ' 005
        "Time",                ' 006
        "Millisecond",         ' 007
        "Date/time format",    ' 008
        "Chg Group by..",      ' 009 change setting group selection if change event occurs
        "Setting Group",       ' 010
        "LCD On Time",         ' 011
        "LCD Brightness",      ' 012
        """C"" Scroll?",     ' 013
        "Communication?",      ' 014
        "Baud Rate",            ' 015
        "Parity",               ' 016
        "Stop Bit",             ' 017
        "Relay Address",        ' 018
        "Password",         ' 019
        "Demand Alarm?",       ' 020
        "Idmnd>",              ' 021
        "tIdmnd>",            ' 022
        "CLPU Level",             ' 023
        "CLPU tCL",             ' 024
        "CLPU Element",             ' 025
        "Ip1 Func/Type",        ' 026
        "Ip1 Reset type",            ' 027
        "Ip1 Blk Element",             ' 028
        "Ip1 Aux Timer",             ' 029
        "Ip1 TCS Timer",             ' 030
        "Ip2 Func/Type",        ' 031
        "Ip2 Reset type",            ' 032
        "Ip2 Blk Element",             ' 033
        "Ip2 Aux Timer",             ' 034
        "Ip2 TCS Timer",             ' 035
        "Rly1 Rst opton",            ' 036
        "Rly1 Element",            ' 037
        "Rly2 Func",            ' 038
        "Rly2 Rst opton",            ' 039
        "Rly2 Element",            ' 040
        "Rly2 CBFP option",            ' 041
        "Rly2 CBFP delay",         ' 042
        "Rly3 Func",            ' 043
        "Rly3 Rst opton",            ' 044
        "Rly3 Element",            ' 045
        "Rly3 CBFP option",            ' 046
        "Rly3 CBFP delay",         ' 047
        "Rly4 Func",            ' 048
        "Rly4 Rst opton",            ' 049
        "Rly4 Element",            ' 050
        "Rly4 CBFP option",            ' 051
        "Rly4 CBFP delay",         ' 052
        "G1 Thml OL?",            ' 053
        "G1 I\u952?>",         ' 054
        "G1 T\u952?",        ' 055
        "G1 k",        ' 056
        "G1 \u952? Trip",         ' 057
        "G1 \u952? Alarm",         ' 058
        "G1 I>?",        ' 059
        "G1 I>",        ' 060
        "G1 I> Delay Type",      ' 061
        "G1 tI>",        ' 062
        "G1 I> IDMT Curve",' 063
        "G1 ktI>",    ' 064
        "G1 I>>?",   ' 065
        "G1 I>>",    ' 066
        "G1 tI>>",   ' 067
        "G1 I>>>?",  ' 068
        "G1 I>>> Sample",' 069
        "G1 I>>>",   ' 070
        "G1 tI>>>",  ' 071
        "G1 Io>?",   ' 072
        "G1 Io>",    ' 073
        "G1 Io Delay type",  ' 074
        "G1 tIo>",   ' 075
        "G1 Io>IDMT Curve",          ' 076
        "G1 ktIo>",                ' 077
        "G1 Io>>?",                  ' 078
        "G1 Io>>",                   ' 079
        "G1 tIo>>",    ' 080
        "G2 Thml OL?",            ' 081
        "G2 I\u952?>",         ' 082
        "G2 T\u952?",         ' 083
        "G2 k",         ' 084
        "G2 \u952? Trip",         ' 085
        "G2 \u952? Alarm",         ' 086
        "G2 I>?",        ' 087
        "G2 I>",        ' 088
        "G2 I> Delay Type",      ' 089
        "G2 tI>",        ' 090
        "G2 I> IDMT Curve",' 091
        "G2 ktI>",    ' 092
        "G2 I>>?",   ' 093
        "G2 I>>",    ' 094
        "G2 tI>>",   ' 095
        "G2 I>>>?",  ' 096
        "G2 I>>> Sample",' 097
        "G2 I>>>",   ' 098
        "G2 tI>>>",  ' 099
        "G2 Io>?",   ' 100
        "G2 Io>",    ' 101
        "G2 Io Delay type",  ' 102
         "G2 tIo>",   ' 103
        "G2 Io>IDMT Curve",          ' 104
        "G2 ktIo>",                ' 105
        "G2 Io>>?",                  ' 106
        "G2 Io>>",                   ' 107
        "G2 tIo>>" _
    }    ' 108

    Public RelayAddress As UInteger
    Public BaudRate As UInteger
    Public Parity As UInteger
    Public StopBit As UInteger
    Public CommPort As String

    ''' <summary>
    ''' Stop-bit counts by index: SBIT(0) is 1 and SBIT(1) is 2.
    ''' </summary>
    Public SBIT() As Integer = {1, 2}
    ''' <summary>
    ''' Baud rates by index, 0 to 4: BRATE(2) is 9600 and BRATE(4) is 38400.
    ''' </summary>
    Public BRATE() As Integer = {2400, 4800, 9600, 19200, 38400}

    ''' <summary>
    ''' Maps the display order of PRITY_SHOW to System.IO.Ports.Parity values, where None is 0, Odd
    ''' is 1 and Even is 2. Index 1, shown as "Even", gives 2 (Parity.Even), and index 2, shown as
    ''' "Odd", gives 1 (Parity.Odd).
    ''' </summary>
    Public PRITY() As Integer = {0, 2, 1}
    Public PRITY_SHOW() As String = {"None", "Even", "Odd"}
    ''' <summary>
    ''' The one port both send functions write to. Replies are read by polling BytesToRead in
    ''' SendSerialData, not through an event handler here.
    ''' </summary>
    Public WithEvents SerialPort1 As New System.IO.Ports.SerialPort
    ''' <summary>
    ''' One-shot reply timer for SendSerialData. Its Elapsed handler is the only code here that
    ''' clears Timer1_Run.
    ''' </summary>
    Private WithEvents Timer1 As New System.Timers.Timer
    ''' <summary>
    ''' 1 while SendSerialData waits for a reply and 0 once Timer1 has elapsed; the polling loop
    ''' checks it on each pass.
    ''' </summary>
    Private Timer1_Run As Integer
    ''' <summary>
    ''' Counts failed exchanges: each SendSerialData result other than 1, and each port exception in
    ''' SendSerialData2, adds one. This module only ever increments it.
    ''' </summary>
    Public FailCount As Integer

    ''' <summary>
    ''' Reply buffer of 257 bytes (indexes 0 to 256), filled from index 0 by each SendSerialData.
    ''' Reads are capped at the space left, so bytes beyond 257 are never stored past the end.
    ''' </summary>
    Public rx_data(256) As Byte

    ''' <summary>
    ''' Bytes received for the current reply. It is set to 0 before each request is written and
    ''' grows as the polling loop reads.
    ''' </summary>
    Public rx_count As Integer

    ''' <summary>
    ''' 1 while SendSerialData runs and 0 otherwise; SendSerialData2 leaves it alone.
    ''' </summary>
    Public ReEntry As Integer = 0

    Public forcestop As Integer = 0
    ''' <summary>
    ''' Returns True only for a form that exists and is not disposed. A disposed form takes the
    ''' empty Else branch and reaches End Function, where Visual Basic returns the Boolean default
    ''' False, so both Nothing and a disposed form give False.
    ''' </summary>
    Public Function CheckForm(ByVal Frm As System.Windows.Forms.Form) As Boolean
        If Not IsNothing(Frm) Then
            If Not Frm.IsDisposed Then
                Return True
            Else
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Numeric format patterns: 3.ToString(OneDecimal) is "3.0", and 1.5.ToString(TwoDecimal) is
    ''' "1.50".
    ''' </summary>
    Public OneDecimal As String = "0.0"
    Public TwoDecimal As String = "0.00"

    ''' <summary>
    ''' A read reply starts with the relay address, the function code and the byte count, so its
    ''' first register is rx_data(3) and rx_data(4); a one-byte setting sits in the low byte, at this
    ''' index.
    ''' </summary>
    Public Const CMD_START As Integer = 4
    ''' <summary>
    ''' Milliseconds Timer1 waits for a complete reply.
    ''' </summary>
    Public Const REPLY_TIMEOUT As Integer = 500

    ''' <summary>
    ''' Sends one request and waits for the relay's reply in rx_data and rx_count. The callers leave
    ''' the last two bytes zero: the Modbus CRC-16 goes there, low byte first. The reply is read by
    ''' polling the port until it is complete or Timer1 ends the wait. Returns 1 for a complete reply
    ''' from the addressed relay to the same function with a good CRC, 80 when the relay refuses the
    ''' request with an exception reply, and 0 otherwise.
    ''' </summary>
    Public Function SendSerialData(ByVal tx_data() As Byte) As Integer
        ' Stays 0 until three bytes are in, the fewest that show the reply's length; the check
        ' after the loop treats 0 as no usable reply.
        Dim reply_len As Integer = 0
        Dim result As Integer = 0

        ' Set before the Try and cleared after End Try, so it drops back to 0 even when an
        ' exception is caught.
        ReEntry = 1
        Try
            ' An array passed ByVal still shares its elements, so the CRC is written into the
            ' caller's own frame.
            Fill_CRC(tx_data)
            ' Drops leftover bytes, such as a late reply to an earlier request, so rx_data(0) is
            ' the first byte of this reply.
            SerialPort1.DiscardInBuffer()
            rx_count = 0
            SerialPort1.Write(tx_data, 0, tx_data.Length)

            ' AutoReset False makes Elapsed fire once, REPLY_TIMEOUT (500) ms after Start. The
            ' flag is set to 1 before Start, so the handler that clears it can only run
            ' afterwards.
            Timer1.AutoReset = False
            Timer1.Interval = REPLY_TIMEOUT
            Timer1_Run = 1
            Timer1.Start()
            ' The wait ends only when Timer1 clears the flag or a complete reply triggers Exit Do.
            Do While Timer1_Run = 1
                If SerialPort1.BytesToRead > 0 Then
                    ' Appends at rx_count, taking no more than is waiting and no more than the
                    ' space left. Read returns the count it actually copied, which is what gets
                    ' added.
                    rx_count += SerialPort1.Read(rx_data, rx_count, Math.Min(SerialPort1.BytesToRead, rx_data.Length - rx_count))
                    ' Three bytes give the address, the function code and either the byte count or
                    ' the first data byte, which is enough to pick the reply length.
                    If rx_count >= 3 Then
                        ' Function 3 replies carry a byte count; 6 and 16 echo address and quantity;
                        ' an exception reply (function code + &H80) carries one code byte.
                        If rx_data(1) = 3 Then
                            ' Address, function, count, data and two CRC bytes: reading two
                            ' registers returns a count of 4, so 4 + 5 = 9 bytes.
                            reply_len = rx_data(2) + 5
                        ElseIf rx_data(1) >= &H80 Then
                            ' Address, function code with &H80 set, exception code and two CRC
                            ' bytes.
                            reply_len = 5
                        Else
                            ' Address, function, two bytes of address, two bytes of value or
                            ' quantity, and the CRC. Any function code other than 3 and below &H80
                            ' is assumed to have this length.
                            reply_len = 8
                        End If
                        ' Bytes beyond reply_len are left in rx_data but are not checked.
                        If rx_count >= reply_len Then Exit Do
                    End If
                Else
                    ' Sleeps 2 ms when nothing is waiting so the loop does not spin; the timeout
                    ' is checked again on the next pass.
                    System.Threading.Thread.Sleep(2)
                End If
            Loop
            ' Without Stop, a timer left running after an early Exit Do would still fire at 500 ms
            ' and could clear Timer1_Run during the next exchange, cutting its wait short.
            Timer1.Stop()

            ' A timeout with a partial reply, or a reply whose first byte is not the requested
            ' address, fails here and keeps result at 0.
            If reply_len > 0 AndAlso rx_count >= reply_len AndAlso rx_data(0) = tx_data(0) Then
                ' The CRC covers everything but its own two bytes and travels low byte first. A
                ' CRC of &H1234 arrives as &H34, &H12, and Combine_byte(&H12, &H34) rebuilds
                ' &H1234.
                If CRC16(rx_data, reply_len - 2) = Combine_byte(rx_data(reply_len - 1), rx_data(reply_len - 2)) Then
                    ' A matching function code means success (1); the same code with &H80 set is
                    ' the relay's exception reply (80). Any other code leaves 0.
                    If rx_data(1) = tx_data(1) Then
                        result = 1
                    ElseIf rx_data(1) = (tx_data(1) Or &H80) Then
                        result = 80
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception, such as writing to a port that is not open, gives 0.
            result = 0
        End Try
        ReEntry = 0
        ' Every result other than 1 counts, including the exception reply 80.
        If result <> 1 Then FailCount = FailCount + 1
        Return result
    End Function

    ''' <summary>
    ''' Sends a frame that gets no reply, such as a broadcast to address 0, and drops whatever comes
    ''' back. Returns 1 once the frame is written and 0 when the port fails.
    ''' </summary>
    Public Function SendSerialData2(ByVal tx_data() As Byte) As Integer
        ' Sets neither ReEntry nor Timer1 and leaves rx_count as it was.
        Try
            Fill_CRC(tx_data)
            SerialPort1.Write(tx_data, 0, tx_data.Length)
            ' Waits 50 ms so anything the relay sends in that time arrives and is discarded with
            ' it. Later bytes are still dropped by the DiscardInBuffer at the start of the next
            ' SendSerialData.
            System.Threading.Thread.Sleep(50)
            SerialPort1.DiscardInBuffer()
        Catch ex As Exception
            FailCount = FailCount + 1
            ' Only a thrown exception counts as a failure here; a frame that is written is never
            ' checked.
            Return 0
        End Try
        Return 1
    End Function

    ''' <summary>
    ''' Only clears the flag. The polling loop sees it on its next pass, after at most one 2 ms
    ''' sleep or one read.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As ElapsedEventArgs) Handles Timer1.Elapsed
        Timer1_Run = 0
    End Sub

    ''' <summary>
    ''' Computes the CRC over all but the last two bytes and stores it low byte first, overwriting
    ''' whatever the caller left there. A frame shorter than two bytes throws on the negative index,
    ''' and both callers catch that and return 0.
    ''' </summary>
    Private Sub Fill_CRC(ByVal frame() As Byte)
        Dim crc As UShort = CRC16(frame, frame.Length - 2)
        ' For a CRC of &H1234, the second-to-last byte becomes &H34 and the last byte becomes
        ' &H12.
        frame(frame.Length - 2) = CByte(crc And &HFF)
        frame(frame.Length - 1) = CByte(crc >> 8)
    End Sub

    ''' <summary>
    ''' Modbus CRC-16 (polynomial &amp;HA001 reflected, start &amp;HFFFF) of the first count bytes.
    ''' </summary>
    Public Function CRC16(ByVal data() As Byte, ByVal count As Integer) As UShort
        ' Held in a UInteger for the shifts, but it never exceeds &HFFFF: XOR with a byte or with
        ' &HA001 sets no bit above 15, and shifting right only lowers it. A count of 0 returns
        ' &HFFFF unchanged.
        Dim crc As UInteger = &HFFFF
        For i As Integer = 0 To count - 1
            ' XORs the byte into the low 8 bits before that byte's 8 shift steps.
            crc = crc Xor data(i)
            For b As Integer = 1 To 8
                If (crc And 1) <> 0 Then
                    ' A set low bit shifted out means the reflected polynomial is applied. For the
                    ' nine ASCII bytes "123456789", the result is &H4B37.
                    crc = (crc >> 1) Xor &HA001UI
                Else
                    crc = crc >> 1
                End If
            Next
        Next
        ' Cannot overflow, since the value always stays within 16 bits.
        Return CUShort(crc)
    End Function

    ''' <summary>
    ''' A register travels high byte first: Combine_byte(rx_data(n), rx_data(n + 1)).
    ''' </summary>
    Public Function Combine_byte(ByVal high_byte As Byte, ByVal low_byte As Byte) As UInteger
        ' Combine_byte(&H02, &H0A) gives &H020A, which is 522.
        Return (CUInt(high_byte) << 8) Or low_byte
    End Function

    ''' <summary>
    ''' The reverse of Combine_byte: the high byte of the register value goes in the first byte out.
    ''' </summary>
    Public Sub Split_Int(ByVal value As UInteger, ByRef high_byte As Byte, ByRef low_byte As Byte)
        ' Keeps only bits 8 to 15 of the value. For 522, the high byte is 2 and the low byte is
        ' &H0A. Bits above 16 are lost: 70000 (&H11170) splits into &H11 and &H70.
        high_byte = CByte((value >> 8) And &HFF)
        low_byte = CByte(value And &HFF)
    End Sub

End Module
