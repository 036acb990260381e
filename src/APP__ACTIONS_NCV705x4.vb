''' <summary>
''' Talks to the NCV705x4 devices through the USB-to-SPI board layer and keeps a cached copy of
''' their registers for each device. The device objects live in the shared NCV705x4 array.
''' NCV705x4_DEVICE_INTERFACE_Create sizes and numbers that array, and every later call indexes it
''' by DeviceID, so Create must run before any register access. NCV705x4_WRITE_REG and
''' NCV705x4_READ_REG build a 16-bit frame through the device object and pass it through
''' PHY__USB_SPI_BOARD_Communication; for higher register indices they wrap the transfer in a
''' register 7 bank switch. The APP_CMD functions pack or unpack register fields around those two
''' calls, and most of them update MEMORY_MAP only when the transfer returns 0.
''' NCV705x4_DEVICE_CREATE_VECTORS fills four lookup tables from class constants.
''' </summary>
Module APP__ACTIONS_NCV705x4

    ''' <summary>
    ''' Byte and Boolean names for 0, True and False, public to the rest of the program.
    ''' </summary>
    Public Const APP_NULL As Byte = 0
    Public Const APP_ON As Boolean = True
    Public Const APP_OFF As Boolean = False

    ''' <summary>
    ''' Register indexes as NCV705x4_WRITE_REG and NCV705x4_READ_REG route them: the REG_IDX of the
    ''' memory-map fields, and 8 for write register 0x14 (address 4 with the bank bit set).
    ''' </summary>
    Public Enum NCV705x4__Register_ADDR As Byte
        SPI_REG_01__CTRL_DIR_MOT_STALL = 1
        SPI_REG_03__CTRL_ENHBEMF_EMC_SM = 3
        ''' <summary>
        ''' Register 7 also holds the bank-select bit that both register routines set and clear
        ''' around higher indices. Any full write of register 7, such as
        ''' NCV705x4_APP_CMD__WRITE_INTERRUPTS, rewrites that bit as well.
        ''' </summary>
        SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT = 7
        SPI_REG_08__STATUS_GENERAL_ERRORS = 8
        SPI_REG_09__STATUS_INTERRUPTS = 9
        SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE = 11
        SPI_REG_12__STATUS_SPEED = 12
        SPI_REG_13__STATUS_STEPLOSS = 13
        ''' <summary>
        ''' 14 and 15 are at or below &amp;HF, so NCV705x4_READ_REG reads them directly. 16 and 17
        ''' reach the same two addresses, &amp;HE and &amp;HF, but with the bank bit set.
        ''' </summary>
        SPI_REG_14__STATUS_PWM_X = 14
        SPI_REG_15__STATUS_PWM_Y = 15
        ''' <summary>
        ''' 16 and 17 are above &amp;HF, so NCV705x4_READ_REG reads them inside a bank switch and
        ''' remaps them to addresses &amp;HE and &amp;HF.
        ''' </summary>
        SPI_REG_16__STATUS_OPEN_SHORTS_X = 16
        SPI_REG_17__STATUS_OPEN_SHORTS_Y = 17
        ''' <summary>
        ''' Shares the value 8 with SPI_REG_08__STATUS_GENERAL_ERRORS, so the two names cannot be
        ''' told apart at run time. NCV705x4_READ_REG reads register 8 directly for either name,
        ''' NCV705x4_WRITE_REG sends either to address 4 inside a bank switch, and the register
        ''' decoder treats 8 as the general-error register.
        ''' </summary>
        SPI_REG_20__CTRL_OPEN = 8
    End Enum

#Region "USB_SPI__Class__Creation"

    ''' <summary>
    ''' NCV705x4_DEVICE_CREATE_VECTORS fills this as 16 rows by 2 columns. The row is the 0-15
    ''' threshold index and the column picks the GAIN_00 or GAIN_01 constant set. The array is
    ''' Nothing until that routine runs.
    ''' </summary>
    Public NCV705x4_STALL_THRESHOLD_SETTINGS_Array As Single(,)
    ''' <summary>
    ''' Sixteen thresholds indexed 0-15, filled by NCV705x4_DEVICE_CREATE_VECTORS. The UV1 and UV2
    ''' nibbles packed by NCV705x4_APP_CMD__WRITE_UV1_UV2 fall in this range.
    ''' </summary>
    Public NCV705x4_UV12_THRESHOLD_SETTINGS_Array As Single()
    ''' <summary>
    ''' IRUN and IHOLD lookups with 16 entries each. Their 0-15 index matches the nibbles packed by
    ''' NCV705x4_APP_CMD__WRITE_IHOLD_IRUN.
    ''' </summary>
    Public NCV705x4_IRUN_mA__Array As Integer()
    Public NCV705x4_IHOLD_mA__Array As Integer()
    ''' <summary>
    ''' Shared device table indexed by DeviceID in every routine below. It starts with one empty
    ''' slot, and Create's IsNothing(NCV705x4(0)) test relies on that to recognise the first call.
    ''' The register routines check only that the array exists, not the slot, so reaching them
    ''' before Create leaves NCV705x4(DeviceID) as Nothing when the frame is built.
    ''' </summary>
    Public NCV705x4 As APP__DEVICE_NCV705x4__CLASS() = New APP__DEVICE_NCV705x4__CLASS(0 To 0) {}

    ''' <summary>
    ''' Creates the device objects on the first call, when slot 0 is still empty, and on a later
    ''' call for more devices than exist, keeping the existing ones; other calls only reassign the
    ''' IDs. DevicesNum 0 is treated as 1. DeviceMaxID is the count minus 1, so 3
    ''' devices get IDs 0-2 and DeviceMaxID 2. In daisy mode each device gets its index as the
    ''' daisy-chain ID and 0 as the star ID; in star mode it is the other way round. Always returns
    ''' 0.
    ''' </summary>
    Public Function NCV705x4_DEVICE_INTERFACE_Create(DevicesNum As Byte, Optional ByVal SPIDaisyType As Boolean = False) As Byte


        ' Starts at &HFF but is set to 0 before the single return, so no path reports failure.
        Dim RetVal As Byte = &HFF

        Dim index As Byte

        ' DevicesNum is a Byte, so a value below 1 is exactly 0. It is raised to 1 so the bound
        ' DevicesNum - 1 cannot fall below zero.
        If (DevicesNum < 1) Then
            DevicesNum = 1
        End If

        ' Or evaluates both operands. Example: after Create(4), a call to Create(2) finds slot 0
        ' filled and Length 4, so it skips this block and the table keeps all four objects.
        If IsNothing(NCV705x4(0)) Or NCV705x4.Length < DevicesNum Then
            ' ReDim Preserve keeps the existing device objects together with their cached
            ' registers. Only the added slots start as Nothing, and the loop below fills them.
            ReDim Preserve NCV705x4(0 To DevicesNum - 1)
            For index = 0 To DevicesNum - 1 Step 1
                If IsNothing(NCV705x4(index)) Then NCV705x4(index) = New APP__DEVICE_NCV705x4__CLASS()
            Next
        End If

        ' Loops over DevicesNum, not the table length, so slots beyond a smaller later request
        ' keep their old IDs. Example: Create(4) then Create(2) gives devices 0 and 1 DeviceMaxID
        ' 1, while devices 2 and 3 keep DeviceMaxID 3.
        For index = 0 To DevicesNum - 1 Step 1

            With NCV705x4(index)

                .NCV705x4_INTERFACE.DeviceMaxID = CByte(DevicesNum - 1)

                If (SPIDaisyType = True) Then
                    .NCV705x4_INTERFACE.SPI_DaisyChainID = index
                    .NCV705x4_INTERFACE.SPI_StarChainID = 0
                Else
                    .NCV705x4_INTERFACE.SPI_StarChainID = index
                    .NCV705x4_INTERFACE.SPI_DaisyChainID = 0
                End If

            End With

        Next index

        RetVal = &H0

        Return RetVal

    End Function

#End Region
#Region "SPI_NCV705x4_PHY_Fnct"

    ''' <summary>
    ''' Writes one register of the chosen device. Indices 0-7 are sent directly. Above 7, the write
    ''' is wrapped in a bank switch: bit 7 of register 7 is set first and cleared again afterwards,
    ''' and the low 7 bits of register 7 keep the value just read. Returns &amp;HFF when the device
    ''' array or adapter is missing or the driver is disconnected. Otherwise it returns the flags of
    ''' the main write (&amp;H1 Tx setup, &amp;H2 and &amp;H4 the two transfer calls, &amp;H8 Rx
    ''' read), the &amp;H10-&amp;H80 flags of a failed first read of register 7, or the error code
    ''' of a failed register 7 write.
    ''' </summary>
    Public Function NCV705x4_WRITE_REG(ByVal NCV705x4_REG_Addr_Idx As Byte, _
                                       ByVal NCV705x4_REG_Data As Byte, _
                                       Optional ByVal DeviceID As Byte = 0, _
                                       Optional ByVal ReadBackCounter As Byte = 0, _
                                       Optional ByRef DeviceAns_16bit As Integer = Nothing) As Byte

        'Comentar isto ao debug 

        If ((IsNothing(NCV705x4)) Or (IsNothing(PHY__USB_SPI_BOARD_Communication.USB_SPI_Interface))) Then

            ' The array test does not check the DeviceID slot, so an index past the table or an
            ' empty slot gets through here. It then fails when NCV705x4(DeviceID) is used to build
            ' a frame.
            Return &HFF

        End If

        ' A disconnected driver returns the same &HFF as a missing object, so callers cannot tell
        ' these two cases apart from the return value.
        If (PHY__USB_SPI_BOARD_Communication.USB_SPI_Interface.DRV_USBtoSPI_Interface.Status.Driver_IsConnected = False) Then

            Return &HFF

        End If

        ' All locals start at 0. The two flag bytes only gain bits through Or, so each stays 0
        ' only when every step it covers returns 0.
        Dim SPI_Read_Cmd As Integer
        Dim SPI_DeviceAns As Integer
        Dim SPI_Read_CMD_Byte As Byte

        Dim SPI_Write_CMD As Integer
        Dim SPI_Write_CMD_Byte As Byte

        Dim RDReg_Ans As Byte
        Dim ERR_CODE As Byte

        ' Indices 0-7 go straight to the device. Every higher index, not only the named ones, is
        ' bracketed by switching register 7 to the other bank and back again.
        If (NCV705x4_REG_Addr_Idx > &H7) Then

            'EM CASO DE WRONG REG READ, ENVIA O REGISTO &H7 para que haja alguma resposta do device. 
            'notar que neste caso ha entao duas transferencias.-

            SPI_Read_Cmd = NCV705x4(DeviceID).NCV705x4_READ_REG_Format_Frame_16bit(NCV705x4__Register_ADDR.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT)

            ' Flag &H10 marks a failed Tx setup of the register 7 read frame. Register 7 is read
            ' first so that its low 7 bits can be kept when only the bank bit is changed below.
            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_BufferSetup_Tx(DeviceID, SPI_Read_Cmd) <> 0) Then
                SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H10
            End If

            ' Every frame in this module uses the same two transfer calls in the same order, False
            ' then True. &H20 and &H40 flag each of these calls for the register 7 read.
            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_Transfer_Data(False) <> 0) Then
                SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H20
            End If

            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_Transfer_Data(True) <> 0) Then
                SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H40
            End If

            ' Flag &H80 marks a failed Rx read for this device. SPI_DeviceAns then holds whatever
            ' the call left in it, which is why the check below stops before that value is used.
            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_BufferRead_Rx(DeviceID, SPI_DeviceAns, 0, _
                                                                           0) <> 0) Then

                SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H80

            End If

            ' A failed read of register 7 stops here, before the bank switch could overwrite it.
            If (SPI_Read_CMD_Byte <> 0) Then
                Return SPI_Read_CMD_Byte
            End If

            ' Example: if register 7 answers &HB5, masking leaves &H35. The bank mask is then ORed
            ' in, so of the low 7 bits none change; only the bank bit is set.
            RDReg_Ans = SPI_DeviceAns And &H7F

            RDReg_Ans = RDReg_Ans Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT__TYPE.bitmask_AD4_BANKSEL

            ' Recursive call with index 7. Since 7 is not above 7, the nested call takes the
            ' direct path and cannot start another bank switch. Its flags come back as ERR_CODE.
            ERR_CODE = NCV705x4_WRITE_REG(NCV705x4__Register_ADDR.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT, RDReg_Ans, DeviceID)

            If (ERR_CODE <> 0) Then
                Return ERR_CODE
            End If

        End If

        ' Index 8 is the only index that is rewritten. Every other index above 7 is sent at its
        ' own value while the bank bit is set.
        If (NCV705x4_REG_Addr_Idx = NCV705x4__Register_ADDR.SPI_REG_20__CTRL_OPEN) Then

            ' Sent to address 4 while the bank bit is set; this is how the enum value 8 reaches
            ' register 0x14.
            SPI_Write_CMD = NCV705x4(DeviceID).NCV705x4_WRITE_REG_Format_Frame_16bit(&H4, NCV705x4_REG_Data)

        Else

            SPI_Write_CMD = NCV705x4(DeviceID).NCV705x4_WRITE_REG_Format_Frame_16bit(NCV705x4_REG_Addr_Idx, NCV705x4_REG_Data)

        End If

        ' Flags &H1, &H2 and &H4 mark the Tx setup and the two transfers of the main write frame.
        If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_BufferSetup_Tx(DeviceID, SPI_Write_CMD) <> 0) Then
            SPI_Write_CMD_Byte = SPI_Write_CMD_Byte Or &H1
        End If

        If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_Transfer_Data(False) <> 0) Then
            SPI_Write_CMD_Byte = SPI_Write_CMD_Byte Or &H2
        End If

        If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_Transfer_Data(True) <> 0) Then
            SPI_Write_CMD_Byte = SPI_Write_CMD_Byte Or &H4
        End If

        ' DeviceAns_16bit is an Integer, and IsNothing of a value type is False, so this Rx read
        ' runs on every call, including the nested register 7 writes. When the caller omits the
        ' argument, the answer goes to a temporary.
        If (Not IsNothing(DeviceAns_16bit)) Then

            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_BufferRead_Rx(DeviceID, _
                                                                           DeviceAns_16bit, 0, 0) <> 0) Then

                SPI_Write_CMD_Byte = SPI_Write_CMD_Byte Or &H8
            End If

        End If

        ' Uses the same test as before the write, so each bank-set step is paired with this
        ' restore step.
        If (NCV705x4_REG_Addr_Idx > &H7) Then

            'Mudar DIR

            SPI_Read_Cmd = NCV705x4(DeviceID).NCV705x4_READ_REG_Format_Frame_16bit(NCV705x4__Register_ADDR.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT)


            ' Register 7 is read again rather than reusing the first answer, so the restore starts
            ' from the device's current value.
            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_BufferSetup_Tx(DeviceID, SPI_Read_Cmd) <> 0) Then
                SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H10
            End If

            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_Transfer_Data(False) <> 0) Then
                SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H20
            End If

            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_Transfer_Data(True) <> 0) Then
                SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H40
            End If

            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_BufferRead_Rx(DeviceID, SPI_DeviceAns, 0, _
                                                                           0) <> 0) Then

                SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H80

            End If

            '------------------------------------------

            RDReg_Ans = SPI_DeviceAns And &H7F

            ' Writes the low 7 bits back with the bank bit cleared, which returns the device to
            ' the bank used by indices 0-7. Example: an answer of &HB5 is written back as &H35. A
            ' nonzero result from this write replaces the write flags.
            ERR_CODE = NCV705x4_WRITE_REG(NCV705x4__Register_ADDR.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT, RDReg_Ans, DeviceID)

            If (ERR_CODE <> 0) Then
                Return ERR_CODE
            End If

        End If

        ' Only the flags &H1-&H8 of the main frame reach this return. An error from either
        ' register 7 write returns earlier instead.
        Return SPI_Write_CMD_Byte

    End Function

    ''' <summary>
    ''' Reads one register. Indices 0-&amp;HF are read directly; above &amp;HF the read is framed by
    ''' the same register 7 bank switch as the write path. Returns &amp;HFF under the same
    ''' conditions as the write. Otherwise &amp;H1-&amp;H8 flag the main read and &amp;H10-&amp;H80
    ''' flag the reads of register 7, or the error code of a failed register 7 write is returned.
    ''' </summary>
    Public Function NCV705x4_READ_REG(ByVal NCV705x4_REG_Addr_Idx As Byte, _
                             ByRef DeviceAns_16bit As Integer, _
                             Optional ByVal DeviceID As Byte = 0, _
                             Optional ByRef DeviceAns_HighByte As Byte = Nothing, _
                             Optional ByRef DeviceAns_LowByte As Byte = Nothing) As Byte


        'Comentar isto ao debug 


        If ((IsNothing(NCV705x4)) Or (IsNothing(PHY__USB_SPI_BOARD_Communication.USB_SPI_Interface))) Then

            Return &HFF

        End If

        ' As in the write path, a disconnected driver and a missing object both give &HFF.
        If (PHY__USB_SPI_BOARD_Communication.USB_SPI_Interface.DRV_USBtoSPI_Interface.Status.Driver_IsConnected = False) Then

            Return &HFF

        End If

        Dim SPI_Read_Cmd As Integer
        Dim SPI_DeviceAns As Integer
        Dim SPI_Read_CMD_Byte As Byte

        Dim RDReg_Ans As Byte
        Dim ERR_CODE As Byte

        ' An Integer copy of the index, so the Select below can remap it while the original Byte
        ' still decides whether the bank switch is undone.
        Dim Local_NCV705x4_REG_Addr_Idx As Integer

        ' Reads have a wider direct range than writes. Indices up to &HF go straight out, so
        ' indices 8-15 are read without a bank switch even though writing them would use one.
        If (NCV705x4_REG_Addr_Idx > &HF) Then
            'EM CASO DE WRONG REG READ, ENVIA O REGISTO &H7 para que haja alguma resposta do device. 
            'notar que neste caso ha entao duas transferencias.-

            SPI_Read_Cmd = NCV705x4(DeviceID).NCV705x4_READ_REG_Format_Frame_16bit(NCV705x4__Register_ADDR.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT)

            ' As in the write path, register 7 is read first so that only its bank bit changes.
            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_BufferSetup_Tx(DeviceID, SPI_Read_Cmd) <> 0) Then
                SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H10
            End If

            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_Transfer_Data(False) <> 0) Then
                SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H20
            End If

            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_Transfer_Data(True) <> 0) Then
                SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H40
            End If

            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_BufferRead_Rx(DeviceID, SPI_DeviceAns, 0, _
                                                                           0) <> 0) Then

                ' Flags &H10-&H80 from this read are not checked here. They stay in
                ' SPI_Read_CMD_Byte and are returned at the end together with the flags of the
                ' main read.
                SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H80

            End If

            RDReg_Ans = SPI_DeviceAns And &H7F

            RDReg_Ans = RDReg_Ans Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT__TYPE.bitmask_AD4_BANKSEL

            ' Nested NCV705x4_WRITE_REG with index 7, which is direct and so cannot recurse into
            ' another bank switch. A nonzero result aborts the read before the main frame goes
            ' out.
            ERR_CODE = NCV705x4_WRITE_REG(NCV705x4__Register_ADDR.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT, RDReg_Ans, DeviceID)

            If (ERR_CODE <> 0) Then
                Return ERR_CODE
            End If

        End If

        ' Only &H10-&H12 are remapped. Any other index above &HF is sent at its own value while
        ' the bank bit is set. The enum members 16 and 17 arrive here as &H10 and &H11.
        Select Case NCV705x4_REG_Addr_Idx

            Case &H10
                'Caso PWM_X   = &h10 =>  &h0E
                Local_NCV705x4_REG_Addr_Idx = &HE

            Case &H11
                'Caso PWM_Y   = &H11   => &h0F
                Local_NCV705x4_REG_Addr_Idx = &HF

            ' &H12 has no member in NCV705x4__Register_ADDR, so only a caller that passes the
            ' number itself reaches this case.
            Case &H12
                'Caso SPEED   = &h12    => &h04
                Local_NCV705x4_REG_Addr_Idx = &H4

            Case Else
                Local_NCV705x4_REG_Addr_Idx = NCV705x4_REG_Addr_Idx

        End Select


        ' The frame uses the remapped index. Example: 17 from SPI_REG_17__STATUS_OPEN_SHORTS_Y
        ' becomes a read of &HF with the bank bit set.
        SPI_Read_Cmd = NCV705x4(DeviceID).NCV705x4_READ_REG_Format_Frame_16bit(Local_NCV705x4_REG_Addr_Idx)

        If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_BufferSetup_Tx(DeviceID, SPI_Read_Cmd) <> 0) Then
            SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H1

        End If

        If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_Transfer_Data(False) <> 0) Then
            SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H2
        End If

        If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_Transfer_Data(True) <> 0) Then
            SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H4
        End If

        ' The answer goes straight into the caller's DeviceAns_16bit. If the Rx read fails, the
        ' variable keeps whatever the call left there, and the byte split below still runs.
        If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_BufferRead_Rx(DeviceID, DeviceAns_16bit, 0, _
                                                                       0) <> 0) Then

            SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H8

        End If

        ' Example: an answer of &H1234 gives a LowByte of &H34 and a HighByte of &H12; the masks
        ' drop any bits above 16. When these optional ByRef bytes are omitted, the split is
        ' computed and then discarded.
        DeviceAns_LowByte = DeviceAns_16bit And &HFF

        DeviceAns_HighByte = (DeviceAns_16bit And &HFF00) >> 8

        ' Undoes the bank switch by testing the original index, not the remapped one, so the
        ' restore stays paired with the switch for &H10-&H12.
        If (NCV705x4_REG_Addr_Idx > &HF) Then

            'Mudar DIR

            SPI_Read_Cmd = NCV705x4(DeviceID).NCV705x4_READ_REG_Format_Frame_16bit(NCV705x4__Register_ADDR.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT)


            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_BufferSetup_Tx(DeviceID, SPI_Read_Cmd) <> 0) Then
                SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H10
            End If

            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_Transfer_Data(False) <> 0) Then
                SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H20
            End If

            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_Transfer_Data(True) <> 0) Then
                SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H40
            End If

            If (PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_BufferRead_Rx(DeviceID, SPI_DeviceAns, 0, _
                                                                           0) <> 0) Then

                SPI_Read_CMD_Byte = SPI_Read_CMD_Byte Or &H80

            End If

            '------------------------------------------

            RDReg_Ans = SPI_DeviceAns And &H7F

            ' Writes register 7 back with its bank bit cleared. An error here replaces the read
            ' flags as the return value.
            ERR_CODE = NCV705x4_WRITE_REG(NCV705x4__Register_ADDR.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT, RDReg_Ans, DeviceID)

            If (ERR_CODE <> 0) Then
                Return ERR_CODE
            End If

        End If

        ' Returns the OR of the main read flags &H1-&H8 and any register 7 read flags &H10-&H80. A
        ' result of 0 means every step reported success.
        Return SPI_Read_CMD_Byte

    End Function


    ''' <summary>
    ''' Reads the micro-step position register and checks its parity bit against parity computed
    ''' over the MSP field. Only when the two agree does it return 0, update MSP_Value and refresh
    ''' the cache. A transfer error returns NCV705x4_READ_REG's code; a parity mismatch returns
    ''' &amp;H80 with ParityError set.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__READ_MSP_POSITION(ByRef MSP_Value As Integer, Optional ByRef ParityError As Boolean = False, Optional ByRef ParityBitHigh As Boolean = False, Optional DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte

        Dim SPI_DeviceAns As Integer

        Dim MSP_Value_Local As Integer
        Dim READ_MSP_CALCULATED_PARITY As Boolean

        RetVal = NCV705x4_READ_REG(APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_10__STATUS_MICRO_STEP_POSITION__TYPE.REG_IDX, SPI_DeviceAns, DeviceID)

        'Para caso de Erro de SPI

        If (RetVal <> &H0) Then

            Return RetVal

        End If

        ' ParityBitHigh is only ever set to True here and never cleared. A caller who passes a
        ' variable already holding True gets True whatever the register says, so it must start as
        ' False.
        If ((SPI_DeviceAns And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_10__STATUS_MICRO_STEP_POSITION__TYPE.bitmask_PARITY) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_10__STATUS_MICRO_STEP_POSITION__TYPE.bitmask_PARITY) Then

            ParityBitHigh = True

        End If

        ' Keeps only the bits under fldmask_MSP, in their register positions; nothing is shifted.
        MSP_Value_Local = (SPI_DeviceAns And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_10__STATUS_MICRO_STEP_POSITION__TYPE.fldmask_MSP)

        ' ParityCalcEven is given the field and a width of 8. Its result must equal the parity bit
        ' read back; otherwise the read is rejected.
        READ_MSP_CALCULATED_PARITY = ParityCalcEven(MSP_Value_Local, 8)

        If (READ_MSP_CALCULATED_PARITY <> ParityBitHigh) Then

            ' ParityError is also only ever set, never cleared. On this path MSP_Value and the
            ' cache keep their previous contents.
            ParityError = True
            Return &H80

        End If

        MSP_Value = MSP_Value_Local

        'Nota: Valor do sinal nao esta a ser lido, talvez apenas tenha de ser processado no GUI.

        NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_10__STATUS_MICRO_STEP_POSITION.REG_Val = _
                                                                            SPI_DeviceAns And (APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_10__STATUS_MICRO_STEP_POSITION__TYPE.REG_mask)

        ' The cache gets both the whole register limited by REG_mask and the field on its own, so
        ' later readers do not have to mask again.
        NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_10__STATUS_MICRO_STEP_POSITION.MSP_FldVal = _
                                                                            MSP_Value_Local

        Return &H0

    End Function

    ''' <summary>
    ''' Packs two 0-15 current indices into one byte, IHOLD in the high nibble and IRUN in the low
    ''' nibble. It writes the byte to the current-setting register and caches it on success.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__WRITE_IHOLD_IRUN(ByVal IholdIdx As Byte, ByVal IrunIdx As Byte, Optional ByVal DeviceID As Byte = 0) As Byte

        Dim WriteValue As Integer
        Dim RetVal As Byte

        ' Example: IholdIdx 3 and IrunIdx 10 give (3 << 4) + 10 = 58 = &H3A. The shift and the sum
        ' are Byte arithmetic, so an IholdIdx above 15 loses its high bits and a sum past 255 does
        ' not fit. An IrunIdx above 15 spills into the IHOLD nibble.
        WriteValue = (IholdIdx << 4) + IrunIdx

        ' The Integer is narrowed to the Byte parameter here. With both indices in 0-15 it never
        ' exceeds &HFF.
        RetVal = NCV705x4_WRITE_REG(APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_02__CTRL_CURSET__TYPE.REG_IDX, WriteValue, DeviceID)

        If RetVal <> 0 Then
            Return RetVal
        End If

        ' The cache is written only after a zero result, so after a failed write it still holds
        ' the previous value.
        NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_02__CTRL_CURSET.REG_Val = WriteValue

        Return RetVal

    End Function

    ''' <summary>
    ''' Writes the threshold byte unchanged to the speed-threshold register and caches it only when
    ''' the write returns 0.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__WRITE_SPEED_THRESHOLD(ByVal SpeedThres As Byte, Optional ByVal DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte

        RetVal = NCV705x4_WRITE_REG(APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_05__CTRL_SPEED_THRS__TYPE.REG_IDX, SpeedThres, DeviceID)

        If RetVal <> 0 Then
            Return RetVal
        End If

        NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_05__CTRL_SPEED_THRS.REG_Val = SpeedThres

        Return RetVal

    End Function

    ''' <summary>
    ''' Writes the timeout byte unchanged to the stall-timeout register. As with the other writers,
    ''' the cached REG_Val changes only on success.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__WRITE_STALL_TIMEOUT(ByVal StallTimeout As Byte, Optional ByVal DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte

        RetVal = NCV705x4_WRITE_REG(APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_04__CTRL_STTO__TYPE.REG_IDX, StallTimeout, DeviceID)

        If RetVal <> 0 Then
            Return RetVal
        End If

        NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_04__CTRL_STTO.REG_Val = StallTimeout

        Return RetVal

    End Function

    ''' <summary>
    ''' Packs UV1 into the high nibble and UV2 into the low nibble of the undervoltage register,
    ''' with the same 0-15 limits as the IHOLD/IRUN write.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__WRITE_UV1_UV2(ByVal UV1Thres As Byte, ByVal UV2Thres As Byte, _
                                                   Optional ByVal DeviceID As Byte = 0) As Byte

        Dim WriteValue As Integer
        Dim RetVal As Byte

        ' Example: UV1Thres 2 and UV2Thres 7 give (2 << 4) + 7 = 39 = &H27.
        WriteValue = (UV1Thres << 4) + UV2Thres

        RetVal = NCV705x4_WRITE_REG(APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_06__CTRL_UNDERVOLTAGES__TYPE.REG_IDX, WriteValue, DeviceID)

        If RetVal <> 0 Then
            Return RetVal
        End If

        NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_06__CTRL_UNDERVOLTAGES.REG_Val = WriteValue

        Return RetVal

    End Function

    ''' <summary>
    ''' Builds register 7 from scratch out of seven flags, ORing in each flag's bitmask, and writes
    ''' the result directly. Any bit outside those seven masks is written as 0.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__WRITE_INTERRUPTS( _
                                           ByVal BEMFGainSetting As Boolean, ByVal BEMFResInt_En As Boolean, _
                                            ByVal UV1Int_En As Boolean, _
                                           ByVal UV2Int_En As Boolean, _
                                           ByVal UV2MInt_En As Boolean, _
                                           ByVal UV3Int_En As Boolean, _
                                           ByVal UV3MInt_En As Boolean, _
                                           Optional ByVal DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte = &H0
        Dim WriteValue As Integer = &H0

        If UV3MInt_En = True Then

            WriteValue = WriteValue Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT__TYPE.bitmask_UV3MIntEN

        End If

        If UV3Int_En = True Then

            WriteValue = WriteValue Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT__TYPE.bitmask_UV3IntEN

        End If

        If UV2MInt_En = True Then

            WriteValue = WriteValue Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT__TYPE.bitmask_UV2MIntEN

        End If

        If UV2Int_En = True Then

            WriteValue = WriteValue Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT__TYPE.bitmask_UV2IntEN

        End If

        If UV1Int_En = True Then

            WriteValue = WriteValue Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT__TYPE.bitmask_UV1IntEN

        End If

        If BEMFResInt_En = True Then

            WriteValue = WriteValue Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT__TYPE.bitmask_BEMFResINT

        End If

        ' The gain bit set here is read back as gain 0.25 when set and 0.5 when clear, both by
        ' NCV705x4_APP_CMD__READ_CTRL_07 and by the register decoder.
        If BEMFGainSetting = True Then

            WriteValue = WriteValue Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT__TYPE.bitmask_BEMFGAIN

        End If

        ' Register 7 is not above 7, so this write goes out without a bank switch.
        RetVal = NCV705x4_WRITE_REG(NCV705x4__Register_ADDR.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT, WriteValue, DeviceID)

        If RetVal = 0 Then
            ' Only REG_Val is updated here. BemfGainVal, which NCV705x4_APP_CMD__READ_BEMF divides
            ' by, changes only when NCV705x4_APP_CMD__READ_CTRL_07 runs. The register decoder, by
            ' contrast, takes its gain from this REG_Val.
            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT.REG_Val = WriteValue
        End If

        Return RetVal

    End Function
    ''' <summary>
    ''' Puts the step mode in the low nibble and the EMC slope from bit 4 up, then ORs in the sleep,
    ''' enhanced-BEMF and diagnostic bits. It writes register 3 and caches the value on success.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__WRITE_MODES(ByVal StepMode As Byte, ByVal EMC_Slope As Byte, _
                                                 ByVal SleepOption As Boolean, _
                                                 ByVal EnhBEMFOption As Boolean, _
                                                 ByVal DiagEN As Boolean, _
                                                 Optional ByVal DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte
        Dim WriteValue As Integer = &H0

        WriteValue = StepMode

        ' Example: StepMode 2 and EMC_Slope 1 give 2 + (1 << 4) = 18 = &H12 before any flag bits.
        ' The shift is on a Byte, so slope bits pushed past bit 7 are lost, and a StepMode above
        ' 15 runs into the slope bits.
        WriteValue = WriteValue + (EMC_Slope << 4)

        If SleepOption = True Then
            WriteValue = WriteValue Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_03__CTRL_ENHBEMF_EMC_SM__TYPE.bitmask_SLP
        End If

        If EnhBEMFOption = True Then

            WriteValue = WriteValue Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_03__CTRL_ENHBEMF_EMC_SM__TYPE.bitmask_ENHBEMF

        End If

        If DiagEN = True Then

            WriteValue = WriteValue Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_03__CTRL_ENHBEMF_EMC_SM__TYPE.bitmask_DIAGEN

        End If

        RetVal = NCV705x4_WRITE_REG(NCV705x4__Register_ADDR.SPI_REG_03__CTRL_ENHBEMF_EMC_SM, WriteValue, DeviceID)

        If RetVal = 0 Then
            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_03__CTRL_ENHBEMF_EMC_SM.REG_Val = WriteValue
        End If

        Return RetVal

    End Function

    ''' <summary>
    ''' Builds register 1 from the stall threshold index in the low bits plus four flag bits, then
    ''' writes it. On success it caches the byte and each flag separately.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__WRITE_MOTOR_PARAMS(ByVal DIRPolarity As Boolean, _
                                                         ByVal RHBPolarity As Boolean, _
                                                         ByVal NXTP As Boolean, _
                                                         ByVal MOTEN As Boolean, _
                                                         ByVal StallThresIdx As Byte, _
                                                         Optional ByVal DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte
        Dim WriteValue As Integer = &H0

        ' The index is added, not masked. An index wide enough to reach a flag bit would therefore
        ' set that flag both in the register and in the cached booleans below.
        WriteValue = WriteValue + StallThresIdx

        If DIRPolarity = True Then

            WriteValue = WriteValue Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_01__CTRL_DIR_MOT_STALL__TYPE.bitmask_DIRP

        End If

        If RHBPolarity = True Then

            WriteValue = WriteValue Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_01__CTRL_DIR_MOT_STALL__TYPE.bitmask_RHBP

        End If

        If NXTP = True Then

            WriteValue = WriteValue Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_01__CTRL_DIR_MOT_STALL__TYPE.bitmask_NXTP

        End If

        If MOTEN = True Then

            WriteValue = WriteValue Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_01__CTRL_DIR_MOT_STALL__TYPE.bitmask_MOTEN

        End If

        RetVal = NCV705x4_WRITE_REG(NCV705x4__Register_ADDR.SPI_REG_01__CTRL_DIR_MOT_STALL, WriteValue, DeviceID)

        If RetVal = 0 Then

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_01__CTRL_DIR_MOT_STALL.REG_Val = _
                    WriteValue

            ' NXTP_BitVal is copied from the argument. DIRP, RHBP and MOTEN are derived from the
            ' cached REG_Val instead: each is first set to True, then cleared if its mask bit is
            ' 0.
            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_01__CTRL_DIR_MOT_STALL.NXTP_BitVal = NXTP

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_01__CTRL_DIR_MOT_STALL.DIRP_BitVal = True

            If ((NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_01__CTRL_DIR_MOT_STALL.REG_Val And _
                        APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_01__CTRL_DIR_MOT_STALL__TYPE.bitmask_DIRP) = 0) Then

                NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_01__CTRL_DIR_MOT_STALL.DIRP_BitVal = False

            End If

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_01__CTRL_DIR_MOT_STALL.RHBP_BitVal = True

            If ((NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_01__CTRL_DIR_MOT_STALL.REG_Val And _
                        APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_01__CTRL_DIR_MOT_STALL__TYPE.bitmask_RHBP) = 0) Then

                NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_01__CTRL_DIR_MOT_STALL.RHBP_BitVal = False

            End If

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_01__CTRL_DIR_MOT_STALL.MOTEN_BitVal = True

            If ((NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_01__CTRL_DIR_MOT_STALL.REG_Val And _
                        APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_01__CTRL_DIR_MOT_STALL__TYPE.bitmask_MOTEN) = 0) Then

                NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_01__CTRL_DIR_MOT_STALL.MOTEN_BitVal = False

            End If

        End If

        Return RetVal

    End Function

    ''' <summary>
    ''' Builds the open-coil configuration from two flags and a detection-time index shifted up two
    ''' bits. It writes the value through index 8, which the write routine sends to address 4 with
    ''' the bank bit set. Unlike the other write commands, it updates no cache.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__WRITE_OPEN_LOAD_CONFIG(ByVal OpenDis As Boolean, _
                                                          ByVal OpenHiz As Boolean, _
                                                          ByVal OpenDetTimeIdx As Byte, _
                                                          Optional ByVal DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte
        Dim WriteValue As Integer = &H0

        If OpenHiz = True Then

            WriteValue = WriteValue Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_18__OPEN_COIL_CONFIG__TYPE.bitmask_OpenHiz

        End If

        If OpenDis = True Then

            WriteValue = WriteValue Or APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_18__OPEN_COIL_CONFIG__TYPE.bitmask_OpenDis

        End If

        ' Multiplying by 4 shifts the index two bits left. Example: OpenDetTimeIdx 3 adds 12 =
        ' &H0C. The product is an Integer, and NCV705x4_WRITE_REG narrows the total to a Byte.
        WriteValue = WriteValue + (OpenDetTimeIdx * 4)

        RetVal = NCV705x4_WRITE_REG(NCV705x4__Register_ADDR.SPI_REG_20__CTRL_OPEN, WriteValue, DeviceID)

        Return RetVal

    End Function

    ''' <summary>
    ''' Reads the two open/short registers, then the interrupt register, then the general-error
    ''' register. It caches each low byte that comes back with a 0 result and returns the summed
    ''' error codes, capped at &amp;HFF.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__DIAGNOSTICS_READ_ALL(Optional ByVal DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte
        Dim ReadErr As Integer = &H0
        Dim RdValue As Integer
        Dim RdByte As Byte

        ' Passing the literal 0 for DeviceAns_HighByte discards the high byte. Indices 17 and 16
        ' are above &HF, so these first two reads each carry a bank switch. RdValue and RdByte are
        ' reused for all four reads.
        RetVal = NCV705x4_READ_REG(NCV705x4__Register_ADDR.SPI_REG_17__STATUS_OPEN_SHORTS_Y, RdValue, DeviceID, 0, RdByte)

        ' Codes are summed rather than ORed. Any nonzero total means at least one read failed, but
        ' the total does not show which one.
        ReadErr = ReadErr + RetVal

        If RetVal = 0 Then
            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_17__STATUS_OPEN_SHORTS_Y.REG_Val = RdByte
        End If

        RetVal = NCV705x4_READ_REG(NCV705x4__Register_ADDR.SPI_REG_16__STATUS_OPEN_SHORTS_X, RdValue, DeviceID, 0, RdByte)

        ReadErr = ReadErr + RetVal

        If RetVal = 0 Then
            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_16__STATUS_OPEN_SHORTS_X.REG_Val = RdByte
        End If

        RetVal = NCV705x4_READ_REG(NCV705x4__Register_ADDR.SPI_REG_09__STATUS_INTERRUPTS, RdValue, DeviceID, 0, RdByte)

        ReadErr = ReadErr + RetVal

        If RetVal = 0 Then
            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_09__STATUS_INTERRUPTS.REG_Val = RdByte
        End If

        RetVal = NCV705x4_READ_REG(NCV705x4__Register_ADDR.SPI_REG_08__STATUS_GENERAL_ERRORS, RdValue, DeviceID, 0, RdByte)

        ReadErr = ReadErr + RetVal

        If RetVal = 0 Then
            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_08__STATUS_GENERAL_ERRORS.REG_Val = RdByte
        End If

        ' Example: two reads that each fail with &HFF sum to 510, which Math.Min caps at 255 so
        ' the result fits the Byte return type.
        Return Math.Min(ReadErr, &HFF)

    End Function

    ''' <summary>
    ''' Reads the general-error register and caches its low byte on success. The caller gets both
    ''' the raw 16-bit answer and that low byte.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__DIAGNOSTICS_READ_DIAG_01(ByRef DeviceAns_16bit As Integer, ByRef DeviceAns_8bit_Low As Byte, Optional ByVal DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte

        RetVal = NCV705x4_READ_REG(NCV705x4__Register_ADDR.SPI_REG_08__STATUS_GENERAL_ERRORS, DeviceAns_16bit, DeviceID, 0, DeviceAns_8bit_Low)

        If RetVal = 0 Then
            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_08__STATUS_GENERAL_ERRORS.REG_Val = DeviceAns_8bit_Low
        End If

        Return RetVal

    End Function

    ''' <summary>
    ''' Same pattern as DIAG_01 for the interrupt register, which is read directly.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__DIAGNOSTICS_READ_DIAG_02(ByRef DeviceAns_16bit As Integer, ByRef DeviceAns_8bit_Low As Byte, Optional ByVal DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte

        RetVal = NCV705x4_READ_REG(NCV705x4__Register_ADDR.SPI_REG_09__STATUS_INTERRUPTS, DeviceAns_16bit, DeviceID, 0, DeviceAns_8bit_Low)

        If RetVal = 0 Then
            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_09__STATUS_INTERRUPTS.REG_Val = DeviceAns_8bit_Low
        End If

        Return RetVal

    End Function

    ''' <summary>
    ''' Same pattern for the open/short X register. Its index 16 is above &amp;HF, so the read runs
    ''' inside a bank switch at address &amp;HE.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__DIAGNOSTICS_READ_DIAG_03(ByRef DeviceAns_16bit As Integer, ByRef DeviceAns_8bit_Low As Byte, Optional ByVal DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte

        RetVal = NCV705x4_READ_REG(NCV705x4__Register_ADDR.SPI_REG_16__STATUS_OPEN_SHORTS_X, DeviceAns_16bit, DeviceID, 0, DeviceAns_8bit_Low)

        If RetVal = 0 Then
            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_16__STATUS_OPEN_SHORTS_X.REG_Val = DeviceAns_8bit_Low
        End If

        Return RetVal

    End Function

    ''' <summary>
    ''' Same pattern for the open/short Y register, read inside a bank switch at address &amp;HF.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__DIAGNOSTICS_READ_DIAG_04(ByRef DeviceAns_16bit As Integer, _
                                                               ByRef DeviceAns_8bit_Low As Byte, _
                                                               Optional ByVal DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte

        RetVal = NCV705x4_READ_REG(NCV705x4__Register_ADDR.SPI_REG_17__STATUS_OPEN_SHORTS_Y, _
                                   DeviceAns_16bit, DeviceID, 0, DeviceAns_8bit_Low)

        If RetVal = 0 Then
            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_17__STATUS_OPEN_SHORTS_Y.REG_Val = DeviceAns_8bit_Low
        End If

        Return RetVal

    End Function

    ''' <summary>
    ''' Reads register 7 directly, caches its low byte and turns the gain bit into BemfGainVal: a
    ''' clear bit gives 0.5 and a set bit gives 0.25. No other routine here sets BemfGainVal, which
    ''' NCV705x4_APP_CMD__READ_BEMF divides by.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__READ_CTRL_07(Optional ByRef DeviceAns_16bit As Integer = Nothing, Optional ByRef DeviceAns_8bit_Low As Byte = Nothing, Optional DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte

        RetVal = NCV705x4_READ_REG(NCV705x4__Register_ADDR.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT, DeviceAns_16bit, DeviceID, 0, DeviceAns_8bit_Low)

        If RetVal = 0 Then

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT.REG_Val = _
                DeviceAns_8bit_Low

            If ((DeviceAns_8bit_Low And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT__TYPE.bitmask_BEMFGAIN) = 0) Then

                NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT.BemfGainVal = 0.5

            Else

                NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT.BemfGainVal = 0.25

            End If

        End If

        Return RetVal

    End Function

    ''' <summary>
    ''' Reads the speed register, caches it masked by REG_mask, and replaces DecodedStr with the raw
    ''' count followed by that count multiplied by 20.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__READ_SPEED(Optional ByRef DeviceAns_16bit As Integer = Nothing, Optional ByRef DeviceAns_8bit_Low As Byte = Nothing, _
                                                 Optional ByRef DecodedStr As String = "", _
                                                 Optional ByVal DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte

        RetVal = NCV705x4_READ_REG(NCV705x4__Register_ADDR.SPI_REG_12__STATUS_SPEED, DeviceAns_16bit, DeviceID, 0, DeviceAns_8bit_Low)


        If RetVal = 0 Then

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_12__STATUS_SPEED.REG_Val = DeviceAns_16bit And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_12__STATUS_SPEED__TYPE.REG_mask
            ' Example: an answer of 50 gives " 50 (dec) =  1000 [us]". Str adds a leading space to
            ' positive numbers, and the text uses the unmasked answer, not the cached value.
            DecodedStr = Str(DeviceAns_16bit) & " (dec)"
            DecodedStr = DecodedStr + " = " & Str(20 * DeviceAns_16bit) & " [us]"

        End If

        Return RetVal

    End Function

    ''' <summary>
    ''' Reads the step-loss register and caches it masked by REG_mask.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__READ_STEPLOSS_VALUE(Optional ByRef DeviceAns_16bit As Integer = Nothing, Optional ByRef DeviceAns_8bit_Low As Byte = Nothing, _
                                                          Optional ByRef DecodedStr As String = "", _
                                                          Optional ByVal DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte

        RetVal = NCV705x4_READ_REG(NCV705x4__Register_ADDR.SPI_REG_13__STATUS_STEPLOSS, DeviceAns_16bit, DeviceID, 0, DeviceAns_8bit_Low)

        If RetVal = 0 Then

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_13__STATUS_STEPLOSS.REG_Val = DeviceAns_16bit And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_13__STATUS_STEPLOSS__TYPE.REG_mask
            ' DecodedStr is overwritten, not appended to, and holds only the raw answer in
            ' decimal.
            DecodedStr = Str(DeviceAns_16bit) & " (dec)"

        End If

        Return RetVal

    End Function

    ''' <summary>
    ''' Reads the PWM X register and caches two flag bits, the masked register and the PWM field. It
    ''' appends the flag labels and a ratio to DecodedStr.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__READ_PWM_X_VALUE(Optional ByRef DeviceAns_16bit As Integer = Nothing, _
                                                       Optional ByRef DeviceAns_8bit_Low As Byte = Nothing, _
                                                       Optional ByRef DecodedStr As String = "", _
                                                       Optional ByVal DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte

        RetVal = NCV705x4_READ_REG(NCV705x4__Register_ADDR.SPI_REG_14__STATUS_PWM_X, DeviceAns_16bit, DeviceID, 0, DeviceAns_8bit_Low)

        If RetVal = 0 Then

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_14__STATUS_PWM_X.TOP_BOTTOM_REG_X_BitVal = False

            If ((DeviceAns_16bit And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_14__STATUS_PWM_X__TYPE.bitmask_TOP_BOTTOM_REG_X) <> 0) Then

                NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_14__STATUS_PWM_X.TOP_BOTTOM_REG_X_BitVal = True

                ' DecodedStr is appended to, not reset, so a caller who reuses a string across
                ' reads must clear it first.
                DecodedStr = DecodedStr + "TOPX "

            End If

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_14__STATUS_PWM_X.SIGN_X_BitVal = False

            If ((DeviceAns_16bit And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_14__STATUS_PWM_X__TYPE.bitmask_SIGN_X) <> 0) Then

                NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_14__STATUS_PWM_X.SIGN_X_BitVal = True

                DecodedStr = DecodedStr + "SIGNX "

            End If

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_14__STATUS_PWM_X.REG_Val = APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_14__STATUS_PWM_X__TYPE.REG_mask And DeviceAns_16bit

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_14__STATUS_PWM_X.PWM_X_FldVal = APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_14__STATUS_PWM_X__TYPE.fldmask_PWM_X And DeviceAns_16bit
            ' The ratio is the field divided by 31, rounded to two places. Example: a field of 31
            ' prints 1, and a field of 15 prints .48 because Str drops the leading zero.
            DecodedStr = DecodedStr & Str(NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_14__STATUS_PWM_X.PWM_X_FldVal) & " (dec) " & " = " & Str(Math.Round((NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_14__STATUS_PWM_X.PWM_X_FldVal / 31), 2)) & " (%)"
        End If

        Return RetVal

    End Function

    ''' <summary>
    ''' Same decoding as the X read, using the Y register's own masks and the labels TOPY and SIGNY.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__READ_PWM_Y_VALUE(Optional ByRef DeviceAns_16bit As Integer = Nothing, _
                                                       Optional ByRef DeviceAns_8bit_Low As Byte = Nothing, _
                                                       Optional ByRef DecodedStr As String = "", _
                                                       Optional ByVal DeviceID As Byte = 0) As Byte

        Dim RetVal As Byte

        RetVal = NCV705x4_READ_REG(NCV705x4__Register_ADDR.SPI_REG_15__STATUS_PWM_Y, DeviceAns_16bit, DeviceID, 0, DeviceAns_8bit_Low)

        If RetVal = 0 Then

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_15__STATUS_PWM_Y.TOP_BOTTOM_REG_Y_BitVal = False

            If ((DeviceAns_16bit And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_15__STATUS_PWM_Y__TYPE.bitmask_TOP_BOTTOM_REG_Y) <> 0) Then

                NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_15__STATUS_PWM_Y.TOP_BOTTOM_REG_Y_BitVal = True

                DecodedStr = DecodedStr + "TOPY "

            End If

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_15__STATUS_PWM_Y.SIGN_Y_BitVal = False

            If ((DeviceAns_16bit And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_15__STATUS_PWM_Y__TYPE.bitmask_SIGN_Y) <> 0) Then

                NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_15__STATUS_PWM_Y.SIGN_Y_BitVal = True

                DecodedStr = DecodedStr + "SIGNY "

            End If

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_15__STATUS_PWM_Y.REG_Val = APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_15__STATUS_PWM_Y__TYPE.REG_mask And DeviceAns_16bit

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_15__STATUS_PWM_Y.PWM_Y_FldVal = APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_15__STATUS_PWM_Y__TYPE.fldmask_PWM_Y And DeviceAns_16bit

            DecodedStr = DecodedStr & Str(NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_15__STATUS_PWM_Y.PWM_Y_FldVal) & " (dec) " & " = " & Str(Math.Round((NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_15__STATUS_PWM_Y.PWM_Y_FldVal / 31), 2)) & " (%)"

        End If

        Return RetVal

    End Function

    ''' <summary>
    ''' Can refresh the cached gain by reading register 7 first, then reads the BEMF register. It
    ''' caches the raw answer, the field, a voltage derived from the field and the cached gain, and
    ''' the coil and sign bits, then rebuilds DecodedStr from them.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__READ_BEMF(Optional ByRef DeviceAns_16Bit As Integer = Nothing, _
                                                Optional ByRef DeviceAns_08bit_Low As Byte = Nothing, _
                                                Optional ByVal ReadGainOption As Boolean = False, _
                                                Optional ByRef DecodedStr As String = "", _
                                                Optional ByVal DeviceID As Byte = 0) As Byte

        'Nota : Ligar antes o comando application CtRL 07 para ler o gain settings.

        Dim RetVal As Byte = &H0
        Dim DeviceAns_16bit_Local As Integer
        Dim DeviceAns_8bit_Low_Local As Byte

        ' With ReadGainOption False, the voltage uses whatever BemfGainVal
        ' NCV705x4_APP_CMD__READ_CTRL_07 last stored. If that register 7 read fails, the function
        ' returns before the BEMF register is read.
        If ReadGainOption = True Then

            ' Local variables receive the register 7 answer, so the caller's DeviceAns arguments
            ' carry only the BEMF reply.
            DeviceAns_16bit_Local = &H0
            DeviceAns_8bit_Low_Local = &H0

            RetVal = NCV705x4_APP_CMD__READ_CTRL_07(DeviceAns_16bit_Local, DeviceAns_8bit_Low_Local, DeviceID)

            If RetVal <> 0 Then

                Return RetVal

            End If

        End If

        RetVal = NCV705x4_READ_REG(NCV705x4__Register_ADDR.SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE, _
                                   DeviceAns_16Bit, DeviceID, 0, DeviceAns_08bit_Low)

        If RetVal = 0 Then

            ' REG_Val gets the whole 16-bit answer here, without REG_mask, unlike the speed and
            ' PWM reads.
            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE.REG_Val = _
                                                 DeviceAns_16Bit

            ' The field stored here feeds the voltage below. Example: a field of 10 with gain 0.5
            ' gives 2.41 * 10 / (0.5 * 1.25 * 32) = 24.1 / 20 = 1.205; with gain 0.25 the same
            ' field gives 2.41.
            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE.BEMF_FldVal = DeviceAns_16Bit And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE__TYPE.fldmask_BEMF

            '------------------------------------------------------------------------------------------------------------------
            ' V = Vos + (4 * bemfgain * 1.25 * BEMF_X) / 32  => V*32 = (4 * bemf_gain * 1.25) * BEMF_X - VOS => (4 * bemf_gain * 1.25)  = (V*32 + VOS) / BEMF_X 
            '------------------------------------------------------------------------------------------------------------------

            'Nota: V/4bits = 2.41 => multiplica por 4 isto e = 4 valores de bits => 2.41 = 4 * BASE(V/4bits)
            'Nota: (2.41 * 4 * BEMF_Val)/(4 * BEMFGain * 1.25 *32) = (2.41 * BEMF_Val) / ( BEMF_GAIN * 1.25 * 32)

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE.BEMF_FldVal_REAL_V = _
                CSng(((2.41 * NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE.BEMF_FldVal) / _
                (NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT.BemfGainVal * 1.25 * 32)))

            ' Each cached bit is set to True first and cleared if its mask bit is 0 in the answer,
            ' so both booleans follow the latest successful read.
            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE.BEMFCOIL_Y_BitVal = True

            If ((DeviceAns_16Bit And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE__TYPE.bitmask_BEMFCOIL_Y) = 0) Then

                NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE.BEMFCOIL_Y_BitVal = False

            End If

            NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE.BEMFSIGN_NEG_Y_BitVal = True

            If ((DeviceAns_16Bit And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE__TYPE.bitmask_BEMFSIGN_NEG) = 0) Then

                NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE.BEMFSIGN_NEG_Y_BitVal = False

            End If

            ' DecodedStr is replaced here, not appended to. Example: field 10, gain 0.5 and both
            ' bits clear give " 10 (dec)  =  1.205 [V]  / Xcoil  / (+)".
            DecodedStr = Str(NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE.BEMF_FldVal) + " (dec)"

            DecodedStr = DecodedStr + "  = " + Str(NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE.BEMF_FldVal_REAL_V) + " [V]"

            If NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE.BEMFCOIL_Y_BitVal = False Then

                DecodedStr = DecodedStr + "  / Xcoil"

            Else

                DecodedStr = DecodedStr + "  / Ycoil"

            End If

            If NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE.BEMFSIGN_NEG_Y_BitVal = False Then

                DecodedStr = DecodedStr + "  / (+)"

            Else

                DecodedStr = DecodedStr + "  / (-)"

            End If


        End If

        Return RetVal

    End Function

#End Region
#Region "REGISTER_DECODE"

    ''' <summary>
    ''' Turns a register value and its index into a text list of the labels of its set bits,
    ''' covering the general-error, interrupt, open/short and BEMF registers. The BEMF case also
    ''' appends a voltage computed with the gain bit of the cached register 7. It never reads the
    ''' device; it decodes only the value passed in.
    ''' </summary>
    Public Function NCV705x4_APP_CMD__DIAGNOSTICS_REGISTER_DECODE( _
                                                                   ByVal REGVal As Integer, ByVal REGIdx As Byte, _
                                                                   Optional ByVal SiliconVersion As Byte = &H0, _
                                                                   Optional ByVal DeviceID As Byte = 0) As String

        Dim ReadGainSetting As Integer
        Dim RegVal_Local As Integer
        Dim CalculatedBEMF As Single
        Dim BemfGainTemp As Single

        ' Starts as a single space, and every matching bit appends its label. A value with none of
        ' the tested bits set, or an index with no case, returns " ".
        Dim RetVal As String = " "

        ' Each Case compares against an enum value. SPI_REG_20__CTRL_OPEN has the same value 8, so
        ' passing it decodes the value as general errors.
        Select Case REGIdx

            Case NCV705x4__Register_ADDR.SPI_REG_17__STATUS_OPEN_SHORTS_Y

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_17__STATUS_OPEN_SHORTS_Y__TYPE.bitmask_PARITY) <> 0) Then
                    RetVal = RetVal + "  PAR_0x1F"
                End If

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_17__STATUS_OPEN_SHORTS_Y__TYPE.bitmask_OPEN_Y) <> 0) Then
                    RetVal = RetVal + "  OPEN Y"
                End If

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_17__STATUS_OPEN_SHORTS_Y__TYPE.bitmask_RHB_PIN) <> 0) Then
                    RetVal = RetVal + "  RHB_pin"
                End If

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_17__STATUS_OPEN_SHORTS_Y__TYPE.bitmask_DIR_PIN) <> 0) Then
                    RetVal = RetVal + "  DIR_pin"
                End If

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_17__STATUS_OPEN_SHORTS_Y__TYPE.bitmask_SHORT_YP_BOT) <> 0) Then
                    RetVal = RetVal + "  SHRT_YP_B"
                End If

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_17__STATUS_OPEN_SHORTS_Y__TYPE.bitmask_SHORT_YP_TOP) <> 0) Then
                    RetVal = RetVal + "  SHRT_YP_T"
                End If

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_17__STATUS_OPEN_SHORTS_Y__TYPE.bitmask_SHORT_YN_BOT) <> 0) Then
                    RetVal = RetVal + "  SHRT_YN_B"
                End If

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_17__STATUS_OPEN_SHORTS_Y__TYPE.bitmask_SHORT_YN_TOP) <> 0) Then
                    RetVal = RetVal + "  SHRT_YN_T"
                End If

            Case NCV705x4__Register_ADDR.SPI_REG_16__STATUS_OPEN_SHORTS_X

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_16__STATUS_OPEN_SHORTS_X__TYPE.bitmask_PARITY) <> 0) Then
                    RetVal = RetVal + "  PAR_0x1E"
                End If
                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_16__STATUS_OPEN_SHORTS_X__TYPE.bitmask_OPEN_X) <> 0) Then
                    RetVal = RetVal + "  OPEN X"
                End If
                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_16__STATUS_OPEN_SHORTS_X__TYPE.bitmask_STEP0_PIN) <> 0) Then
                    RetVal = RetVal + "  STEP0_pin"
                End If
                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_16__STATUS_OPEN_SHORTS_X__TYPE.bitmask_STEP1_PIN) <> 0) Then
                    RetVal = RetVal + "  STEP1_pin"
                End If
                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_16__STATUS_OPEN_SHORTS_X__TYPE.bitmask_SHORT_XP_BOT) <> 0) Then
                    RetVal = RetVal + "  SHRT_XP_B"
                End If
                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_16__STATUS_OPEN_SHORTS_X__TYPE.bitmask_SHORT_XP_TOP) <> 0) Then
                    RetVal = RetVal + "  SHRT_XP_T"
                End If
                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_16__STATUS_OPEN_SHORTS_X__TYPE.bitmask_SHORT_XN_BOT) <> 0) Then
                    RetVal = RetVal + "  SHRT_XN_B"
                End If
                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_16__STATUS_OPEN_SHORTS_X__TYPE.bitmask_SHORT_XN_TOP) <> 0) Then
                    RetVal = RetVal + "  SHRT_XN_T"
                End If

            Case NCV705x4__Register_ADDR.SPI_REG_09__STATUS_INTERRUPTS

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_09__STATUS_INTERRUPTS__TYPE.bitmask_PARITY) <> 0) Then
                    RetVal = RetVal + "  PAR_0x09"
                End If
                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_09__STATUS_INTERRUPTS__TYPE.bitmask_ORERR) <> 0) Then
                    RetVal = RetVal + "  ORErr"
                End If
                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_09__STATUS_INTERRUPTS__TYPE.bitmask_BEMFRES) <> 0) Then
                    RetVal = RetVal + "  BEMFRes"
                End If
                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_09__STATUS_INTERRUPTS__TYPE.bitmask_UV1) <> 0) Then
                    RetVal = RetVal + "  UV1"
                End If
                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_09__STATUS_INTERRUPTS__TYPE.bitmask_UV2) <> 0) Then
                    RetVal = RetVal + "  UV2"
                End If
                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_09__STATUS_INTERRUPTS__TYPE.bitmask_UV2M) <> 0) Then
                    RetVal = RetVal + "  UV2M"
                End If
                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_09__STATUS_INTERRUPTS__TYPE.bitmask_UV3) <> 0) Then
                    RetVal = RetVal + "  UV3"
                End If
                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_09__STATUS_INTERRUPTS__TYPE.bitmask_UV3M) <> 0) Then
                    RetVal = RetVal + "  UV3M"
                End If

            Case NCV705x4__Register_ADDR.SPI_REG_08__STATUS_GENERAL_ERRORS

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_08__STATUS_GENERAL_ERRORS__TYPE.bitmask_PARITY) <> 0) Then
                    RetVal = RetVal + "  PAR_0x08"
                End If

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_08__STATUS_GENERAL_ERRORS__TYPE.bitmask_SPIERR) <> 0) Then
                    RetVal = RetVal + "  SPIErr"
                End If

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_08__STATUS_GENERAL_ERRORS__TYPE.bitmask_SHORT) <> 0) Then
                    RetVal = RetVal + "  SHORT"
                End If

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_08__STATUS_GENERAL_ERRORS__TYPE.bitmask_OPEN) <> 0) Then
                    RetVal = RetVal + "  OPEN"
                End If

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_08__STATUS_GENERAL_ERRORS__TYPE.bitmask_TSD) <> 0) Then
                    RetVal = RetVal + "  TSD"
                End If

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_08__STATUS_GENERAL_ERRORS__TYPE.bitmask_TW) <> 0) Then
                    RetVal = RetVal + "  TW"
                End If

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_08__STATUS_GENERAL_ERRORS__TYPE.bitmask_STALL) <> 0) Then
                    RetVal = RetVal + "  STALL"
                End If

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_08__STATUS_GENERAL_ERRORS__TYPE.bitmask_HR) <> 0) Then
                    RetVal = RetVal + "  HR"
                End If

            Case NCV705x4__Register_ADDR.SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE__TYPE.bitmask_PARITY) <> 0) Then
                    RetVal = RetVal + "  PAR_0x0B"
                End If

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE__TYPE.bitmask_BEMFCOIL_Y) <> 0) Then
                    RetVal = RetVal + "  BEMF_Y"
                End If

                If ((REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE__TYPE.bitmask_BEMFSIGN_NEG) <> 0) Then
                    RetVal = RetVal + "  BEMF_NegSign"
                End If

                'Nota caso seja 1 => 0.25
                'Nota caso seja 0 => 0.5

                ReadGainSetting = NCV705x4(DeviceID).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT.REG_Val

                ' The gain comes from the cached REG_Val of register 7, which
                ' NCV705x4_APP_CMD__WRITE_INTERRUPTS or NCV705x4_APP_CMD__READ_CTRL_07 wrote, not
                ' from BemfGainVal. Before either has run, the cache decides alone.
                ReadGainSetting = ReadGainSetting And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT__TYPE.bitmask_BEMFGAIN
                BemfGainTemp = 0.25

                If (ReadGainSetting = 0) Then
                    BemfGainTemp = 0.5
                End If

                RegVal_Local = REGVal And APP__DEVICE_NCV705x4__CLASS.NCV705x4_SPI_REG_11__STATUS_BACK_ELECTROMOTIVE_FORCE__TYPE.fldmask_BEMF

                ' Example: a field of 10 with the gain bit clear gives 0.5 * (40 * 2.41) / 160 =
                ' 48.2 / 160 = 0.30125, which is shown rounded to 0.301.
                CalculatedBEMF = CSng(BemfGainTemp * ((4 * RegVal_Local) * 2.41) / 160)

                ' No separator sits between the two Str results. For the example above with no
                ' flag bits, the text is "  BEMF [V] =  .301 10 (dec)". The field value keeps the
                ' masked bits in their register positions.
                RetVal = RetVal + "BEMF [V] = " + Str(Math.Round(CalculatedBEMF, 3)) + Str(RegVal_Local) + " (dec)"

        End Select

        Return RetVal

    End Function
#End Region
#Region "NCV705x4_LOCAL_VALUES_COMMAND_CREADE"

    ''' <summary>
    ''' Fills the four public lookup tables from constants of APP__DEVICE_NCV705x4__CLASS, one entry
    ''' for each index 0-15. ReDim without Preserve replaces each array, so a second call rebuilds
    ''' the tables from the same constants.
    ''' </summary>
    Public Sub NCV705x4_DEVICE_CREATE_VECTORS()

        ' A lookup takes the form (threshold index, gain column). Column 0 holds the GAIN_00
        ' constants.
        ReDim NCV705x4_STALL_THRESHOLD_SETTINGS_Array(0 To 15, 0 To 1)

        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(0, 0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_00_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(1, 0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_01_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(2, 0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_02_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(3, 0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_03_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(4, 0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_04_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(5, 0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_05_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(6, 0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_06_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(7, 0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_07_V

        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(8, 0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_08_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(9, 0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_09_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(10, 0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_10_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(11, 0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_11_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(12, 0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_12_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(13, 0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_13_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(14, 0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_14_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(15, 0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_00_IDX_15_V

        ' Column 1 holds the GAIN_01 constants for the same 16 indices.
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(0, 1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_00_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(1, 1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_01_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(2, 1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_02_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(3, 1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_03_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(4, 1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_04_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(5, 1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_05_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(6, 1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_06_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(7, 1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_07_V

        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(8, 1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_08_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(9, 1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_09_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(10, 1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_10_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(11, 1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_11_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(12, 1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_12_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(13, 1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_13_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(14, 1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_14_V
        NCV705x4_STALL_THRESHOLD_SETTINGS_Array(15, 1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_STALL_THRESHOLD_SETTINGS__TYPE.NCV705x4_STALL_THRES_BEMF_GAIN_01_IDX_15_V

        ' Entry i holds the UV12 constant IDX_i, so the array index equals the threshold index
        ' written to the device.
        ReDim NCV705x4_UV12_THRESHOLD_SETTINGS_Array(0 To 15)

        NCV705x4_UV12_THRESHOLD_SETTINGS_Array(0) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE.NCV705x4_UV12_THRES_IDX_00_V
        NCV705x4_UV12_THRESHOLD_SETTINGS_Array(1) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE.NCV705x4_UV12_THRES_IDX_01_V
        NCV705x4_UV12_THRESHOLD_SETTINGS_Array(2) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE.NCV705x4_UV12_THRES_IDX_02_V
        NCV705x4_UV12_THRESHOLD_SETTINGS_Array(3) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE.NCV705x4_UV12_THRES_IDX_03_V
        NCV705x4_UV12_THRESHOLD_SETTINGS_Array(4) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE.NCV705x4_UV12_THRES_IDX_04_V
        NCV705x4_UV12_THRESHOLD_SETTINGS_Array(5) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE.NCV705x4_UV12_THRES_IDX_05_V
        NCV705x4_UV12_THRESHOLD_SETTINGS_Array(6) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE.NCV705x4_UV12_THRES_IDX_06_V
        NCV705x4_UV12_THRESHOLD_SETTINGS_Array(7) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE.NCV705x4_UV12_THRES_IDX_07_V

        NCV705x4_UV12_THRESHOLD_SETTINGS_Array(8) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE.NCV705x4_UV12_THRES_IDX_08_V
        NCV705x4_UV12_THRESHOLD_SETTINGS_Array(9) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE.NCV705x4_UV12_THRES_IDX_09_V
        NCV705x4_UV12_THRESHOLD_SETTINGS_Array(10) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE.NCV705x4_UV12_THRES_IDX_10_V
        NCV705x4_UV12_THRESHOLD_SETTINGS_Array(11) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE.NCV705x4_UV12_THRES_IDX_11_V
        NCV705x4_UV12_THRESHOLD_SETTINGS_Array(12) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE.NCV705x4_UV12_THRES_IDX_12_V
        NCV705x4_UV12_THRESHOLD_SETTINGS_Array(13) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE.NCV705x4_UV12_THRES_IDX_13_V
        NCV705x4_UV12_THRESHOLD_SETTINGS_Array(14) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE.NCV705x4_UV12_THRES_IDX_14_V
        NCV705x4_UV12_THRESHOLD_SETTINGS_Array(15) = APP__DEVICE_NCV705x4__CLASS.NCV705x4_UV12_THRESHOLD_SETTINGS__TYPE.NCV705x4_UV12_THRES_IDX_15_V

        ' The IRUN table takes its values from the NCV70514-named constant set, and entry i holds
        ' IDX_i.
        ReDim NCV705x4_IRUN_mA__Array(0 To 15)

        NCV705x4_IRUN_mA__Array(0) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IRUN_mA__TYPE.NCV70514_IRUN_IDX_00_mA
        NCV705x4_IRUN_mA__Array(1) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IRUN_mA__TYPE.NCV70514_IRUN_IDX_01_mA
        NCV705x4_IRUN_mA__Array(2) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IRUN_mA__TYPE.NCV70514_IRUN_IDX_02_mA
        NCV705x4_IRUN_mA__Array(3) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IRUN_mA__TYPE.NCV70514_IRUN_IDX_03_mA
        NCV705x4_IRUN_mA__Array(4) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IRUN_mA__TYPE.NCV70514_IRUN_IDX_04_mA
        NCV705x4_IRUN_mA__Array(5) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IRUN_mA__TYPE.NCV70514_IRUN_IDX_05_mA
        NCV705x4_IRUN_mA__Array(6) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IRUN_mA__TYPE.NCV70514_IRUN_IDX_06_mA
        NCV705x4_IRUN_mA__Array(7) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IRUN_mA__TYPE.NCV70514_IRUN_IDX_07_mA

        NCV705x4_IRUN_mA__Array(8) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IRUN_mA__TYPE.NCV70514_IRUN_IDX_08_mA
        NCV705x4_IRUN_mA__Array(9) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IRUN_mA__TYPE.NCV70514_IRUN_IDX_09_mA
        NCV705x4_IRUN_mA__Array(10) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IRUN_mA__TYPE.NCV70514_IRUN_IDX_10_mA
        NCV705x4_IRUN_mA__Array(11) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IRUN_mA__TYPE.NCV70514_IRUN_IDX_11_mA
        NCV705x4_IRUN_mA__Array(12) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IRUN_mA__TYPE.NCV70514_IRUN_IDX_12_mA
        NCV705x4_IRUN_mA__Array(13) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IRUN_mA__TYPE.NCV70514_IRUN_IDX_13_mA
        NCV705x4_IRUN_mA__Array(14) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IRUN_mA__TYPE.NCV70514_IRUN_IDX_14_mA
        NCV705x4_IRUN_mA__Array(15) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IRUN_mA__TYPE.NCV70514_IRUN_IDX_15_mA

        ' The IHOLD table follows the same layout, so the same 0-15 index can be looked up in both
        ' current tables.
        ReDim NCV705x4_IHOLD_mA__Array(0 To 15)

        NCV705x4_IHOLD_mA__Array(0) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IHOLD_mA__TYPE.NCV70514_IHOLD_IDX_00_mA
        NCV705x4_IHOLD_mA__Array(1) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IHOLD_mA__TYPE.NCV70514_IHOLD_IDX_01_mA
        NCV705x4_IHOLD_mA__Array(2) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IHOLD_mA__TYPE.NCV70514_IHOLD_IDX_02_mA
        NCV705x4_IHOLD_mA__Array(3) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IHOLD_mA__TYPE.NCV70514_IHOLD_IDX_03_mA
        NCV705x4_IHOLD_mA__Array(4) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IHOLD_mA__TYPE.NCV70514_IHOLD_IDX_04_mA
        NCV705x4_IHOLD_mA__Array(5) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IHOLD_mA__TYPE.NCV70514_IHOLD_IDX_05_mA
        NCV705x4_IHOLD_mA__Array(6) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IHOLD_mA__TYPE.NCV70514_IHOLD_IDX_06_mA
        NCV705x4_IHOLD_mA__Array(7) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IHOLD_mA__TYPE.NCV70514_IHOLD_IDX_07_mA

        NCV705x4_IHOLD_mA__Array(8) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IHOLD_mA__TYPE.NCV70514_IHOLD_IDX_08_mA
        NCV705x4_IHOLD_mA__Array(9) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IHOLD_mA__TYPE.NCV70514_IHOLD_IDX_09_mA
        NCV705x4_IHOLD_mA__Array(10) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IHOLD_mA__TYPE.NCV70514_IHOLD_IDX_10_mA
        NCV705x4_IHOLD_mA__Array(11) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IHOLD_mA__TYPE.NCV70514_IHOLD_IDX_11_mA
        NCV705x4_IHOLD_mA__Array(12) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IHOLD_mA__TYPE.NCV70514_IHOLD_IDX_12_mA
        NCV705x4_IHOLD_mA__Array(13) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IHOLD_mA__TYPE.NCV70514_IHOLD_IDX_13_mA
        NCV705x4_IHOLD_mA__Array(14) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IHOLD_mA__TYPE.NCV70514_IHOLD_IDX_14_mA
        NCV705x4_IHOLD_mA__Array(15) = APP__DEVICE_NCV705x4__CLASS.NCV70514_IHOLD_mA__TYPE.NCV70514_IHOLD_IDX_15_mA

    End Sub

#End Region
End Module
