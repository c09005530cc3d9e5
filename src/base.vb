' Holds process-wide state for a Modbus serial tool: the selected device and subdevice, user
' rights, the shared master object, request and timer bookkeeping, and firmware version texts.
' InitMBVariables puts the request tracker, both timer control records, the wait timer, tool state
' and CRC error tracking back to their starting values. The structures and enumerations below
' define the shapes and codes these fields hold. Since all of it is Public in a Module, any part
' of the program can read or change these values directly.
Imports Modbus.Device

Module base

    Public g_device As T_DEVICE
    Public g_subdevice As T_SUBDEVICE
    Public g_by_URights As T_USERRIGHTS
    Public g_b_UFind As Boolean

    ''' <summary>
    ''' Version texts per firmware line and subdevice kind; the 1.0 to 1.2 entries for FC and EC all
    ''' share one string, so matching on text alone cannot tell those apart.
    ''' </summary>
    Public Const versionText_1_0_xx_FC As String = "Version0"
    Public Const versionText_1_1_xx_FC As String = "Version0"
    Public Const versionText_1_2_xx_FC As String = "Version0"
    Public Const versionText_1_3_xx_FC As String = "Version_0103_00"
    Public Const versionText_1_4_xx_FC As String = "Version_0104_00"
    Public Const versionText_1_5_xx_FC As String = "Version_0105_00"
    Public Const versionText_1_6_xx_FC As String = "Version_0106_00"
    Public Const versionText_1_0_xx_EC As String = "Version0"
    Public Const versionText_1_1_xx_EC As String = "Version0"
    Public Const versionText_1_2_xx_EC As String = "Version0"
    Public Const versionText_1_3_xx_EC As String = "Version_0103_01"
    Public Const versionText_1_4_xx_EC As String = "Version_0104_01"
    Public Const versionText_1_5_xx_EC As String = "Version_0105_01"
    Public Const versionText_1_6_xx_EC As String = "Version_0106_01"
    Public Const versionText_1_4_xx_HC As String = "Version_0104_02"
    Public Const versionText_1_5_xx_HC As String = "Version_0105_02"
    Public Const versionText_1_6_xx_HC As String = "Version_0106_02"
    Public Const versionText_1_5_xx_3AO As String = "Version_0105_04"
    Public Const versionText_1_6_xx_3AO As String = "Version_0106_04"
    Public Const versionText_1_6_xx_HC_3AO As String = "Version_0106_05"

    Public master As IModbusSerialMaster

    Public Const MAX_TIMEOUT As Integer = 50
    Public Const MAX_TELEGRAM_SIZE As Integer = 26
    Public Const MAX_REPEAT As Integer = 5
    Public Const WAIT_INTERVALL As Integer = 35
    Public Const POLL_INTERVALL As Integer = 55
    Public Const USE_ACTUATOR As Boolean = False

    Public g_lastReq As LAST_MSG
    Public g_cntrlTmPoll As TM_CNTRL
    Public g_cntrlTmWriteValues As TM_CNTRL
    Public g_waitTimer As Integer
    Public g_intLanguageLCID As Integer = 0
    ''' <summary>
    ''' Starts at the lowest enumeration value until another version is assigned.
    ''' </summary>
    Public g_swVersion As T_SW_VERSIONS = T_SW_VERSIONS.VERSION_1_0_12
    Public workingDirectory As String = My.Application.Info.DirectoryPath
    Public g_slaveId As Byte = 1
    Public g_startAddress As UShort = 2
    Public g_state As T_TOOLSTATE = T_TOOLSTATE.OFFLINE
    Public g_crcError As Integer = 0
    Public g_crcErrorFlag As Boolean = False

    ''' <summary>
    ''' Only the read address and read count of g_lastReq are cleared; nextAddrToWrite and
    ''' cntRegsToWrite keep whatever they held before.
    ''' </summary>
    Public Sub InitMBVariables()
        ' Initialize Modbus specific variables
        g_lastReq.cntRegsToRead = 0
        g_lastReq.nextAddrToRead = 0
        ' With REQ_IDLE set, no request is treated as pending.
        g_lastReq.sendState = T_STATE.REQ_IDLE

        g_cntrlTmPoll.errorCntr = 0
        g_cntrlTmPoll.repeated = 0
        g_cntrlTmPoll.flgPoll = False
        g_cntrlTmWriteValues.errorCntr = 0
        g_cntrlTmWriteValues.repeated = 0
        g_cntrlTmWriteValues.flgPoll = False
        g_waitTimer = 0

        ' Calling this while connected drops the tool back to OFFLINE and clears the CRC error
        ' count and flag.
        g_state = T_TOOLSTATE.OFFLINE
        g_crcError = 0
        g_crcErrorFlag = False
    End Sub

    ''' <summary>
    ''' Records the request kind in progress plus the next register address and register count for
    ''' reading and for writing.
    ''' </summary>
    Public Structure LAST_MSG
        Public sendState As T_STATE
        Public nextAddrToRead As Integer
        Public cntRegsToRead As Integer
        Public nextAddrToWrite As Integer
        Public cntRegsToWrite As Integer
    End Structure

    ''' <summary>
    ''' One record per timed activity, holding its error count, repeat count and poll flag.
    ''' </summary>
    Public Structure TM_CNTRL
        Public errorCntr As Integer
        Public repeated As Integer
        Public flgPoll As Boolean
    End Structure

    Public Enum T_DEVICE
        DEVICE_MODBUS = 0
        DEVICE_3DI = 1
    End Enum

    Public Enum T_REGISTER_ENUM
        CONFIGREGS = 0
        MESSAGES = 1
        CONFIGCOILS = 2
        HOLDINGREGS = 3
        INPUTREGS = 4
        COILS = 5
    End Enum

    ''' <summary>
    ''' REQ_IDLE is 256, outside the 0 to 10 range of request codes, so it never equals a real
    ''' request.
    ''' </summary>
    Public Enum T_STATE
        REQ_READ_CONFIG_REGS = 0
        REQ_READ_MSG_REGS = 1
        REQ_READ_HOLDING_REGS = 2
        REQ_READ_INPUT_REGS = 3
        REQ_READ_CONFIG_COILS = 4
        REQ_READ_COILS = 5
        REQ_WRITE_CONFIG_REGS = 6
        REQ_WRITE_MSG_REGS = 7
        REQ_WRITE_HOLDING_REGS = 8
        REQ_WRITE_CONFIG_COILS = 9
        REQ_WRITE_COILS = 10
        REQ_IDLE = 256
    End Enum

    ''' <summary>
    ''' The values skip 3, so converting 3 to this type gives no named member.
    ''' </summary>
    Public Enum T_SUBDEVICE
        THREE_STAGES_FANCOIL = 0
        EC_FANCOIL = 1
        HC_6WV = 2
        JOY_3AO = 4
        HC_3AO_6WV = 5
        JOY_3AO_4AI_HKE = 6
    End Enum

    ''' <summary>
    ''' Values rise with each release, so comparing two members numerically follows release order.
    ''' </summary>
    Public Enum T_SW_VERSIONS
        VERSION_1_0_12 = 0
        VERSION_1_0_14 = 1
        VERSION_1_1_x = 2
        VERSION_1_2_x = 3
        VERSION_1_3_x = 4
        VERSION_1_4_x = 5
        VERSION_1_5_x = 6
        VERSION_1_6_x = 7
    End Enum

    Public Enum T_TOOLSTATE
        OFFLINE = 0
        ONLINE = 1
        POLL = 2
    End Enum

    Public Enum T_USERRIGHTS
        VIEW = 0
        LIMITED = 1
        ADMIN = 2
    End Enum

End Module
