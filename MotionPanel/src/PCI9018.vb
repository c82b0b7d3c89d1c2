' Declares the managed signatures and data layouts for calling the native PCI9018.dll through
' P/Invoke: an enum of integer parameter codes, two status structures, and Declare functions for
' opening and closing, axis moves and homing, profiles and parameters, status reads, compare
' channels and digital I/O. The module keeps no state of its own, and each call goes straight to
' the DLL. Structures are passed ByRef, so the native side receives a pointer into caller-owned
' memory. Field order, types and packing must match the native definitions exactly.
Imports System.Runtime.InteropServices

Module PCI9018

    ''' <summary>
    ''' The DLL only ever sees these raw integers, so no member may be renumbered; 1001 to 1003 are
    ''' not defined here.
    ''' </summary>
    Public Enum PN_NUMBER
        PN_OutputMode = 1000
        PN_InvertOutputDirection = 1004
        PN_InputMode = 1005
        PN_InvertInputDirection = 1006
        PN_PosLimitSwitchType = 1007
        PN_PosLimitSwitchEnable = 1008
        PN_NegLimitSwitchType = 1009
        PN_NegLimitSwitchEnable = 1010
        PN_HomeSwitchType = 1011
        PN_HomeSwitchEnable = 1012
        PN_IndexActiveLevel = 1013
        PN_AmpFaultType = 1014
        PN_AmpFaultEnable = 1015
        PN_AbortSwitchType = 1016
        PN_AbortSwitchEnable = 1017
    End Enum

    ''' <summary>
    ''' Sequential with Pack 4, eight 8-byte Doubles take 64 bytes and twelve 4-byte Integers take
    ''' 48, so the struct is 112 bytes with no padding; adding or reordering a field shifts every
    ''' later offset the DLL relies on.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=4)>
    Public Structure MOT_AXIS_STAT
        Dim cmdPos As Double
        Dim cmdVel As Double
        Dim cmdAcc As Double
        Dim actPos As Double
        Dim actVel As Double
        Dim actAcc As Double
        Dim reserved1 As Double
        Dim reserved2 As Double
        ''' <summary>
        ''' These flags are declared as 4-byte Integers rather than Boolean, so they marshal as
        ''' plain 32-bit values.
        ''' </summary>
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
    ''' Eight 4-byte Integers make a 32-byte block, and the reserved fields must stay to keep that
    ''' size.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=4)>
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
    ''' count is ByRef so the DLL can write back into it, while id() passes only a pointer to its
    ''' first element, and a Nothing array reaches the DLL as a null pointer.
    ''' </summary>
    Public Declare Function p9018_open Lib "PCI9018.dll" Alias "p9018_open" (ByRef count As Integer, ByVal id() As Integer) As Integer
    Public Declare Function p9018_close Lib "PCI9018.dll" Alias "p9018_close" () As Integer
    Public Declare Function p9018_axis_cont_move Lib "PCI9018.dll" Alias "p9018_axis_cont_move" (ByVal axis As Integer, ByVal vel As Double) As Integer
    ''' <summary>
    ''' incr and pos are Integer, unlike the Double positions in MOT_AXIS_STAT, so a status value
    ''' passed back here must be converted and is rounded to a whole number.
    ''' </summary>
    Public Declare Function p9018_axis_incr_move Lib "PCI9018.dll" Alias "p9018_axis_incr_move" (ByVal axis As Integer, ByVal incr As Integer) As Integer
    Public Declare Function p9018_axis_abs_move Lib "PCI9018.dll" Alias "p9018_axis_abs_move" (ByVal axis As Integer, ByVal pos As Integer) As Integer
    Public Declare Function p9018_axis_home Lib "PCI9018.dll" Alias "p9018_axis_home" (ByVal axis As Integer, ByVal vel As Double, ByVal use_index As Integer) As Integer
    Public Declare Function p9018_axis_abort Lib "PCI9018.dll" Alias "p9018_axis_abort" (ByVal axis As Integer) As Integer
    Public Declare Function p9018_axis_set_cmd_pos Lib "PCI9018.dll" Alias "p9018_axis_set_cmd_pos" (ByVal axis As Integer, ByVal pos As Integer) As Integer
    Public Declare Function p9018_axis_set_act_pos Lib "PCI9018.dll" Alias "p9018_axis_set_act_pos" (ByVal axis As Integer, ByVal pos As Integer) As Integer
    Public Declare Function p9018_axis_set_servo_on Lib "PCI9018.dll" Alias "p9018_axis_set_servo_on" (ByVal axis As Integer, ByVal servo_on As Integer) As Integer
    ''' <summary>
    ''' The five Doubles are matched by position alone, so swapping any two arguments silently
    ''' changes the profile the DLL receives.
    ''' </summary>
    Public Declare Function p9018_axis_set_profile Lib "PCI9018.dll" Alias "p9018_axis_set_profile" (ByVal axis As Integer, ByVal min_vel As Double, ByVal max_vel As Double, ByVal accel As Double, ByVal decel As Double, ByVal jerk As Double) As Integer
    Public Declare Function p9018_axis_set_parameter Lib "PCI9018.dll" Alias "p9018_axis_set_parameter" (ByVal axis As Integer, ByVal param_num As Integer, ByVal value As Integer) As Integer
    ''' <summary>
    ''' The caller's MOT_AXIS_STAT is passed by reference, so the DLL writes into that same
    ''' variable.
    ''' </summary>
    Public Declare Function p9018_axis_get_status Lib "PCI9018.dll" Alias "p9018_axis_get_status" (ByVal axis As Integer, ByRef pStat As MOT_AXIS_STAT) As Integer

    ''' <summary>
    ''' The compare and I/O functions are addressed by card_no plus index, not by the axis number
    ''' used above.
    ''' </summary>
    Public Declare Function p9018_cmp_enable Lib "PCI9018.dll" Alias "p9018_cmp_enable" (ByVal card_no As Integer, ByVal index As Integer, ByVal enable As Integer, ByVal active_level As Integer, ByVal ref_source As Integer, ByVal length As Integer) As Integer
    Public Declare Function p9018_cmp_set_ref Lib "PCI9018.dll" Alias "p9018_cmp_set_ref" (ByVal card_no As Integer, ByVal index As Integer, ByVal pos As Integer) As Integer
    Public Declare Function p9018_cmp_get_status Lib "PCI9018.dll" Alias "p9018_cmp_get_status" (ByVal card_no As Integer, ByVal index As Integer, ByRef pStatus As MOT_CMP_STAT) As Integer

    Public Declare Function p9018_motion_set_dout Lib "PCI9018.dll" Alias "p9018_motion_set_dout" (ByVal card_no As Integer, ByVal index As Integer, ByVal value As Integer) As Integer
    ''' <summary>
    ''' The _ex variants move a whole 32-bit word as UInt32, so setting the top bit does not make
    ''' the value negative.
    ''' </summary>
    Public Declare Function p9018_motion_set_dout_ex Lib "PCI9018.dll" Alias "p9018_motion_set_dout_ex" (ByVal card_no As Integer, ByVal value As UInt32) As Integer

    Public Declare Function p9018_motion_get_dout Lib "PCI9018.dll" Alias "p9018_motion_get_dout" (ByVal card_no As Integer, ByVal index As Integer, ByRef pValue As Integer) As Integer
    Public Declare Function p9018_motion_get_dout_ex Lib "PCI9018.dll" Alias "p9018_motion_get_dout_ex" (ByVal card_no As Integer, ByRef pValue As UInt32) As Integer

    Public Declare Function p9018_motion_get_din Lib "PCI9018.dll" Alias "p9018_motion_get_din" (ByVal card_no As Integer, ByVal index As Integer, ByRef value As Integer) As Integer
    Public Declare Function p9018_motion_get_din_ex Lib "PCI9018.dll" Alias "p9018_motion_get_din_ex" (ByVal card_no As Integer, ByRef value As UInt32) As Integer

    ''' <summary>
    ''' Only a pointer to buff's first element reaches the DLL, so the element count travels
    ''' separately in cnt.
    ''' </summary>
    Public Declare Function p9018_motion_get_info Lib "PCI9018.dll" Alias "p9018_motion_get_info" (ByVal card_no As Integer, ByVal buff() As UInt32, ByVal cnt As Integer) As Integer

End Module
