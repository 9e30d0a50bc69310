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
    Public Password As String
    Public Password_user As String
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
    ''' <summary>
    ''' The model this copy is built for. FrmMain_Load picks the menu groups from these; with all of
    ''' them False it shows the X60 layout (MK2200L, X30, X20 and X10 groups).
    ''' </summary>
    Public Mk2200L As Boolean = False
    Public X30 As Boolean = False
    Public X10 As Boolean = False
    Public ELR As Boolean = False
    Public HSA_Module As Boolean = False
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
    Public objMutex As System.Threading.Mutex
    Public Const _ON As String = "ON"
    Public Const _OFF As String = "OFF"

    ''' <summary>
    ''' Persian month names, numbered as PersianCalendar.GetMonth returns them.
    ''' </summary>
    Public Enum pMonth
        Farvardin = 1
        Ordibehesht
        Khordad
        Tir
        Mordad
        Shahrivar
        Mehr
        Aban
        Azar
        Dey
        Bahman
        Esfand
    End Enum
    ''' <summary>
    ''' The trailing backslash lets a subkey name be appended straight onto this path.
    ''' </summary>
    Public Const RegistryPath As String = "SOFTWARE\Dorlaria\AlvaRex\" 'LanreBex
    '-----------------------------------------------

End Module
