' Holds the form's per-axis and digital I/O state arrays and its disposal logic; the arrays are
' sized once, when the form is built, from the count fields above them.
Option Explicit On 

Imports System.Runtime.InteropServices
Imports System.Diagnostics
Imports System

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public g_AppVersionStr As String = "0x0106" ' This is the version of this program

    Public MOT_AXIS_MAX As Integer = 64
    Public MOT_MAX_DIO As Integer = 16
    Public AXES_PER_DEV As Integer = 6

    ''' <summary>
    ''' Initializers run in declaration order, so MOT_MAX_DIO is already 16 here and the bound 15
    ''' gives 16 elements; changing the count later does not resize.
    ''' </summary>
    Private m_din(MOT_MAX_DIO - 1) As Integer
    Private m_dout(MOT_MAX_DIO - 1) As Integer

    ''' <summary>
    ''' A bound of MOT_AXIS_MAX - 1 = 63 gives 64 slots, indexed 0 to 63, one per axis.
    ''' </summary>
    Private m_AxisJogPos1(MOT_AXIS_MAX - 1) As Integer
    Private m_AxisJogPos2(MOT_AXIS_MAX - 1) As Integer

    Private m_AxisRepeatMove(MOT_AXIS_MAX - 1) As Boolean

    Private m_cardIds(15) As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base disposal run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
