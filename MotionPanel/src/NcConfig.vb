''' <summary>
''' Holds motion settings in public arrays: per axis, per card, and per six-axis module. The
''' per-axis and per-module values persist to PCI9016.ini, located beside the running assembly,
''' through the Win32 private-profile API. Load sets iniFilePath, so it must run before GetINI,
''' SetINI or Save. Load resets the compare settings for every card to fixed defaults, because these
''' are never read from the file. It then reads each of the 96 axes from section AXIS_n, using
''' defaults for missing keys. Save writes the same per-axis keys back and does not write the
''' per-card compare values.
''' </summary>
Module NcConfig
    Private Const MAX_AXIS As Integer = 96
    Private Const MAX_CARD As Integer = 16
    ''' <summary>
    ''' With 96 axes and 6 per module there are 96 \ 6 = 16 modules.
    ''' </summary>
    Private Const AXES_IN_DEV As Integer = 6    ' 每个模块上的轴数目

    Private iniFilePath As String   ' ini文件路径

    ' 卡参数
    Public AxisOutputMode(MAX_AXIS - 1) As Integer
    Public AxisOutputDirInv(MAX_AXIS - 1) As Integer
    Public AxisInputMode(MAX_AXIS - 1) As Integer
    Public AxisInputDirInv(MAX_AXIS - 1) As Integer
    Public AxisPelEnable(MAX_AXIS - 1) As Integer
    Public AxisPelType(MAX_AXIS - 1) As Integer
    Public AxisNelEnable(MAX_AXIS - 1) As Integer
    Public AxisNelType(MAX_AXIS - 1) As Integer
    Public AxisFaultEnable(MAX_AXIS - 1) As Integer
    Public AxisFaultType(MAX_AXIS - 1) As Integer
    Public AxisHomeSwType(MAX_AXIS - 1) As Integer
    Public AxisHomeMode(MAX_AXIS - 1) As Integer
    Public AxisIndexPolarity(MAX_AXIS - 1) As Integer

    Public AxisMinVel(MAX_AXIS - 1) As Double
    Public AxisMaxVel(MAX_AXIS - 1) As Double
    Public AxisProfileJerk(MAX_AXIS - 1) As Double
    Public AxisAccel(MAX_AXIS - 1) As Double
    Public AxisDecel(MAX_AXIS - 1) As Double
    Public AxisServoON(MAX_AXIS - 1) As Integer

    Public CmpEnable(MAX_CARD - 1) As Integer
    Public CmpRefSource(MAX_CARD - 1) As Integer
    Public CmpOutLength(MAX_CARD - 1) As Integer
    Public CmpOutActiveLevel(MAX_CARD - 1) As Integer
    ''' <summary>
    ''' The bound is 96 \ 6 - 1 = 15, giving 16 entries, one per module, indexed by axis \ 6.
    ''' </summary>
    Public CmpOutSel(MAX_AXIS \ AXES_IN_DEV - 1) As Integer


    ''' <summary>
    ''' The ANSI entry point copies at most nSize characters, including a terminating null, into the
    ''' preallocated string passed as lpReturnedString.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" _
        (ByVal lpApplicationName As String, _
         ByVal lpKeyName As String, _
         ByVal lpDefault As String, _
         ByVal lpReturnedString As String, _
         ByVal nSize As Integer, _
         ByVal lpFileName As String) As Integer

    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" _
        (ByVal lpApplicationName As String, _
         ByVal lpKeyName As String, _
         ByVal lpString As String, _
         ByVal lpFileName As String) As Integer

    ' 从ini文件读取段字符串（最大字符串长度为256）
    Public Function GetINI(ByVal Section As String, _
                           ByVal AppName As String, _
                           Optional ByVal lpDefault As String = "") As String

        Dim strBuffer As String = ""
        ' Padding to 256 spaces creates the buffer the API fills, so a value longer than 255
        ' characters comes back truncated.
        strBuffer = LSet(strBuffer, 256)

        GetPrivateProfileString(Section, _
                                AppName, _
                                lpDefault, _
                                strBuffer, _
                                Len(strBuffer), _
                                iniFilePath)

        ' The value is the text before the first null character. For example, a buffer holding
        ' "1000.0", a null and padding returns "1000.0".
        Return Left(strBuffer, InStr(strBuffer, Chr(0)) - 1)
    End Function

    ' 把字符串写入到ini文件中指定的段
    Public Function SetINI(ByVal Section As String, _
                           ByVal AppName As String, _
                           ByVal lpString As String) As Boolean
        ' False comes back only when the call throws; the API's integer result is not inspected.
        Try
            WritePrivateProfileString(Section, _
                                      AppName, _
                                      lpString, _
                                      iniFilePath)
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    ' 加载ini文件
    Public Sub Load()
        Dim nAxis As Integer
        Dim nCard As Integer
        Dim strSection As String

        ' The file sits in the directory of the executing assembly's module, whatever the current
        ' working directory is.
        iniFilePath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.ManifestModule.FullyQualifiedName) & _
            System.IO.Path.DirectorySeparatorChar.ToString & "PCI9016.ini"

        ' Compare settings are reset here on every Load to disabled, level 1, length 100000 and
        ' source 0, discarding values set from the compare form.
        For nCard = 0 To (MAX_CARD - 1)
            CmpEnable(nCard) = 0
            CmpOutActiveLevel(nCard) = 1
            CmpOutLength(nCard) = 100000
            CmpRefSource(nCard) = 0
        Next

        For nAxis = 0 To (MAX_AXIS - 1)
            strSection = "AXIS_" & nAxis.ToString
            ' A missing key yields its default string. A present but non-numeric value makes CInt
            ' throw and aborts the rest of Load.
            AxisOutputMode(nAxis) = CInt(GetINI(strSection, "OUTPUT_MODE", "0"))
            AxisOutputDirInv(nAxis) = CInt(GetINI(strSection, "OUTPUT_DIR_INV", "0"))
            AxisInputMode(nAxis) = CInt(GetINI(strSection, "INPUT_MODE", "1"))
            AxisInputDirInv(nAxis) = CInt(GetINI(strSection, "INPUT_DIR_INV", "0"))
            AxisPelEnable(nAxis) = CInt(GetINI(strSection, "POS_HARD_LIMIT_ENABLE", "1"))
            AxisPelType(nAxis) = CInt(GetINI(strSection, "POS_HARD_LIMIT_TYPE", "0"))
            AxisNelEnable(nAxis) = CInt(GetINI(strSection, "NEG_HARD_LIMIT_ENABLE", "1"))
            AxisFaultEnable(nAxis) = CInt(GetINI(strSection, "AMP_FAULT_ENABLE", "1"))
            AxisFaultType(nAxis) = CInt(GetINI(strSection, "AMP_FAULT_TYPE", "0"))
            AxisHomeSwType(nAxis) = CInt(GetINI(strSection, "HOME_SWITCH_TYPE", "0"))
            ' The USE_INDEX key is stored in AxisHomeMode.
            AxisHomeMode(nAxis) = CInt(GetINI(strSection, "USE_INDEX", "0"))
            AxisIndexPolarity(nAxis) = CInt(GetINI(strSection, "INDEX_POLARITY", "1"))

            ' CDbl parses with the current culture, matching the culture-formatted "f3" text that
            ' Save writes, such as "250000.000".
            AxisProfileJerk(nAxis) = CDbl(GetINI(strSection, "JERK", "500000000.0"))
            AxisMinVel(nAxis) = CDbl(GetINI(strSection, "MIN_VEL", "1000.0"))
            AxisMaxVel(nAxis) = CDbl(GetINI(strSection, "MAX_VEL", "250000.0"))
            AxisAccel(nAxis) = CDbl(GetINI(strSection, "ACCELERATION", "500000.0"))
            AxisDecel(nAxis) = CDbl(GetINI(strSection, "DECELERATION", "500000.0"))

            ' Servo state always starts off and has no key in the file.
            AxisServoON(nAxis) = 0
            ' Only axes 0, 6, 12 through 90 carry CMP_OUT_SEL. For example, axis 12 fills
            ' CmpOutSel(12 \ 6) = CmpOutSel(2), defaulting to 8.
            If 0 = nAxis Mod AXES_IN_DEV Then
                CmpOutSel(nAxis \ AXES_IN_DEV) = CInt(GetINI(strSection, "CMP_OUT_SEL", "8"))
            End If

        Next
    End Sub

    ' 保存ini文件
    Public Sub Save()
        Dim nAxis As Integer
        Dim strSection As String

        ' Every axis section is rewritten on each Save, even for axes whose values did not change.
        For nAxis = 0 To (MAX_AXIS - 1)
            strSection = "AXIS_" & nAxis.ToString
            SetINI(strSection, "OUTPUT_MODE", AxisOutputMode(nAxis).ToString)
            SetINI(strSection, "OUTPUT_DIR_INV", AxisOutputDirInv(nAxis).ToString)
            SetINI(strSection, "INPUT_MODE", AxisInputMode(nAxis).ToString)
            SetINI(strSection, "INPUT_DIR_INV", AxisInputDirInv(nAxis).ToString)
            SetINI(strSection, "POS_HARD_LIMIT_ENABLE", AxisPelEnable(nAxis).ToString)
            SetINI(strSection, "POS_HARD_LIMIT_TYPE", AxisPelType(nAxis).ToString)
            SetINI(strSection, "NEG_HARD_LIMIT_ENABLE", AxisNelEnable(nAxis).ToString)
            SetINI(strSection, "AMP_FAULT_ENABLE", AxisFaultEnable(nAxis).ToString)
            SetINI(strSection, "AMP_FAULT_TYPE", AxisFaultType(nAxis).ToString)
            SetINI(strSection, "HOME_SWITCH_TYPE", AxisHomeSwType(nAxis).ToString)
            SetINI(strSection, "USE_INDEX", AxisHomeMode(nAxis).ToString)
            SetINI(strSection, "INDEX_POLARITY", AxisIndexPolarity(nAxis).ToString)

            ' Three decimals are kept, so 500000000 is written as "500000000.000".
            SetINI(strSection, "JERK", AxisProfileJerk(nAxis).ToString("f3"))
            SetINI(strSection, "MIN_VEL", AxisMinVel(nAxis).ToString("f3"))
            SetINI(strSection, "MAX_VEL", AxisMaxVel(nAxis).ToString("f3"))
            SetINI(strSection, "ACCELERATION", AxisAccel(nAxis).ToString("f3"))
            SetINI(strSection, "DECELERATION", AxisDecel(nAxis).ToString("f3"))

            ' This mirrors Load, writing each module's value into the section of its first axis.
            If 0 = (nAxis Mod AXES_IN_DEV) Then
                SetINI(strSection, "CMP_OUT_SEL", CmpOutSel(nAxis \ AXES_IN_DEV).ToString)
            End If
        Next
    End Sub

End Module
