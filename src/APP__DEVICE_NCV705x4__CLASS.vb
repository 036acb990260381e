''' <summary>
''' Describes a stepper-driver IC reached over SPI and builds the 16-bit frames used to read and
''' write its 8-bit registers. NCV705x4_INTERFACE ties the SPI chain IDs to a memory map that holds
''' one structure per register, indexed 0 to 17. Each register structure pairs fixed addressing and
''' bit masks with a raw REG_Val and decoded field values, so code reads REG_Val and then splits it
''' with the masks. The frame builders take the register's REG_ADDR, not its REG_IDX, and these
''' differ for bank-1 registers. The enums and threshold tables turn 4-bit field codes into
''' milliamps or volts.
''' </summary>
Public Class APP__DEVICE_NCV705x4__CLASS

    ''' <summary>
    ''' The field holds a structure, which is a value type, so assigning it to a local makes a copy;
    ''' write register values through this field itself so the change stays in the class instance.
    ''' </summary>
    Public NCV705x4_INTERFACE As NCV705x4_INTERFACE_TYPE

    ''' <summary>
    ''' Keeps only the low 8 bits of the address and moves them to bits 15..8, leaving the low byte
    ''' zero. For example, address 9 gives 9 * 256 = 2304 (&amp;H0900), and address 30 gives
    ''' &amp;H1E00. The power operator yields a Double, so CInt turns it back into an integer; the
    ''' largest result is 255 * 256 = 65280, which fits.
    ''' </summary>
    Function NCV705x4_READ_REG_Format_Frame_16bit(ByVal REG_Addr As Integer) As Integer
        Dim frame As Integer = REG_Addr And &HFF
        frame = CInt(frame * 2 ^ 8)
        Return frame
    End Function

    ''' <summary>
    ''' Shifts the address left by 12 bits rather than the 8 used for reads, and puts the data byte
    ''' in bits 7..0. Bits 11..8 stay zero because the data is masked to 8 bits first. For example,
    ''' address 2 with data &amp;H5A gives 2 * 4096 + &amp;H5A = &amp;H205A.
    ''' </summary>
    Function NCV705x4_WRITE_REG_Format_Frame_16bit(ByVal REG_Addr As Integer, ByVal REG_Data As Integer) As Integer
        Dim frame As Integer = REG_Addr And &HFF
        frame = CInt(frame * 2 ^ 12)
        ' Masking the data first stops a value above 255 from carrying into the address bits; 511,
        ' for instance, adds only 255.
        REG_Data = REG_Data And &HFF
        frame = frame + REG_Data
        frame = Module_VB_GEN_FUNCTIONS.CInteger(frame)
        Return frame
    End Function

    '-------ENUM SPECIFIC FOR OPERATION WITH NCV70514 ----------
    Enum NCV70514_IHOLD_mA__TYPE
        ''' <summary>
        ''' The enum value is the current in mA and the two-digit IDX in the name is the 4-bit field
        ''' code, 0 to 15. Hold index 0 means 0 mA, and each later step is about 19% above the one
        ''' before (100, 119, 141).
        ''' </summary>
        NCV70514_IHOLD_IDX_00_mA = 0
        NCV70514_IHOLD_IDX_01_mA = 59
        NCV70514_IHOLD_IDX_02_mA = 71
        NCV70514_IHOLD_IDX_03_mA = 84
        NCV70514_IHOLD_IDX_04_mA = 100
        NCV70514_IHOLD_IDX_05_mA = 119
        NCV70514_IHOLD_IDX_06_mA = 141
        NCV70514_IHOLD_IDX_07_mA = 168
        NCV70514_IHOLD_IDX_08_mA = 200
        NCV70514_IHOLD_IDX_09_mA = 238
        NCV70514_IHOLD_IDX_10_mA = 283
        NCV70514_IHOLD_IDX_11_mA = 336
        NCV70514_IHOLD_IDX_12_mA = 400
        NCV70514_IHOLD_IDX_13_mA = 476
        NCV70514_IHOLD_IDX_14_mA = 566
        NCV70514_IHOLD_IDX_15_mA = 673
    End Enum

    ''' <summary>
    ''' Each run value is one place lower than the matching hold value: run index n equals hold
    ''' index n + 1 (run 00 = hold 01 = 59 mA). That leaves run index 15 with 800 mA, which has no
    ''' hold equivalent.
    ''' </summary>
    Enum NCV70514_IRUN_mA__TYPE
        NCV70514_IRUN_IDX_00_mA = 59
        NCV70514_IRUN_IDX_01_mA = 71
        NCV70514_IRUN_IDX_02_mA = 84
        NCV70514_IRUN_IDX_03_mA = 100
        NCV70514_IRUN_IDX_04_mA = 119
        NCV70514_IRUN_IDX_05_mA = 141
        NCV70514_IRUN_IDX_06_mA = 168
        NCV70514_IRUN_IDX_07_mA = 200
        NCV70514_IRUN_IDX_08_mA = 238
        NCV70514_IRUN_IDX_09_mA = 283
        NCV70514_IRUN_IDX_10_mA = 336
        NCV70514_IRUN_IDX_11_mA = 400
        NCV70514_IRUN_IDX_12_mA = 476
        NCV70514_IRUN_IDX_13_mA = 566
        NCV70514_IRUN_IDX_14_mA = 673
        NCV70514_IRUN_IDX_15_mA = 800
    End Enum

    '-------ENUM SPECIFIC FOR OPERATION WITH NCV70524 ----------
    Enum NCV70524_IHOLD_mA__TYPE
        ''' <summary>
        ''' The second IC variant uses the same member names as the first pair, so only the enum
        ''' type tells them apart; an unqualified member name can silently pick the wrong table.
        ''' </summary>
        NCV70514_IHOLD_IDX_00_mA = 0
        NCV70514_IHOLD_IDX_01_mA = 96
        NCV70514_IHOLD_IDX_02_mA = 115
        NCV70514_IHOLD_IDX_03_mA = 137
        NCV70514_IHOLD_IDX_04_mA = 163
        NCV70514_IHOLD_IDX_05_mA = 193
        NCV70514_IHOLD_IDX_06_mA = 229
        NCV70514_IHOLD_IDX_07_mA = 273
        NCV70514_IHOLD_IDX_08_mA = 325
        NCV70514_IHOLD_IDX_09_mA = 387
        NCV70514_IHOLD_IDX_10_mA = 460
        NCV70514_IHOLD_IDX_11_mA = 546
        NCV70514_IHOLD_IDX_12_mA = 650
        NCV70514_IHOLD_IDX_13_mA = 774
        NCV70514_IHOLD_IDX_14_mA = 920
        NCV70514_IHOLD_IDX_15_mA = 1094
    End Enum

    ''' <summary>
    ''' This follows the same one-place offset as the first pair: run index 14 and hold index 15 are
    ''' both 1094 mA, and run index 15 adds 1300 mA.
    ''' </summary>
    Enum NCV70524_IRUN_mA__TYPE
        NCV70514_IRUN_IDX_00_mA = 96
        NCV70514_IRUN_IDX_01_mA = 115
        NCV70514_IRUN_IDX_02_mA = 137
        NCV70514_IRUN_IDX_03_mA = 163
        NCV70514_IRUN_IDX_04_mA = 193
        NCV70514_IRUN_IDX_05_mA = 229
        NCV70514_IRUN_IDX_06_mA = 273
        NCV70514_IRUN_IDX_07_mA = 325
        NCV70514_IRUN_IDX_08_mA = 387
        NCV70514_IRUN_IDX_09_mA = 460
        NCV70514_IRUN_IDX_10_mA = 546
        NCV70514_IRUN_IDX_11_mA = 650
        NCV70514_IRUN_IDX_12_mA = 774
        NCV70514_IRUN_IDX_13_mA = 920
        NCV70514_IRUN_IDX_14_mA = 1094
        NCV70514_IRUN_IDX_15_mA = 1300
    End Enum

    'NCV705x4 interfaces
    Structure NCV705x4_INTERFACE_TYPE
        'generic info
        Const device_name_expected As String = "NCV705x4" 'to be briefly rechecked against the *.xml description - otherwise there is major problem (mostly not cleared/mapped instance which refers to different physical device)
        Const ver_expected As String = "N1A" 'to be briefly rechecked against the *.xml description - otherwise there is major problem (mostly not cleared/mapped instance which refers to different physical device)
        'SPI configuration
        Dim DeviceMaxID As Byte 'maximum device id connected to the SPI/Daisy Chain
        Dim SPI_DaisyChainID As Byte 'expected ID of the device IC_driver_row1_col3_id_0
        Dim SPI_StarChainID As Byte 'expected ID of the device IC_driver_row1_col3_id_0
        ''' <summary>
        ''' As a Const, this is shared by every instance and can't be set per device. The status
        ''' registers that define bitmask_PARITY carry that flag in bit 7.
        ''' </summary>
        Const SPI_Status_ParityBit_ODD As Boolean = False
        'memory map
        Dim MEMORY_MAP As NCV705x4_MEMORY_MAP_R01__TYPE
    End Structure

    'MEMORY MAPS FOR DIFFERENT IC REVISIONS
    Structure NCV705x4_MEMORY_MAP_R01__TYPE
        ''' <summary>
        ''' Members follow REG_IDX order, 0 to 17. REG_IDX equals REG_ADDR in bank 0, but the last
        ''' two entries sit in bank 1 at addresses 30 and 31.
        ''' </summary>
        Dim SPI_REG_00__NOP As NCV705x4_SPI_REG_00__NOP__TYPE
        Dim SPI_REG_01__CTRL_DIR_MOT_STALL As NCV705x4_SPI_REG_01__CTRL_DIR_MOT_STALL__TYPE
        Dim SPI_REG_02__CTRL_CURSET As NCV705x4_SPI_REG_02__CTRL_CURSET__TYPE
        Dim SPI_REG_03__CTRL_ENHBEMF_EMC_SM As NCV705x4_SPI_REG_03__CTRL_ENHBEMF_EMC_SM__TYPE
        Dim SPI_REG_04__CTRL_STTO As NCV705x4_SPI_REG_04__CTRL_STTO__TYPE
        Dim SPI_REG_05__CTRL_SPEED_THRS As NCV705x4_SPI_REG_05__CTRL_SPEED_THRS__TYPE
        Dim SPI_REG_06__CTRL_UNDERVOLTAGES As NCV705x4_SPI_REG_06__CTRL_UNDERVOLTAGES__TYPE
        Dim SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT As NCV705x4_SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT__TYPE
        Dim SPI_REG_08__STATUS_GENERAL_ERRORS As NCV705x4_SPI_REG_08__STATUS_GENERAL_ERRORS__TYPE
        Dim SPI_REG_09__STATUS_INTERRUPTS As NCV705x4_SPI_REG_09__STATUS_INTERRUPTS__TYPE
        Dim SPI_REG_10__STATUS_MICRO_STEP_POSITION As NCV705x4_SPI_REG_10__STATUS_MICRO_STEP_POSITION__TYPE
        Dim SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE As NCV705x4_SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE__TYPE
        Dim SPI_REG_12__STATUS_SPEED As NCV705x4_SPI_REG_12__STATUS_SPEED__TYPE
        Dim SPI_REG_13__STATUS_STEPLOSS As NCV705x4_SPI_REG_13__STATUS_STEPLOSS__TYPE
        Dim SPI_REG_14__STATUS_PWM_X As NCV705x4_SPI_REG_14__STATUS_PWM_X__TYPE
        Dim SPI_REG_15__STATUS_PWM_Y As NCV705x4_SPI_REG_15__STATUS_PWM_Y__TYPE
        Dim SPI_REG_16__STATUS_OPEN_SHORTS_X As NCV705x4_SPI_REG_16__STATUS_OPEN_SHORTS_X__TYPE
        Dim SPI_REG_17__STATUS_OPEN_SHORTS_Y As NCV705x4_SPI_REG_17__STATUS_OPEN_SHORTS_Y__TYPE

    End Structure

    'OTHER SPECIFIC MEMORY MAP
    Structure NCV705x4_SPI_REG_00__NOP__TYPE
        'IDX & ADDRESIng
        Const REG_IDX = 0
        ''' <summary>
        ''' Every register structure repeats this pattern: REG_IDX is its place in the memory map,
        ''' REG_ADDR is the value passed to the frame builders, and REG_BANK is the bank that holds
        ''' the address.
        ''' </summary>
        Const REG_ADDR = 0
        Const REG_BANK = 0
        Const REG_NAME As String = "NOP"
        'values
        Dim DATA As Integer
    End Structure
    ''' <summary>
    ''' REG_mask &amp;HFF matches the 8-bit masking in both frame builders, so a value kept within
    ''' the mask survives framing unchanged.
    ''' </summary>
    Structure NCV705x4_SPI_REG_01__CTRL_DIR_MOT_STALL__TYPE
        'idx & address
        Const REG_IDX = 1
        Const REG_ADDR = 1
        Const REG_BANK = 0
        Const REG_NAME As String = "CTRL 01 (REG_01): DIR MOT STALL"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
        ''' <summary>
        ''' Bits 7 to 4 are single flags; test one with (REG_Val And mask) &lt;&gt; 0 and store the
        ''' result in the matching _BitVal.
        ''' </summary>
        Const bitmask_DIRP = &B10000000
        Const bitmask_RHBP = &B1000000
        Const bitmask_NXTP = &B100000
        Const bitmask_MOTEN = &B10000
        ''' <summary>
        ''' The field takes the low nibble, so no shift is needed and STTHR_FldVal ranges from 0 to
        ''' 15.
        ''' </summary>
        Const fldmask_STTHR = &HF
        'values
        Dim DIRP_BitVal As Boolean
        Dim RHBP_BitVal As Boolean
        Dim NXTP_BitVal As Boolean
        Dim MOTEN_BitVal As Boolean
        Dim STTHR_FldVal As Integer

    End Structure
    Structure NCV705x4_SPI_REG_02__CTRL_CURSET__TYPE
        'idx & address
        Const REG_IDX = 2
        Const REG_ADDR = 2
        Const REG_BANK = 0
        Const REG_NAME As String = "CTRL 02 (REG_02): CURSET"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
        ''' <summary>
        ''' IHOLD is in the high nibble and must be divided by 16 after masking, while IRUN is in
        ''' the low nibble. For example, &amp;H3A gives IHOLD 3 and IRUN 10, which in the first
        ''' variant's tables are 84 mA and 336 mA.
        ''' </summary>
        Const IHOLD_fld_mask = &HF0
        Const IRUN_fld_mask = &HF
        'values
        Dim IHOLD_FldVal As Integer
        Dim IRUN_FldVal As Integer

    End Structure
    Structure NCV705x4_SPI_REG_03__CTRL_ENHBEMF_EMC_SM__TYPE
        'idx & address
        Const REG_IDX = 3
        Const REG_ADDR = 3
        Const REG_BANK = 0
        Const REG_NAME As String = "CTRL 03 (REG_03): EMC - SM"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
        Const bitmask_ENHBEMF = &B10000000
        Const bitmask_DIAGEN = &B1000000
        ''' <summary>
        ''' Multi-bit fields need a shift after masking. For example, &amp;HB5 gives ENHBEMF 1,
        ''' DIAGEN 0, EMC (&amp;H30 / 16) = 3, SLP 0 and SM 5.
        ''' </summary>
        Const fldmask_EMC = &B110000 'bits 5&4
        Const bitmask_SLP = &B1000
        ''' <summary>
        ''' SM is three bits wide, so SM_FldVal ranges from 0 to 7.
        ''' </summary>
        Const fldmask_SM = &B111 'bits 2&1&0
        'values
        Dim ENHBEMF_BitVal As Boolean
        Dim DIAGEN_BitVal As Boolean
        Dim EMC_FldVal As Integer
        Dim MOTEN_BitVal As Boolean
        Dim SM_FldVal As Integer
    End Structure
    ''' <summary>
    ''' REG_04, REG_05 and REG_06 have no masks or decoded fields; all eight bits are kept in
    ''' REG_Val as a single value.
    ''' </summary>
    Structure NCV705x4_SPI_REG_04__CTRL_STTO__TYPE
        'idx & address
        Const REG_IDX = 4
        Const REG_ADDR = 4
        Const REG_BANK = 0
        Const REG_NAME As String = "CTRL 04 (REG_04): STALL TIMEOUT"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
    End Structure
    Structure NCV705x4_SPI_REG_05__CTRL_SPEED_THRS__TYPE
        'idx & address
        Const REG_IDX = 5
        Const REG_ADDR = 5
        Const REG_BANK = 0
        Const REG_NAME As String = "CTRL 05 (REG_05): SPEEDTHR"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
    End Structure
    Structure NCV705x4_SPI_REG_06__CTRL_UNDERVOLTAGES__TYPE
        'idx & address
        Const REG_IDX = 6
        Const REG_ADDR = 6
        Const REG_BANK = 0
        Const REG_NAME As String = "CTRL 06 (REG_06): UNDERVOLTAGES"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
    End Structure
    Structure NCV705x4_SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT__TYPE
        'idx & address
        Const REG_IDX = 7
        Const REG_ADDR = 7
        Const REG_BANK = 0
        Const REG_NAME As String = "CTRL 07 (REG_07): BANK - INTERRUPTS"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
        ''' <summary>
        ''' All eight bits are single flags with no multi-bit fields; BemfGainVal stores a decoded
        ''' value, not a register bit.
        ''' </summary>
        Const bitmask_AD4_BANKSEL = &B10000000
        Const bitmask_BEMFGAIN = &B1000000
        Const bitmask_BEMFResINT = &B100000
        Const bitmask_UV1IntEN = &B10000
        Const bitmask_UV2IntEN = &B1000
        Const bitmask_UV2MIntEN = &B100
        Const bitmask_UV3IntEN = &B10
        Const bitmask_UV3MIntEN = &B1
        'values
        Dim BemfGainVal As Single
    End Structure
    Structure NCV705x4_SPI_REG_08__STATUS_GENERAL_ERRORS__TYPE
        'idx & address
        Const REG_IDX = 8
        Const REG_ADDR = 8
        Const REG_BANK = 0
        Const REG_NAME As String = "STATUS 01 (REG_08): GENERAL ERRORS"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
        ''' <summary>
        ''' Each error bit stands alone, so several can be set at once; test each with its own mask
        ''' rather than comparing REG_Val for equality.
        ''' </summary>
        Const bitmask_PARITY = &B10000000
        Const bitmask_SPIERR = &B1000000
        Const bitmask_SHORT = &B100000
        Const bitmask_OPEN = &B10000
        Const bitmask_TSD = &B1000
        Const bitmask_TW = &B100
        Const bitmask_STALL = &B10
        Const bitmask_HR = &B1
    End Structure
    Structure NCV705x4_SPI_REG_09__STATUS_INTERRUPTS__TYPE
        'idx & address
        Const REG_IDX = 9
        Const REG_ADDR = 9
        Const REG_BANK = 0
        Const REG_NAME As String = "STATUS 02 (REG_09): INTERRUPTS"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
        ''' <summary>
        ''' This uses the same one-flag-per-bit layout as REG_08, with the parity flag also in bit
        ''' 7.
        ''' </summary>
        Const bitmask_PARITY = &B10000000
        Const bitmask_ORERR = &B1000000
        Const bitmask_BEMFRES = &B100000
        Const bitmask_UV1 = &B10000
        Const bitmask_UV2 = &B1000
        Const bitmask_UV2M = &B100
        Const bitmask_UV3 = &B10
        Const bitmask_UV3M = &B1
    End Structure
    Structure NCV705x4_SPI_REG_10__STATUS_MICRO_STEP_POSITION__TYPE
        'idx & address
        Const REG_IDX = 10
        Const REG_ADDR = 10
        Const REG_BANK = 0
        Const REG_NAME As String = "STATUS 03 (REG_10): MICRO STEP POSITION"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
        Const bitmask_PARITY = &B10000000
        ''' <summary>
        ''' The mask leaves out the parity bit. For example, &amp;HC5 gives parity set and an MSP of
        ''' &amp;H45, or 69, within 0 to 127.
        ''' </summary>
        Const fldmask_MSP = &B1111111  '7bit variable inside of the register field
        'values
        Dim MSP_FldVal As Integer
    End Structure
    Structure NCV705x4_SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE__TYPE
        'idx & address
        Const REG_IDX = 11
        Const REG_ADDR = 11
        Const REG_BANK = 0
        Const REG_NAME As String = "STATUS 04 (REG_11): BACK ELECTROMOTIVE FORCE"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
        Const bitmask_PARITY = &B10000000
        Const bitmask_BEMFCOIL_Y = &B1000000
        Const bitmask_BEMFSIGN_NEG = &B100000
        'values
        Dim BEMFCOIL_Y_BitVal As Boolean
        Dim BEMFSIGN_NEG_Y_BitVal As Boolean
        ''' <summary>
        ''' The 5-bit magnitude ranges from 0 to 31, with coil and sign as separate flags. For
        ''' example, &amp;H6D gives parity 0, coil Y 1, sign negative 1 and BEMF 13.
        ''' </summary>
        Const fldmask_BEMF = &B11111 '5bits of the register filed
        'values
        Dim BEMF_FldVal As Integer '5bit values from register
        Dim BEMF_FldVal_REAL_V As Single 'real voltage value based on register setting
    End Structure
    ''' <summary>
    ''' REG_12 and REG_13 are raw status bytes with no decoded fields.
    ''' </summary>
    Structure NCV705x4_SPI_REG_12__STATUS_SPEED__TYPE
        'idx & address
        Const REG_IDX = 12
        Const REG_ADDR = 12
        Const REG_BANK = 0
        Const REG_NAME As String = "STATUS 05 (REG_12): SPEED"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
    End Structure
    Structure NCV705x4_SPI_REG_13__STATUS_STEPLOSS__TYPE
        'idx & address
        Const REG_IDX = 13
        Const REG_ADDR = 13
        Const REG_BANK = 0
        Const REG_NAME As String = "STATUS 06 (REG_13): STEP LOSS"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
    End Structure
    Structure NCV705x4_SPI_REG_14__STATUS_PWM_X__TYPE
        'idx & address
        Const REG_IDX = 14
        Const REG_ADDR = 14
        Const REG_BANK = 0
        Const REG_NAME As String = "STATUS 07 (REG_14): PWM X"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
        Const bitmask_PARITY = &B10000000
        Const bitmask_TOP_BOTTOM_REG_X = &B1000000
        Const bitmask_SIGN_X = &B100000
        'values
        Dim TOP_BOTTOM_REG_X_BitVal As Boolean
        Dim SIGN_X_BitVal As Boolean
        ''' <summary>
        ''' This is the same layout as REG_11: bit 7 is parity, bit 6 is top/bottom, bit 5 is sign,
        ''' and bits 4..0 hold a PWM magnitude from 0 to 31.
        ''' </summary>
        Const fldmask_PWM_X = &B11111 '5bits of the register filed
        'values
        Dim PWM_X_FldVal As Integer '5bit values from register
    End Structure
    ''' <summary>
    ''' This mirrors REG_14 for the Y coil, bit for bit.
    ''' </summary>
    Structure NCV705x4_SPI_REG_15__STATUS_PWM_Y__TYPE
        'idx & address
        Const REG_IDX = 15
        Const REG_ADDR = 15
        Const REG_BANK = 0
        Const REG_NAME As String = "STATUS 08 (REG_15): PWM Y"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
        Const bitmask_PARITY = &B10000000
        Const bitmask_TOP_BOTTOM_REG_Y = &B1000000
        Const bitmask_SIGN_Y = &B100000
        'values
        Dim TOP_BOTTOM_REG_Y_BitVal As Boolean
        Dim SIGN_Y_BitVal As Boolean
        Const fldmask_PWM_Y = &B11111 '5bits of the register filed
        'values
        Dim PWM_Y_FldVal As Integer '5bit values from register
    End Structure
    Structure NCV705x4_SPI_REG_16__STATUS_OPEN_SHORTS_X__TYPE
        'idx & address
        Const REG_IDX = 16
        ''' <summary>
        ''' REG_IDX 16 and REG_ADDR 30 differ here, so building a frame from REG_IDX would reach the
        ''' wrong register. A read of this one gives 30 * 256 = &amp;H1E00.
        ''' </summary>
        Const REG_ADDR = 30
        Const REG_BANK = 1
        Const REG_NAME As String = "STATUS 09 (REG_16): OPEN & SHORTS X"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
        Const bitmask_PARITY = &B10000000
        Const bitmask_OPEN_X = &B1000000
        Const bitmask_STEP0_PIN = &B100000
        Const bitmask_STEP1_PIN = &B10000
        Const bitmask_SHORT_XP_BOT = &B1000
        Const bitmask_SHORT_XN_BOT = &B100
        Const bitmask_SHORT_XP_TOP = &B10
        Const bitmask_SHORT_XN_TOP = &B1
    End Structure
    Structure NCV705x4_SPI_REG_17__STATUS_OPEN_SHORTS_Y__TYPE
        'idx & address
        Const REG_IDX = 17
        ''' <summary>
        ''' Like REG_16, this register has a REG_IDX (17) that differs from its REG_ADDR (31) in
        ''' bank 1. Its low four bits hold short flags for the four Y-coil switches.
        ''' </summary>
        Const REG_ADDR = 31
        Const REG_BANK = 1
        Const REG_NAME As String = "STATUS 10 (REG_17): OPEN & SHORTS Y"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer
        Const bitmask_PARITY = &B10000000
        Const bitmask_OPEN_Y = &B1000000
        Const bitmask_RHB_PIN = &B100000
        Const bitmask_DIR_PIN = &B10000
        Const bitmask_SHORT_YP_BOT = &B1000
        Const bitmask_SHORT_YN_BOT = &B100
        Const bitmask_SHORT_YP_TOP = &B10
        Const bitmask_SHORT_YN_TOP = &B1
    End Structure
    'BANK 1
    Structure NCV705x4_SPI_REG_18__OPEN_COIL_CONFIG__TYPE
        'idx & address
        Const REG_IDX = 18
        ''' <summary>
        ''' This bank-1 register at address 20 has REG_IDX 18, but NCV705x4_MEMORY_MAP_R01__TYPE has
        ''' no member of this type.
        ''' </summary>
        Const REG_ADDR = 20
        Const REG_BANK = 1
        Const REG_NAME As String = "CTRL 08 (REG_20): OPEN DET. CONFIG"
        Const REG_mask As Integer = &HFF
        'bit and field settings
        Dim REG_Val As Integer

        '---------------------------------------------------------and field settings
        Const bitmask_OpenDet1 = &B1000
        Const bitmask_OpenDet0 = &B100
        Const bitmask_OpenDis = &B10
        Const bitmask_OpenHiz = &B1
        ''' <summary>
        ''' The field masks are unions of the single-bit masks: OpenDet covers Det1 and Det0,
        ''' OpenDisHiz covers Dis and Hiz, and OpenConfig covers all four, so OpenConfig_FldVal
        ''' ranges from 0 to 15.
        ''' </summary>
        Const fldmask_OpenDet = &B1100 'bits 3&2
        Const fldmask_OpenDisHiz = &B11 'bits 1&0
        Const fldmask_OpenConfig = &B1111 'bits 3,2&1,0
        'values
        Dim OpenConfig_FldVal As Integer 'value of the register's 4 bits
    End Structure

    Structure NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE
        ''' <summary>
        ''' Gain row 00 is the index times 0.24 V; for example, index 5 gives 1.20 V. Each row has
        ''' 16 entries, one for each value of a 4-bit code.
        ''' </summary>
        Const NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_00_V As Single = 0.00
        Const NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_01_V As Single = 0.24
        Const NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_02_V As Single = 0.48
        Const NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_03_V As Single = 0.72
        Const NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_04_V As Single = 0.96
        Const NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_05_V As Single = 1.20
        Const NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_06_V As Single = 1.44
        Const NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_07_V As Single = 1.68
        Const NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_08_V As Single = 1.92
        Const NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_09_V As Single = 2.16
        Const NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_10_V As Single = 2.40
        Const NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_11_V As Single = 2.64
        Const NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_12_V As Single = 2.88
        Const NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_13_V As Single = 3.12
        Const NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_14_V As Single = 3.36
        Const NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_15_V As Single = 3.60

        ''' <summary>
        ''' Gain row 01 is exactly twice row 00, or the index times 0.48 V; index 5 gives 2.4 V, and
        ''' index 15 reaches 7.2 V.
        ''' </summary>
        Const NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_00_V As Single = 0.00
        Const NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_01_V As Single = 0.48
        Const NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_02_V As Single = 0.96
        Const NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_03_V As Single = 1.44
        Const NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_04_V As Single = 1.92
        Const NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_05_V As Single = 2.4
        Const NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_06_V As Single = 2.88
        Const NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_07_V As Single = 3.36
        Const NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_08_V As Single = 3.84
        Const NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_09_V As Single = 4.32
        Const NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_10_V As Single = 4.8
        Const NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_11_V As Single = 5.28
        Const NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_12_V As Single = 5.76
        Const NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_13_V As Single = 6.24
        Const NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_14_V As Single = 6.72
        Const NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_15_V As Single = 7.2
    End Structure

    ''' <summary>
    ''' These are 16 under-voltage levels from 5.98 V to 10.96 V, about 0.33 V apart, since (10.96 -
    ''' 5.98) / 15 is about 0.332. Rounding makes individual steps 0.33 or 0.34 V, so look values up
    ''' here instead of computing them.
    ''' </summary>
    Structure NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE
        Const NCV705x4_UV12_THRES_IDX_00_V As Single = 5.98
        Const NCV705x4_UV12_THRES_IDX_01_V As Single = 6.31
        Const NCV705x4_UV12_THRES_IDX_02_V As Single = 6.65
        Const NCV705x4_UV12_THRES_IDX_03_V As Single = 6.98
        Const NCV705x4_UV12_THRES_IDX_04_V As Single = 7.31
        Const NCV705x4_UV12_THRES_IDX_05_V As Single = 7.64
        Const NCV705x4_UV12_THRES_IDX_06_V As Single = 7.97
        Const NCV705x4_UV12_THRES_IDX_07_V As Single = 8.31
        Const NCV705x4_UV12_THRES_IDX_08_V As Single = 8.64
        Const NCV705x4_UV12_THRES_IDX_09_V As Single = 8.97
        Const NCV705x4_UV12_THRES_IDX_10_V As Single = 9.3
        Const NCV705x4_UV12_THRES_IDX_11_V As Single = 9.63
        Const NCV705x4_UV12_THRES_IDX_12_V As Single = 9.97
        Const NCV705x4_UV12_THRES_IDX_13_V As Single = 10.3
        Const NCV705x4_UV12_THRES_IDX_14_V As Single = 10.63
        Const NCV705x4_UV12_THRES_IDX_15_V As Single = 10.96
    End Structure

End Class
