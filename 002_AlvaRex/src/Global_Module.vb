Option Strict Off
Option Explicit On

Imports System.IO.Ports
Imports System.Timers

Partial Module Global_Module
    'Open Form.  Check for Nothing (Closed).

    Public keyed_in_password As String
    Public User_Pswd_option As Integer
    Public access_level As Integer
    Public allow_remote_trip As Integer
    Public Const READ_TRY_COUNT As Integer = 5
    Public Const WRITE_TRY_COUNT As Integer = 10
    Public busy_reading As Boolean
    '-- Lanrebex only
    Public Const AUTO_UPDATE As String = "AutoUpdate"
    Public Const INTERVAL As String = "Interval"

    'Models
    Public Const X10_Model As Integer = 0
    ''' <summary>
    ''' X10, MK1000L and both LanreBex models all have the value 0, so a comparison against any one
    ''' of these constants matches all four. Only MK2200L_Model (1) tells a model apart.
    ''' </summary>
    Public Const MK1000L_Model As Integer = 0
    Public Const LanreBex_MK1000L_Model As Integer = 0 'Same as MK1000L
    Public Const LanreBex_ELR_Model As Integer = 0 'Same as MK1000L
    Public Const MK2200L_Model As Integer = 1
    Public Const OC_EF_RLY As String = "MK2200L"
    Public Const OC_EF_RLY_code_Dorlaria As String = "00020100"
    Public Const OC_EF_RLY_code_Iran As String = "00020110"
    Public Const OC_EF_RLY_code_LanreBex As String = "00020102"

    'Class Names
    Public Const BELTADORLogo As Integer = 0
    Public Const OC_EF_RLY_96 As String = "X30"
    Public Const OC_EF_RLY_96_code As String = "00020200"
    Public Const EF_RLY_96 As String = "X20"
    Public Const EF_RLY_96_code As String = "00050000"
    Public Const EF_RLY_X10_code As String = "00060000"
    Public Const ELR_LanreBex_code As String = "00060100"
    Public MyName As String = "AlvaRex Modules" 'LanreBex
    Public Const LanreBexELR_Module As String = "ME-ELR" 'LanreBex
    Public Const LanreBex_Module As String = "ME-OCEF-DF" 'LanreBex
    Public Const BELTADOR_Module As String = "MK2200" 'BELTADOR
    Public Version As String = "Version 1.02"
    Public Copyright As String = "BELTADOR 2014"
    ''' <summary>
    ''' The trailing backslash lets a subkey name be appended straight onto this path.
    ''' </summary>
    Public Const RegistryPath As String = "SOFTWARE\Dorlaria\AlvaRex\" 'LanreBex
    '-----------------------------------------------

End Module
