' Declares the records, parameter numbers and entry points of Pci9016.dll, through which the
' program drives the card. Every function returns an Integer status, and the callers shown treat
' nonzero as failure. Values come back through ByRef arguments or through arrays the caller
' passes. Motion and pulse calls take an axis number, I/O and information calls take a card
' number, and compare calls take a card number plus a channel index.
Imports System.Runtime.InteropServices

Module Pci9016

    ''' <summary>
    ''' The sequential layout with 4-byte packing makes eight Doubles (64 bytes) followed by twelve
    ''' Integers (48 bytes), 112 bytes in all. Fields must keep this order and type for the DLL to
    ''' fill them correctly.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=4)> _
    Public Structure MOT_AXIS_STAT
        Dim cmdPos As Double
        Dim cmdVel As Double
        Dim cmdAcc As Double
        Dim actPos As Double
        Dim actVel As Double
        Dim actAcc As Double
        Dim reserved1 As Double
        Dim reserved2 As Double
        Dim homeSwitch As Integer
        Dim negHardLimit As Integer
        Dim posHardLimit As Integer
        Dim fault As Integer
        Dim abort As Integer
        Dim minSoftLimit As Integer
        Dim maxSoftLimit As Integer
        Dim inpos As Integer
        Dim enabled As Integer
        Dim homing As Integer
        Dim homed As Integer
        Dim err As Integer
    End Structure

    ''' <summary>
    ''' Eight 4-byte Integers give a 32-byte record. Its first three fields describe the
    ''' reference-position queue that p9016_cmp_set_ref feeds.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=4)> _
    Public Structure MOT_CMP_STAT
        Dim queFull As Integer
        Dim queEmpty As Integer
        Dim queItem As Integer
        Dim curRef As Integer
        Dim matchCount As Integer
        Dim reserved1 As Integer
        Dim reserved2 As Integer
        Dim reserved3 As Integer
    End Structure

    ''' <summary>
    ''' These are the param_num values for p9016_axis_set_parameter. The numbering jumps from 1000
    ''' to 1004.
    ''' </summary>
    Public Enum PN_NUMBER
        PN_OutputMode = 1000            'Stepper or pulse/dir
        PN_InvertOutputDirection = 1004 'TRUE | FALSE 
        PN_InputMode = 1005             'Encoder
        PN_InvertInputDirection = 1006  'TRUE | FALSE 
        PN_PosLimitSwitchType = 1007    'Stop or abort, reset cmd following error
        PN_PosLimitSwitchEnable = 1008  'TRUE | FALSE 
        PN_NegLimitSwitchType = 1009    'Stop or abort
        PN_NegLimitSwitchEnable = 1010  'TRUE | FALSE  
        PN_HomeSwitchType = 1011        'Normally open or closed
        PN_HomeSwitchEnable = 1012      'TRUE | FALSE  
        PN_IndexActiveLevel = 1013      'LOW | HIGH 
    End Enum

#Region "Common"

    ''' <summary>
    ''' pCard_count is written back ByRef. Board_id, though declared ByVal, is an array and so is
    ''' passed as a reference to its elements, so the caller must size it.
    ''' </summary>
    Declare Function p9016_initial Lib "Pci9016.dll" (ByRef pCard_count As Integer, ByVal Board_id() As Integer) As Integer

    Declare Function p9016_close Lib "Pci9016.dll" () As Integer

#End Region

#Region "Pulse"

    Declare Function p9016_set_pls_outmode Lib "Pci9016.dll" (ByVal axis As Integer, ByVal pls_outmode As Integer) As Integer

    Declare Function p9016_set_pls_iptmode Lib "Pci9016.dll" (ByVal axis As Integer, ByVal pls_iptmode As Integer) As Integer

    Declare Function p9016_set_t_profile Lib "Pci9016.dll" (ByVal axis As Integer, ByVal start_vel As Double, ByVal max_vel As Double, ByVal acc As Double, ByVal dec As Double) As Integer

    Declare Function p9016_pmove Lib "Pci9016.dll" (ByVal axis As Integer, ByVal dist As Integer, ByVal dist_mode As Integer, ByVal vel_mode As Integer) As Integer

    Declare Function p9016_vmove Lib "Pci9016.dll" (ByVal axis As Integer, ByVal plus_dir As Integer, ByVal vel_mode As Integer) As Integer

    Declare Function p9016_stop Lib "Pci9016.dll" (ByVal axis As Integer, ByVal EmgStop As Integer) As Integer

    Declare Function p9016_home_config Lib "Pci9016.dll" (ByVal axis As Integer, ByVal mode As Integer, ByVal org_level As Integer, ByVal ez_level As Integer) As Integer

    Declare Function p9016_home_move Lib "Pci9016.dll" (ByVal axis As Integer, ByVal plus_dir As Integer) As Integer

    ''' <summary>
    ''' cntr_no selects which counter is read, and the position is returned through Pos.
    ''' </summary>
    Declare Function p9016_get_pos Lib "Pci9016.dll" (ByVal axis As Integer, ByVal cntr_no As Integer, ByRef Pos As Integer) As Integer

    Declare Function p9016_set_pos Lib "Pci9016.dll" (ByVal axis As Integer, ByVal cntr_no As Integer, ByVal pos As Integer) As Integer

    Declare Function p9016_set_do Lib "Pci9016.dll" (ByVal card_no As Integer, ByVal data As UInt32) As Integer

    ''' <summary>
    ''' This takes a single bit_no with its data, while p9016_set_do takes a whole UInt32 for the
    ''' card.
    ''' </summary>
    Declare Function p9016_set_do_bit Lib "Pci9016.dll" (ByVal card_no As Integer, ByVal bit_no As UInt32, ByVal data As UInt32) As Integer

    Declare Function p9016_get_do Lib "Pci9016.dll" (ByVal card_no As Integer, ByRef data As UInt32) As Integer

    Declare Function p9016_get_di Lib "Pci9016.dll" (ByVal card_no As Integer, ByRef data As UInt32) As Integer

    Declare Function p9016_get_di_bit Lib "Pci9016.dll" (ByVal card_no As Integer, ByVal bit_no As UInt32, ByRef data As UInt32) As Integer

    Declare Function p9016_get_io_status Lib "Pci9016.dll" (ByVal axis As Integer, ByRef status As UInt32) As Integer

    Declare Function p9016_get_motion_status Lib "Pci9016.dll" (ByVal axis As Integer, ByRef status As UInt32) As Integer

    Declare Function p9016_get_current_speed Lib "Pci9016.dll" (ByVal axis As Integer, ByRef pspeed As Double) As Integer

    ''' <summary>
    ''' Three version numbers are returned at once through separate ByRef arguments.
    ''' </summary>
    Declare Function p9016_get_version Lib "Pci9016.dll" (ByVal card_no As Integer, ByRef Api_ver As UInt32, ByRef Driver_ver As UInt32, ByRef Logic_ver As UInt32) As Integer

    Declare Function p9016_set_el_level Lib "Pci9016.dll" (ByVal axis As Integer, ByVal active_level As Integer) As Integer

    Declare Function p9016_set_error_stop_mode Lib "Pci9016.dll" (ByVal axis As Integer, ByVal stop_mode As Integer) As Integer

    Declare Function p9016_set_alarm Lib "Pci9016.dll" (ByVal axis As Integer, ByVal enable As Integer, ByVal type As Integer) As Integer

    Declare Function p9016_axis_cont_move Lib "Pci9016.dll" (ByVal axis As Integer, ByVal vel As Double) As Integer

    Declare Function p9016_axis_incr_move Lib "Pci9016.dll" (ByVal axis As Integer, ByVal incr As Integer) As Integer

    Declare Function p9016_axis_abs_move Lib "Pci9016.dll" (ByVal axis As Integer, ByVal pos As Integer) As Integer

    Declare Function p9016_axis_home Lib "Pci9016.dll" (ByVal axis As Integer, ByVal vel As Double, ByVal use_index As Integer) As Integer

    Declare Function p9016_axis_abort Lib "Pci9016.dll" (ByVal axis As Integer) As Integer

    Declare Function p9016_axis_set_cmd_pos Lib "Pci9016.dll" (ByVal axis As Integer, ByVal pos As Integer) As Integer

    Declare Function p9016_axis_set_act_pos Lib "Pci9016.dll" (ByVal axis As Integer, ByVal pos As Integer) As Integer

    ''' <summary>
    ''' This takes five Doubles, adding jerk to the four values of p9016_set_t_profile. The order
    ''' matches NcConfig's MIN_VEL, MAX_VEL, ACCELERATION, DECELERATION and JERK.
    ''' </summary>
    Declare Function p9016_axis_set_profile Lib "Pci9016.dll" (ByVal axis As Integer, ByVal min_vel As Double, ByVal max_vel As Double, ByVal accel As Double, ByVal decel As Double, ByVal jerk As Double) As Integer

    ''' <summary>
    ''' param_num takes a PN_NUMBER value. For example, PN_PosLimitSwitchEnable = 1008 with value 1
    ''' or 0 follows that member's TRUE | FALSE note.
    ''' </summary>
    Declare Function p9016_axis_set_parameter Lib "Pci9016.dll" (ByVal axis As Integer, ByVal param_num As Integer, ByVal value As Integer) As Integer

    ''' <summary>
    ''' The whole MOT_AXIS_STAT record is passed ByRef, so one call refreshes every command, actual
    ''' and flag field together.
    ''' </summary>
    Declare Function p9016_axis_get_status Lib "Pci9016.dll" (ByVal axis As Integer, ByRef pStat As MOT_AXIS_STAT) As Integer

#End Region

#Region "Compare"

    ''' <summary>
    ''' Form1 calls this with index 0 and passes enable, active_level, ref_source and length in this
    ''' order. These are the same values it stores in NcConfig.
    ''' </summary>
    Declare Function p9016_cmp_enable Lib "Pci9016.dll" (ByVal card_no As Integer, ByVal index As Integer, ByVal enable As Integer, ByVal active_level As Integer, ByVal ref_source As Integer, ByVal length As Integer) As Integer

    ''' <summary>
    ''' Form1 issues one call per position parsed from its text box, so several calls in a row add
    ''' several reference positions.
    ''' </summary>
    Declare Function p9016_cmp_set_ref Lib "Pci9016.dll" (ByVal card_no As Integer, ByVal index As Integer, ByVal pos As Integer) As Integer

    ''' <summary>
    ''' pStatus is filled ByRef with queue state, the current reference and the match count for the
    ''' given channel.
    ''' </summary>
    Declare Function p9016_cmp_get_status Lib "Pci9016.dll" (ByVal card_no As Integer, ByVal index As Integer, ByRef pStatus As MOT_CMP_STAT) As Integer

#End Region

#Region "motion"

    Declare Function p9016_motion_set_dout Lib "Pci9016.dll" (ByVal card_no As Integer, ByVal index As Integer, ByVal value As Integer) As Integer

    ''' <summary>
    ''' The _ex variants move all outputs or inputs as one UInt32 word, while the indexed forms
    ''' handle one value at a time.
    ''' </summary>
    Declare Function p9016_motion_set_dout_ex Lib "Pci9016.dll" (ByVal card_no As Integer, ByVal value As UInt32) As Integer

    Declare Function p9016_motion_get_dout Lib "Pci9016.dll" (ByVal card_no As Integer, ByVal index As Integer, ByRef pValue As Integer) As Integer

    Declare Function p9016_motion_get_dout_ex Lib "Pci9016.dll" (ByVal card_no As Integer, ByRef pValue As UInt32) As Integer

    Declare Function p9016_motion_get_din Lib "Pci9016.dll" (ByVal card_no As Integer, ByVal index As Integer, ByRef value As Integer) As Integer

    Declare Function p9016_motion_get_din_ex Lib "Pci9016.dll" (ByVal card_no As Integer, ByRef value As UInt32) As Integer

    ''' <summary>
    ''' buff is passed as a reference to its elements, and cnt gives its length, so the array must
    ''' hold at least cnt entries.
    ''' </summary>
    Declare Function p9016_motion_get_info Lib "Pci9016.dll" (ByVal card_no As Integer, ByVal buff() As UInt32, ByVal cnt As Integer) As Integer

#End Region

End Module
