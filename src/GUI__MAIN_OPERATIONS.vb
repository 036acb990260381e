''' <summary>
''' Connects the USB-to-SPI adapter, fills and resets the controls of Frm_GUI_Main_Interface, and
''' turns those control values into NCV705x4 register writes and reads through
''' APP__ACTIONS_NCV705x4. Setup first builds the device vectors and then resets both panels.
''' Connecting opens the PHY link and creates the device interface, and it enables the frequency
''' button only when this succeeds. The update routines read checkboxes and list indices, call the
''' action layer in a fixed order, add up the Byte codes it returns, and colour one shared error box
''' from that sum. The read routines pass back the action layer's text, or an empty string when it
''' reports an error.
''' </summary>
Module GUI__MAIN_OPERATIONS

    'GUI Coding Standard
    ' "app.Button1_kvíčko"..atd... objekty za _ začínají vždy velkým ( Button1 ) 
    ' _lokální proměnná jménem malým nebo velkým
    ' naming prefixes - ff( from) tt( to) - tímto se naplní comboboxy a listboxy
    ' ff_moje_hezká_lokální_proměnná
    ' tt_moje_dobrá_lokální_proměnný


    ' GUI MAIN PARAMETERS
    Public Const comm_interface_spi_frequency_kHz_Min As Integer = 100
    ''' <summary>
    ''' These constants bound the SPI bus frequency in kHz, from 100 to 1000. No routine in this
    ''' module compares a frequency against them.
    ''' </summary>
    Public Const comm_interface_spi_frequency_kHz_Max As Integer = 1000

    ''' <summary>
    ''' These are the background colours that every routine here shares. Yellow marks a control
    ''' whose value was accepted or written. Aqua marks the frequency box after panel setup. Red
    ''' marks a failed write or connection. White marks a cleared error box.
    ''' </summary>
    Public Property GUI_Object_Txt_Color__OK As Drawing.Color = System.Drawing.Color.Yellow
    Public Property GUI_Object_Txt_Color__CHANGE As Drawing.Color = System.Drawing.Color.Aqua
    Public Property GUI_Object_Txt_Color__KO As Drawing.Color = System.Drawing.Color.Red
    Public Property GUI_Object_Txt_Color__WHITE As Drawing.Color = System.Drawing.Color.White


    '    ' CHIP PARAMETERS

    Public Const NCV705x4_devices_in_application As Byte = 1
    '    ' APPLICATION INTERFACE DEF

    Public Const GUI_msgbox_title As String = "NORTHWIND DEVICES - NCV705x4 Stepper Motor Driver GUI"

    ''' <summary>
    ''' Always returns 255, because the value assigned first is never changed. The device vectors
    ''' are created before the panel setup runs, and the panel setup fills the current, undervoltage
    ''' and stall lists from APP__ACTIONS_NCV705x4 arrays.
    ''' </summary>
    Public Function GUI_Setup_Initialization() As Byte

        ' GUI initialization
        GUI_Setup_Initialization = 255

        ' objects create initialization
        APP__ACTIONS_NCV705x4.NCV705x4_DEVICE_CREATE_VECTORS()

        ' GUI panels initialization
        Call GUI_Panel_Objects_Initialize()

    End Function

    '    '############SPI COMM##########################################
    Public Function GUI_SPI_INTERFACE_Disconnect() As Byte

        ' PHY end disconnection from the MPC08x device on SPI bus
        GUI_SPI_INTERFACE_Disconnect = PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_Comm_Close()

    End Function

    ''' <summary>
    ''' Opens the PHY at SPIfrequency. On success it creates the interface for
    ''' NCV705x4_devices_in_application devices, enables the frequency set button and reports the
    ''' driver name. It returns APP_NULL on success, because the creation result assigned first is
    ''' replaced at the end of that branch. It returns 255 for any PHY code other than APP_NULL.
    ''' </summary>
    Public Function GUI_SPI_INTERFACE_Connect(SPIfrequency As Integer) As Byte

        Dim TXTBOX_A_PROGRESS_STRI As String

        Dim ERR_VAR_A_PHY As Byte

        ' PHY initialization to the USB to SPI on board communication device
        ERR_VAR_A_PHY = PHY__USB_SPI_BOARD_Communication.PHY__USB_SPI_Comm_Init(SPIfrequency)

        Select Case ERR_VAR_A_PHY
            Case APP_NULL
                ' connection established with CHIP device
                GUI_SPI_INTERFACE_Connect = APP__ACTIONS_NCV705x4.NCV705x4_DEVICE_INTERFACE_Create(NCV705x4_devices_in_application, False)

                ' The driver name is read from the driver status only after init has succeeded,
                ' and it is used only in the confirmation message.
                TXTBOX_A_PROGRESS_STRI = PHY__USB_SPI_BOARD_Communication.USB_SPI_Interface.DRV_USBtoSPI_Interface.Status.Driver_Name

                With Frm_GUI_Main_Interface

                    ' Panel setup disables this button, so it stays off until a connection
                    ' succeeds.
                    .Btn_COMM_SPI_FREQUENCY_SET.Enabled = True

                    ' Yellow replaces the aqua that panel setup gave the frequency box.
                    .Txt_COMM_INTERFACE_BUS_FREQUENCY.BackColor = GUI_Object_Txt_Color__OK

                End With

                MsgBox("USB to SPI Communicator Connected" & vbNewLine & TXTBOX_A_PROGRESS_STRI & ".", MsgBoxStyle.Information, GUI_msgbox_title)

                GUI_SPI_INTERFACE_Connect = APP_NULL

            Case Else
                ' bad initialization of SPI interface or device does not exist!

                With Frm_GUI_Main_Interface

                    ' Red on the frequency box is the only visible trace of the failure after the
                    ' message box closes.
                    .Txt_COMM_INTERFACE_BUS_FREQUENCY.BackColor = GUI_Object_Txt_Color__KO

                End With

                ' Nothing is retried here. The user has to re-plug the adapter and start the
                ' connection again.
                MsgBox("No USB to SPI Communicator found, please verify plug (re-plug) and push SPI interface connect", MsgBoxStyle.Exclamation, GUI_msgbox_title)

                GUI_SPI_INTERFACE_Connect = 255

        End Select

    End Function


    '##########################################
    '# GUI MAIN ROUTINES
    '##########################################
    Public Sub GUI_Panel_Objects_Initialize()

        ' Resets the general SPI register panel. It fills the write register list, the read
        ' register list and the number-format list, empties the readouts, and disables frequency
        ' setting until a connection succeeds. It then resets the NCV705x4 application window.
        With Frm_GUI_Main_Interface

            ' Each list is cleared before it is filled, so a repeated initialisation does not add
            ' a second copy of the entries. The write list holds nine entries, with NOP first.
            With .Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST
                .Items.Clear()

                .Items.Add("NOP")
                .Items.Add("CTRL REG 0x01")
                .Items.Add("CTRL REG 0x02")
                .Items.Add("CTRL REG 0x03")
                .Items.Add("CTRL REG 0x04")
                .Items.Add("CTRL REG 0x05")
                .Items.Add("CTRL REG 0x06")
                .Items.Add("CTRL REG 0x07")
                .Items.Add("CTRL REG 0x14")

                ' SelectedIndex APP_NULL sets the starting entry, and every list in this module is
                ' reset the same way.
                .SelectedIndex = APP_NULL
            End With

            ' The format list holds DEC, BIN and HEX in that order, so the selected index
            ' identifies the format.
            With .Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT

                .Items.Clear()

                .Items.Add("DEC")
                .Items.Add("BIN")
                .Items.Add("HEX")

                .SelectedIndex = APP_NULL
            End With

            ' The read list has nineteen entries: control registers, status registers, and the 7A,
            ' 8A and 4A items. Its indices therefore do not match those of the write list after
            ' index 7.
            With .Combobox_SPI_GENERAL_COMM_READ_from_ADDR_LIST

                .Items.Clear()

                .Items.Add("NOP")
                .Items.Add("CTRL_REG 01")
                .Items.Add("CTRL_REG 02")
                .Items.Add("CTRL_REG 03")
                .Items.Add("CTRL_REG 04")
                .Items.Add("CTRL_REG 05")
                .Items.Add("CTRL_REG 06")
                .Items.Add("CTRL_REG 07")
                .Items.Add("STATUS_REG 01")
                .Items.Add("STATUS_REG 02")
                .Items.Add("STATUS_REG 03")
                .Items.Add("STATUS_REG 04")
                .Items.Add("STATUS_REG 05")
                .Items.Add("STATUS_REG 06")
                .Items.Add("STATUS_REG 07")
                .Items.Add("STATUS_REG 08")
                .Items.Add("STATUS_REG 7A")
                .Items.Add("STATUS_REG 8A")
                .Items.Add("CTRL_REG 4A")

                .SelectedIndex = APP_NULL


            End With

            ' The two register-number boxes receive the text form of APP_NULL, while the three
            ' readout boxes are emptied.
            .Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM.Text = APP_NULL
            .Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM.Text = APP_NULL

            .Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Text = ""
            .Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Text = ""
            .Txtbox_SPI_GENERAL_COMM_READOUT_HEX.Text = ""

            .Btn_COMM_SPI_FREQUENCY_SET.Enabled = False

            ' Aqua marks the frequency as not yet applied. A successful connect turns it yellow
            ' and a failed one turns it red.
            .Txt_COMM_INTERFACE_BUS_FREQUENCY.BackColor = GUI_Object_Txt_Color__CHANGE


            ' The call is made inside the With block, so one panel setup also resets every
            ' NCV705x4 option list and value box.
            Call GUI__APPLICATION_WINDOW_NCV705x4_INITIALIZE()

        End With

    End Sub

    ' INITIALIZATION of WINDOW Containing User Friendly Stuff
    Public Sub GUI__APPLICATION_WINDOW_NCV705x4_INITIALIZE()

        ' Builds each NCV705x4 option list either from fixed text or from the value arrays in
        ' APP__ACTIONS_NCV705x4. Because of this, a list index is the same index that the update
        ' routines later pass to the write commands. It then clears the value boxes, option
        ' checkboxes and diagnostic boxes.
        Dim loc_array_index As Integer

        With Frm_GUI_Main_Interface

            ' EMC_Slopes
            With .ComboBox__APP_NCV705x4_EMC_SLOPES
                .Items.Clear()

                ' The entries are in bit-code order, so index 0, 1 and 2 stand for codes 00, 01
                ' and 10.
                .Items.Add("EMC_Slope [00] =  Fast")
                .Items.Add("EMC_Slope [01] =   Avg")
                .Items.Add("EMC_Slope [10] =  Slow")

                .SelectedIndex = APP_NULL
            End With

            ' Step Modes
            With .ComboBox__APP_NCV705x4_STEP_MODE
                .Items.Clear()

                ' There are eight entries, one for each three-bit SM code, and the index equals
                ' the code. For example, index 3 is [011] and index 7 is [111].
                .Items.Add("SM = [000] (def. 1/32)")
                .Items.Add("SM = [001] (def. 1/16)")
                .Items.Add("SM = [010] (def. 1/8) ")
                .Items.Add("SM = [011] (def. 1/4) ")
                .Items.Add("SM = [100] (def. 1/2) ")
                .Items.Add("SM = [101] (def. FS1) ")
                .Items.Add("SM = [110] (def. FS1) ")
                .Items.Add("SM = [111] (def. FS2) ")

                .SelectedIndex = APP_NULL
            End With

            ' IHOLD
            With .ComboBox__APP_NCV705x4_IHOLD

                .Items.Clear()

                ' all Ihold
                For loc_array_index = APP_NULL To 15

                    ' The loop runs from index APP_NULL to 15, which covers the four-bit field
                    ' listed in the register notes further down. Str puts a leading space before a
                    ' non-negative number, so a value of 100 shows as "IHOLD =  100 [mA]".
                    .Items.Add("IHOLD = " & Str(APP__ACTIONS_NCV705x4.NCV705x4_IHOLD_mA__Array(loc_array_index)) & " [mA]")

                Next
                .SelectedIndex = APP_NULL

            End With

            With .ComboBox__APP_NCV705x4_IRUN

                .Items.Clear()

                ' all Irun
                For loc_array_index = APP_NULL To 15

                    ' IRUN uses the same index range and text layout as IHOLD, but takes its
                    ' values from the IRUN array.
                    .Items.Add("IRUN = " & Str(APP__ACTIONS_NCV705x4.NCV705x4_IRUN_mA__Array(loc_array_index)) & " [mA]")

                Next
                .SelectedIndex = APP_NULL

            End With

            ' Undervoltage THRESHOLDS

            ' 01 
            With .ComboBox__APP_NCV705x4_UNDERVOLTAGE_01

                .Items.Clear()

                ' all UV_01 Threshs
                For loc_array_index = APP_NULL To 15

                    ' The UV1 and UV2 lists are both filled from the one UV12 array, so a given
                    ' index means the same threshold in either list.
                    .Items.Add("UV1 = " & Str(APP__ACTIONS_NCV705x4.NCV705x4_UV12_THRESHOLD_SETTINGS_Array(loc_array_index)) & " [V]")

                Next
                .SelectedIndex = APP_NULL

            End With

            ' 02
            With .ComboBox__APP_NCV705x4_UNDERVOLTAGE_02

                .Items.Clear()

                ' all UV_02 Threshs
                For loc_array_index = APP_NULL To 15

                    .Items.Add("UV2 = " & Str(APP__ACTIONS_NCV705x4.NCV705x4_UV12_THRESHOLD_SETTINGS_Array(loc_array_index)) & " [V]")

                Next
                .SelectedIndex = APP_NULL

            End With

            ' STALL THRESHOLD
            With .ComboBox__APP_NCV705x4_STALL_THRESHOLD
                ' Index 0 is always the disabled entry. Indices 1 to 15 map to rows 1 to 15 of the
                ' stall array, so the list index sent to WRITE_MOTOR_PARAMS equals the row. Column
                ' 0 is used when low BEMF gain is checked and column 1 when it is not. Changing
                ' that checkbox later leaves the shown values as they are until this routine runs
                ' again.
                .Items.Clear()

                ' Allways add the disabled mode as first

                .Items.Add("AUTO-STALL DISABLED")


                ' all Stall Thresh
                If Frm_GUI_Main_Interface.CheckBox__APP_NCV705x4_BEMF_GAIN_LOW.Checked Then
                    ' Stall
                    For loc_array_index = 1 To 15

                        ' Low-gain column. Row 0 is skipped because index 0 is taken by the
                        ' disabled entry.
                        .Items.Add("STALL THRES = " & Str(APP__ACTIONS_NCV705x4.NCV705x4_STALL_THRESHOLD_SETTINGS_Array(loc_array_index, 0)) & " [V]")

                    Next
                Else
                    For loc_array_index = 1 To 15

                        ' High-gain column, with the same row numbering as the low-gain branch.
                        .Items.Add("STALL THRES = " & Str(APP__ACTIONS_NCV705x4.NCV705x4_STALL_THRESHOLD_SETTINGS_Array(loc_array_index, 1)) & " [V]")

                    Next
                End If
                ' Starting the list at APP_NULL selects the disabled entry whenever APP_NULL
                ' equals its index.
                .SelectedIndex = APP_NULL

            End With

            ' set the measured protection values to zero initialy
            ' StallTimeout
            .TxtBox__APP_NCV705x4_STALL_TIMEOUT.Text = ""


            ' SpeedThreshold
            .TxtBox__APP_NCV705x4_SPEED_THRESHOLD.Text = ""

            ' EXtern PWM values

            .TxtBox__APP_NCV705x4_PWM_X.Text = ""
            ' The stall timeout, speed threshold and PWM boxes are emptied. The update routine
            ' turns an empty timeout or speed box into 255 and writes that value back.
            .TxtBox__APP_NCV705x4_PWM_Y.Text = ""

            ' Diagen

            .CheckBox__APP_NCV705x4_DIAGEN.Checked = APP_OFF

            'Motor direction and runhold polarity

            .CheckBox__APP_NCV705x4_DIR_POLARITY.Checked = APP_OFF

            ' Next pulse selector polarity
            .CheckBox__APP_NCV705x4_NXT_PULSE.Checked = APP_OFF

            ' OPEN LOAD timing
            With .ComboBox__APP_NCV705x4_OPEN_LOAD_DETECTION_TIME

                .Items.Clear()

                ' Four detection times in rising order. The selected index is passed unchanged to
                ' WRITE_OPEN_LOAD_CONFIG.
                .Items.Add("Open Coil det. time =   5 [ms]")
                .Items.Add("Open Coil det. time =  25 [ms]")
                .Items.Add("Open Coil det. time =  50 [ms]")
                .Items.Add("Open Coil det. time = 200 [ms]")

                .SelectedIndex = APP_NULL

            End With

            ' Open LOAD attributes
            .CheckBox__APP_NCV705x4_OPENDis_Option_Bit.Checked = APP_OFF
            ' Both open-load option checkboxes are cleared and are sent later together with the
            ' detection-time index.
            .CheckBox__APP_NCV705x4_OPENHiz_Option_Bit.Checked = APP_OFF

            ' Reset the display

            .TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01.Text = ""
            ' Diagnostic boxes 01 to 04 later receive the decoded text of registers 8, 9, 16 and
            ' 17, in that order.
            .TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02.Text = ""
            .TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_03.Text = ""
            .TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_04.Text = ""


        End With


    End Sub

    ' MAIN READ DATA ROUTINES



    '######################################################


    Public Sub GUI__APPLICATION_WINDOW_NCV705x4_READ_MSP_POSITION()

        ' Reads the microstep position of device 0 and shows it with a "(dec)" suffix, so 120
        ' appears as "120 (dec)". Any code other than APP_NULL shows "MSP Read Error" instead. The
        ' two flags start False and are passed to the read command, but neither is displayed.
        Dim ERR_VAR_3 As Byte

        ' LOCAL NON_SPI VARS
        Dim loc_MICROSTEP_POSITION As Integer
        Dim loc_MICROSTEP_vector As Boolean = False
        Dim loc_MICROSTEP_AS5055_tracking_vector As Boolean = False

        ERR_VAR_3 = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__READ_MSP_POSITION(loc_MICROSTEP_POSITION, loc_MICROSTEP_vector, loc_MICROSTEP_AS5055_tracking_vector, 0)

        With Frm_GUI_Main_Interface

            ' The position box is updated only from the return code. The position variable is not
            ' consulted when the read fails.
            If (ERR_VAR_3 = APP_NULL) Then

                'display the real value
                .TxtBox__APP_NCV705x4_POSITION_MSP_VALUE.Text = loc_MICROSTEP_POSITION & " (dec)"

            Else

                .TxtBox__APP_NCV705x4_POSITION_MSP_VALUE.Text = "MSP Read Error"

            End If

        End With

    End Sub

    Public Sub GUI__APPLICATION_WINDOW_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS()

        ' Writes only the IHOLD and IRUN list indices to device 0. It colours both lists yellow on
        ' success and red on any error, and leaves the shared COMM_ERROR box as it is.
        Dim ERR_GENERAL_ERROR_COMMAND As Byte = APP_NULL

        With Frm_GUI_Main_Interface

            'IHOLD  and IRUN CTRL REG 05 - write Reg
            ERR_GENERAL_ERROR_COMMAND = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__WRITE_IHOLD_IRUN(.ComboBox__APP_NCV705x4_IHOLD.SelectedIndex, .ComboBox__APP_NCV705x4_IRUN.SelectedIndex, 0)

            If (ERR_GENERAL_ERROR_COMMAND = APP_NULL) Then
                .ComboBox__APP_NCV705x4_IHOLD.BackColor = GUI_Object_Txt_Color__OK

                .ComboBox__APP_NCV705x4_IRUN.BackColor = GUI_Object_Txt_Color__OK
            Else
                .ComboBox__APP_NCV705x4_IHOLD.BackColor = GUI_Object_Txt_Color__KO

                .ComboBox__APP_NCV705x4_IRUN.BackColor = GUI_Object_Txt_Color__KO

            End If

        End With
    End Sub

    '   Procedure for Updating State of the init process ,, expecting
    Public Sub GUI__APPLICATION_WINDOW_NCV705x4_UPDATE_MOTION_PARAMETERS(ByVal MotorEnabledOption As Boolean, ByVal SleepOption As Boolean)

        ' Sends five writes to device 0 in a fixed order: currents, then interrupts with BEMF
        ' gain, then modes with SleepOption, then motor parameters with MotorEnabledOption and the
        ' stall index, then open-load settings. Each write runs even if an earlier one failed, so
        ' one bad register does not stop the others from being written.
        Dim NCV705x4_ERR As Byte

        ' local collecting err variable
        Dim ERR_VAR_COLLECTING As Integer = APP_NULL
        NCV705x4_ERR = APP_NULL

        With Frm_GUI_Main_Interface

            '1.  (X) IHOLD and IRUN currents - CTRL_REG_05  BAUDR  - IHOLD [3:0] = 00..1111       , IRUN [3:0]  = 0000..1111
            '    Enable BEMF demodulator -  CTRL_REG_04  EN_COM_BEMF  = 0 - disabled , 1 - enabled, GAIN_BEMF_COMP = 0 - High gain, 1 - Low Gain
            '    Enable BEMF Y Comparator resistance testing - CTRL_REG_06  BEMF_Load_Adapt = 0  - disabled , 1 - enabled
            '    Enable interrupts  enable Interrupts CTRL_REG_05    '   BEMF_Load_Adapt - BEMF Line resistance RL dependent threshold (gain) adaptation - only for High Gain B_Sense
            '    INTEN_BEMF_RES,   INTEN_UV1,   INTEN_UV2,   INTEN_UV2M,   INTEN_UV3,   INTEN_UV3M

            '2.  (X) Setting of the stepping modes and Enabling Diagnostics = Bits SM - CTRL_REG_01, SLEEP = off - CTRL_REG_03	
            '    DIAGEN - Ctrl Reg 06

            '3.  (X) Setting Direction,    DIR_POL - CTRl REG 03 = 0 / 1 and RUNHOLD CURR POLARITY = CTRL_REG_03  bit DIR_POL = 0 / 1   NEXT_pulse_Polarity = Bit7 - CTRL_REG_03

            '4. Reading out the BEMF Values - 
            '    Polling on SWITCH_O pin to find out when is it finished to read out the status bits from the MSP device if the UV issue is on the way or Stall



            ' IHOLD  and IRUN CTRL REG 05 - write Reg
            NCV705x4_ERR = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__WRITE_IHOLD_IRUN(.ComboBox__APP_NCV705x4_IHOLD.SelectedIndex, .ComboBox__APP_NCV705x4_IRUN.SelectedIndex, 0)

            ' Byte codes are added into an Integer. At most 5 × 255 = 1275, so the sum cannot
            ' overflow, and it equals APP_NULL only when the codes add back to it.
            ERR_VAR_COLLECTING = ERR_VAR_COLLECTING + NCV705x4_ERR

            ' BEMF Gain settings, Interrupt register write and RUN motion
            NCV705x4_ERR = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__WRITE_INTERRUPTS(.CheckBox__APP_NCV705x4_BEMF_GAIN_LOW.Checked, .CheckBox__APP_NCV705x4_INTEN_BEMF_RES.Checked, .CheckBox__APP_NCV705x4_INTEN_UV1.Checked, .CheckBox__APP_NCV705x4_INTEN_UV2.Checked, .CheckBox__APP_NCV705x4_INTEN_UV2M.Checked, .CheckBox__APP_NCV705x4_INTEN_UV3.Checked, .CheckBox__APP_NCV705x4_INTEN_UV3M.Checked, 0)

            ' The BEMF gain checkbox sent here also decides which stall-threshold column the stall
            ' list was built from.
            ERR_VAR_COLLECTING = ERR_VAR_COLLECTING + NCV705x4_ERR

            '2.  (X) Setting of the stepping modes and Enabling Diagnostics = Bits SM - CTRL_REG_01, SLEEP = off - CTRL_REG_03	
            '    DIAGEN - Ctrl Reg 06
            NCV705x4_ERR = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__WRITE_MODES(.ComboBox__APP_NCV705x4_STEP_MODE.SelectedIndex, .ComboBox__APP_NCV705x4_EMC_SLOPES.SelectedIndex, SleepOption, .CheckBox__APP_NCV705x4_ENH_BEMF_SAMPLING.Checked, .CheckBox__APP_NCV705x4_DIAGEN.Checked, 0)
            ' SleepOption and the enhanced BEMF sampling checkbox are sent together with the
            ' step-mode and EMC-slope indices and DIAGEN.
            ERR_VAR_COLLECTING = ERR_VAR_COLLECTING + NCV705x4_ERR

            'Write REG - CTRL_REG_02 parameters

            '#################
            '#################
            NCV705x4_ERR = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__WRITE_MOTOR_PARAMS(.CheckBox__APP_NCV705x4_DIR_POLARITY.Checked, .CheckBox__APP_NCV705x4_RUN_HOLD_POLARITY.Checked, .CheckBox__APP_NCV705x4_NXT_PULSE.Checked, MotorEnabledOption, .ComboBox__APP_NCV705x4_STALL_THRESHOLD.SelectedIndex, 0)

            ' The stall argument is the list index, where 0 is the disabled entry and 1 to 15 are
            ' threshold rows.
            ERR_VAR_COLLECTING = ERR_VAR_COLLECTING + NCV705x4_ERR

            ' The open-load write takes both option bits and the detection-time index, and it is
            ' the last of the five writes.
            NCV705x4_ERR = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__WRITE_OPEN_LOAD_CONFIG(.CheckBox__APP_NCV705x4_OPENDis_Option_Bit.Checked, .CheckBox__APP_NCV705x4_OPENHiz_Option_Bit.Checked, .ComboBox__APP_NCV705x4_OPEN_LOAD_DETECTION_TIME.SelectedIndex, 0)

            ERR_VAR_COLLECTING = ERR_VAR_COLLECTING + NCV705x4_ERR

            ' The errors of all five writes, summed in ERR_VAR_COLLECTING, decide this box.
            If (ERR_VAR_COLLECTING = APP_NULL) Then
                ' No Error CMMD
                .TxtBox__APP_NCV705x4_COMM_ERROR.Text = ""
                ' Success empties the error text and sets the box to white, which clears any red
                ' left by an earlier update.
                .TxtBox__APP_NCV705x4_COMM_ERROR.BackColor = GUI_Object_Txt_Color__WHITE
            Else
                .TxtBox__APP_NCV705x4_COMM_ERROR.Text = "Last CMD Error"
                ' The box shows a single message and does not name which of the five writes
                ' failed.
                .TxtBox__APP_NCV705x4_COMM_ERROR.BackColor = GUI_Object_Txt_Color__KO
            End If

        End With

    End Sub


    Public Sub GUI__APPLICATION_WINDOW_NCV705x4_UPDATE_BEMF_PWM_UV_ALL()


        ' Copies the interrupt and gain checkboxes into locals. It then writes the interrupts, the
        ' UV1/UV2 thresholds, the speed threshold and the stall timeout to device 0. Each typed
        ' value is clamped to 0..255, and the clamped value is written back to its box before it
        ' is sent.
        Dim Loc_INTEN_UV1 As Boolean
        Dim Loc_INTEN_UV2 As Boolean
        Dim Loc_INTEN_UV3 As Boolean
        Dim Loc_INTEN_UV2M As Boolean
        Dim Loc_INTEN_UV3M As Boolean


        Dim Loc_INTEN_BEMF_RES As Boolean
        Dim Loc_BEMF_GAIN_LOW As Boolean


        ' local collecting err variable
        Dim ERR_VAR_COLLECTING As Integer = APP_NULL

        Dim NCV705x4_ERR As Byte

        ' A Long receives the result of Val, so out-of-range entries such as 300 or -5 reach the
        ' clamp unchanged. A fractional entry is rounded on assignment, so "12.7" becomes 13.
        Dim Dec_Local_Value As Long
        Dim StrTxt As String


        With Frm_GUI_Main_Interface
            ' Collect the values from the GUI
            Loc_INTEN_UV1 = .CheckBox__APP_NCV705x4_INTEN_UV1.Checked
            Loc_INTEN_UV2 = .CheckBox__APP_NCV705x4_INTEN_UV2.Checked
            Loc_INTEN_UV3 = .CheckBox__APP_NCV705x4_INTEN_UV3.Checked
            Loc_INTEN_UV2M = .CheckBox__APP_NCV705x4_INTEN_UV2M.Checked
            Loc_INTEN_UV3M = .CheckBox__APP_NCV705x4_INTEN_UV3M.Checked
            Loc_INTEN_BEMF_RES = .CheckBox__APP_NCV705x4_INTEN_BEMF_RES.Checked
            Loc_BEMF_GAIN_LOW = .CheckBox__APP_NCV705x4_BEMF_GAIN_LOW.Checked


            ' BEMF Gain settings, Interrupt register write and RUN motion
            NCV705x4_ERR = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__WRITE_INTERRUPTS(Loc_BEMF_GAIN_LOW, Loc_INTEN_BEMF_RES, Loc_INTEN_UV1, Loc_INTEN_UV2, Loc_INTEN_UV2M, Loc_INTEN_UV3, Loc_INTEN_UV3M, 0)

            ' The interrupt write uses the same argument order as in the motion update: gain, BEMF
            ' resistance, then UV1, UV2, UV2M, UV3 and UV3M.
            ERR_VAR_COLLECTING = ERR_VAR_COLLECTING + NCV705x4_ERR

            ' Undervoltage_4_5V_THRESHOLDS , UV1 and UV2 write

            NCV705x4_ERR = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__WRITE_UV1_UV2(.ComboBox__APP_NCV705x4_UNDERVOLTAGE_01.SelectedIndex, .ComboBox__APP_NCV705x4_UNDERVOLTAGE_02.SelectedIndex, 0)

            ' The two undervoltage list indices are sent together in one write.
            ERR_VAR_COLLECTING = ERR_VAR_COLLECTING + NCV705x4_ERR

            ' Speed_Threshold Read and write -- Ctrl Reg 01 - X (full Register), Y (full register)

            StrTxt = .TxtBox__APP_NCV705x4_SPEED_THRESHOLD.Text

            ' Test value

            If IsNumeric(StrTxt) Then
                'is Hex? (Hex starts with &H or with &h)
                ' check if the value is with range
                Dec_Local_Value = Val(StrTxt)

                ' conversion to DEC

                If Dec_Local_Value > 255 Then
                    ' Speed is too high

                    Dec_Local_Value = 255
                    ' Text of "300" gives 300, which is clamped to 255. The box is then rewritten
                    ' as " 255", because Str adds a leading space.
                    .TxtBox__APP_NCV705x4_SPEED_THRESHOLD.Text = Str(Dec_Local_Value)

                ElseIf Dec_Local_Value < 0 Then

                    ' too slow speed
                    Dec_Local_Value = 0
                    ' A negative entry such as "-5" is raised to 0, and the box shows " 0".
                    .TxtBox__APP_NCV705x4_SPEED_THRESHOLD.Text = Str(Dec_Local_Value)

                End If
            Else

                ' Text that IsNumeric rejects, including an empty box, is replaced by 255. That
                ' value is both sent and shown.
                Dec_Local_Value = 255
                .TxtBox__APP_NCV705x4_SPEED_THRESHOLD.Text = Str(Dec_Local_Value)

            End If

            ' write command with the correct value
            NCV705x4_ERR = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__WRITE_SPEED_THRESHOLD(Dec_Local_Value, 0)

            ' The speed value is sent only after clamping, so the command never receives anything
            ' outside 0..255.
            ERR_VAR_COLLECTING = ERR_VAR_COLLECTING + NCV705x4_ERR

            'StallTimeout
            StrTxt = .TxtBox__APP_NCV705x4_STALL_TIMEOUT.Text

            ' Test value

            If IsNumeric(StrTxt) Then
                'is Hex? (Hex starts with &H or with &h)
                ' check if the value is with range
                Dec_Local_Value = Val(StrTxt)

                ' conversion to DEC

                If Dec_Local_Value > 255 Then
                    ' Timeout is too long

                    Dec_Local_Value = 255
                    ' The stall timeout follows the same clamp as the speed threshold. For
                    ' example, "1000" is sent as 255 and the box shows " 255".
                    .TxtBox__APP_NCV705x4_STALL_TIMEOUT.Text = Str(Dec_Local_Value)

                ElseIf Dec_Local_Value < 0 Then

                    ' too short timeout
                    Dec_Local_Value = 0
                    ' A negative timeout is raised to 0.
                    .TxtBox__APP_NCV705x4_STALL_TIMEOUT.Text = Str(Dec_Local_Value)

                End If
            Else
                ' not a num

                Dec_Local_Value = 255
                ' An empty or non-numeric timeout box is sent as 255 and rewritten to show it.
                .TxtBox__APP_NCV705x4_STALL_TIMEOUT.Text = Str(Dec_Local_Value)

            End If

            ' write stall token to the register
            NCV705x4_ERR = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__WRITE_STALL_TIMEOUT(Dec_Local_Value, 0)

            ERR_VAR_COLLECTING = ERR_VAR_COLLECTING + NCV705x4_ERR

            ' The four codes from this routine alone decide the shared error box, which replaces
            ' whatever the motion update left in it.
            If (ERR_VAR_COLLECTING = APP_NULL) Then
                ' No Error CMMD
                .TxtBox__APP_NCV705x4_COMM_ERROR.Text = ""
                .TxtBox__APP_NCV705x4_COMM_ERROR.BackColor = GUI_Object_Txt_Color__WHITE
            Else
                .TxtBox__APP_NCV705x4_COMM_ERROR.Text = "Last CMD Error"
                .TxtBox__APP_NCV705x4_COMM_ERROR.BackColor = GUI_Object_Txt_Color__KO
            End If


        End With

    End Sub

    ' All read DIAGNOSTIC Routines
    Public Sub GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_ALL()


        ' Reads all diagnostic registers of device 0 and retries once if the first attempt fails.
        ' After a second failure, only boxes 01 and 02 show "Read error", while 03 and 04 keep
        ' their earlier text.
        Dim ERR_VAR_STATUS_STATUS As Byte

        ERR_VAR_STATUS_STATUS = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__DIAGNOSTICS_READ_ALL(0)

        With Frm_GUI_Main_Interface

            ' There is a single retry, so a persistent fault costs two read attempts before the
            ' error is shown.
            If (ERR_VAR_STATUS_STATUS <> APP_NULL) Then
                ' to be repeated
                ERR_VAR_STATUS_STATUS = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__DIAGNOSTICS_READ_ALL(0)

            End If

            If (ERR_VAR_STATUS_STATUS <> APP_NULL) Then
                ' error
                .TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01.Text = "Read error"
                .TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02.Text = "Read error"
            Else

                ' data read from spi_reg format to display format
                Dim ERR_VAR_08_REG As Integer = APP__ACTIONS_NCV705x4.NCV705x4(APP_NULL).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_08__STATUS_GENERAL_ERRORS.REG_Val

                ' On success, the REG_Val values for registers 8, 9, 16 and 17 are taken from the
                ' memory map of the device entry at index APP_NULL, after the read-all call has
                ' returned.
                Dim ERR_VAR_09_REG As Integer = APP__ACTIONS_NCV705x4.NCV705x4(APP_NULL).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_09__STATUS_INTERRUPTS.REG_Val

                Dim ERR_VAR_16_REG As Integer = APP__ACTIONS_NCV705x4.NCV705x4(APP_NULL).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_16__STATUS_OPEN_SHORTS_X.REG_Val
                Dim ERR_VAR_17_REG As Integer = APP__ACTIONS_NCV705x4.NCV705x4(APP_NULL).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_17__STATUS_OPEN_SHORTS_Y.REG_Val

                ' Data interpretation and display in the GUI

                Dim loc_STATUS_STRING As String


                ' The second argument gives the register number that matches the memory-map entry
                ' read above, so each value is decoded as its own register.
                loc_STATUS_STRING = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__DIAGNOSTICS_REGISTER_DECODE(ERR_VAR_08_REG, 8, 0, 0)
                ' Register 8 Decode
                .TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01.Text = loc_STATUS_STRING

                loc_STATUS_STRING = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__DIAGNOSTICS_REGISTER_DECODE(ERR_VAR_09_REG, 9, 0, 0)
                ' Register 9 Decode
                .TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02.Text = loc_STATUS_STRING


                loc_STATUS_STRING = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__DIAGNOSTICS_REGISTER_DECODE(ERR_VAR_16_REG, 16, 0, 0)
                ' Register 16 Decode
                .TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_03.Text = loc_STATUS_STRING

                ' Register 17 Decode
                loc_STATUS_STRING = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__DIAGNOSTICS_REGISTER_DECODE(ERR_VAR_17_REG, 17, 0, 0)

                ' The box order follows the register order: 01 shows 8, 02 shows 9, 03 shows 16
                ' and 04 shows 17.
                .TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_04.Text = loc_STATUS_STRING

            End If

        End With


    End Sub

    ''' <summary>
    ''' Reads one diagnostic register for DeviceID and returns its value decoded as register 8, or
    ''' an empty string on any error. The _02, _03 and _04 functions that follow differ only in
    ''' their read command and in the register number passed to the decoder, which is 9, 16 and 17.
    ''' </summary>
    Public Function GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_01(Optional ByVal DeviceID As Byte = APP_NULL) As String

        Dim ERR_VAR_STATUS_STATUS As Byte

        ' An empty string is the result whenever the read reports an error, so callers can test
        ' for "" to detect a failure.
        GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_01 = ""

        Dim ERR_VAR_LOCAL_REG_value As Byte
        Dim ERR_VAR_LOCAL_REG_num As Integer

        ERR_VAR_STATUS_STATUS = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__DIAGNOSTICS_READ_DIAG_01(ERR_VAR_LOCAL_REG_num, ERR_VAR_LOCAL_REG_value, DeviceID)

        If (ERR_VAR_STATUS_STATUS = APP_NULL) Then

            ' Here the value passed is a single Byte taken from the read command, whereas the
            ' read-all routine passes an Integer REG_Val.
            GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_01 = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__DIAGNOSTICS_REGISTER_DECODE(ERR_VAR_LOCAL_REG_value, 8, 0, DeviceID)

        End If

    End Function

    Public Function GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_02(Optional ByVal DeviceID As Byte = APP_NULL) As String

        Dim ERR_VAR_STATUS_STATUS As Byte

        GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_02 = ""

        Dim ERR_VAR_LOCAL_REG_value As Byte
        Dim ERR_VAR_LOCAL_REG_num As Integer

        ERR_VAR_STATUS_STATUS = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__DIAGNOSTICS_READ_DIAG_02(ERR_VAR_LOCAL_REG_num, ERR_VAR_LOCAL_REG_value, DeviceID)

        If (ERR_VAR_STATUS_STATUS = APP_NULL) Then

            ' The value is decoded as register 9.
            GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_02 = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__DIAGNOSTICS_REGISTER_DECODE(ERR_VAR_LOCAL_REG_value, 9, 0, DeviceID)

        End If

    End Function


    Public Function GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_03(Optional ByVal DeviceID As Byte = APP_NULL) As String

        Dim ERR_VAR_STATUS_STATUS As Byte

        GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_03 = ""

        Dim ERR_VAR_LOCAL_REG_value As Byte
        Dim ERR_VAR_LOCAL_REG_num As Integer

        ERR_VAR_STATUS_STATUS = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__DIAGNOSTICS_READ_DIAG_03(ERR_VAR_LOCAL_REG_num, ERR_VAR_LOCAL_REG_value, DeviceID)

        If (ERR_VAR_STATUS_STATUS = APP_NULL) Then

            ' The value is decoded as register 16.
            GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_03 = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__DIAGNOSTICS_REGISTER_DECODE(ERR_VAR_LOCAL_REG_value, 16, 0, DeviceID)

        End If

    End Function

    Public Function GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_04(Optional ByVal DeviceID As Byte = APP_NULL) As String

        Dim ERR_VAR_STATUS_STATUS As Byte

        GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_04 = ""

        Dim ERR_VAR_LOCAL_REG_value As Byte
        Dim ERR_VAR_LOCAL_REG_num As Integer

        ERR_VAR_STATUS_STATUS = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__DIAGNOSTICS_READ_DIAG_04(ERR_VAR_LOCAL_REG_num, ERR_VAR_LOCAL_REG_value, DeviceID)

        If (ERR_VAR_STATUS_STATUS = APP_NULL) Then

            ' The value is decoded as register 17.
            GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_04 = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__DIAGNOSTICS_REGISTER_DECODE(ERR_VAR_LOCAL_REG_value, 17, 0, DeviceID)

        End If

    End Function

    ''' <summary>
    ''' Returns the text produced by the BEMF read for DeviceID, called with APP_ON as its third
    ''' argument, or an empty string if the command reports an error. The raw register and status
    ''' outputs stay local.
    ''' </summary>
    Public Function GUI__APPLICATION_WINDOW_NCV705x4_READ_BEMF(Optional ByVal DeviceID As Byte = APP_NULL) As String

        Dim ERR_VAR_STATUS_STATUS As Byte

        Dim loc_Register As Integer = APP_NULL
        Dim loc_transfer_STAT_ST As Byte = APP_NULL
        Dim loc_String_CONVert As String = ""

        ' Default state
        GUI__APPLICATION_WINDOW_NCV705x4_READ_BEMF = ""

        ' The register, status and text locals are filled by the read command itself.
        ERR_VAR_STATUS_STATUS = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__READ_BEMF(loc_Register, loc_transfer_STAT_ST, APP_ON, loc_String_CONVert, DeviceID)

        If ERR_VAR_STATUS_STATUS = APP_NULL Then

            GUI__APPLICATION_WINDOW_NCV705x4_READ_BEMF = loc_String_CONVert

        End If


    End Function

    Public Function GUI__APPLICATION_WINDOW_NCV705x4_READ_SPEED_VALUE(Optional ByVal DeviceID As Byte = APP_NULL) As String

        Dim ERR_VAR_STATUS_STATUS As Byte

        Dim loc_Register As Integer = APP_NULL
        Dim loc_transfer_STAT_ST As Byte = APP_NULL
        Dim loc_String_CONVert As String = ""

        ' Default state
        GUI__APPLICATION_WINDOW_NCV705x4_READ_SPEED_VALUE = ""

        ' The speed read follows the same pattern as the BEMF read, but without the APP_ON
        ' argument.
        ERR_VAR_STATUS_STATUS = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__READ_SPEED(loc_Register, loc_transfer_STAT_ST, loc_String_CONVert, DeviceID)

        If ERR_VAR_STATUS_STATUS = APP_NULL Then

            GUI__APPLICATION_WINDOW_NCV705x4_READ_SPEED_VALUE = loc_String_CONVert

        End If


    End Function

    ''' <summary>
    ''' Declared without an As clause, so its result type is Object. It still holds a String, which
    ''' is empty when the step-loss read fails.
    ''' </summary>
    Public Function GUI__APPLICATION_WINDOW_NCV705x4_READ_STEPLOSS_VALUE(Optional ByVal DeviceID As Byte = APP_NULL)

        Dim ERR_VAR_STATUS_STATUS As Byte

        Dim loc_Register As Integer = APP_NULL
        Dim loc_transfer_STAT_ST As Byte = APP_NULL
        Dim loc_String_CONVert As String = ""

        ' Default state
        GUI__APPLICATION_WINDOW_NCV705x4_READ_STEPLOSS_VALUE = ""

        ERR_VAR_STATUS_STATUS = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__READ_STEPLOSS_VALUE(loc_Register, loc_transfer_STAT_ST, loc_String_CONVert, DeviceID)

        If ERR_VAR_STATUS_STATUS = APP_NULL Then

            GUI__APPLICATION_WINDOW_NCV705x4_READ_STEPLOSS_VALUE = loc_String_CONVert

        End If


    End Function

    ''' <summary>
    ''' Also returns an Object, holding the PWM X text or an empty string on error.
    ''' </summary>
    Public Function GUI__APPLICATION_WINDOW_NCV705x4_READ_PWM_X_VALUE(Optional ByVal DeviceID As Byte = APP_NULL)

        Dim ERR_VAR_STATUS_STATUS As Byte

        Dim loc_Register As Integer = APP_NULL
        Dim loc_transfer_STAT_ST As Byte = APP_NULL
        Dim loc_String_CONVert As String = ""

        ' Default state
        GUI__APPLICATION_WINDOW_NCV705x4_READ_PWM_X_VALUE = ""

        ERR_VAR_STATUS_STATUS = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__READ_PWM_X_VALUE(loc_Register, loc_transfer_STAT_ST, loc_String_CONVert, DeviceID)

        If ERR_VAR_STATUS_STATUS = APP_NULL Then

            GUI__APPLICATION_WINDOW_NCV705x4_READ_PWM_X_VALUE = loc_String_CONVert

        End If


    End Function


    ''' <summary>
    ''' Same as the X variant, but for the Y PWM value.
    ''' </summary>
    Public Function GUI__APPLICATION_WINDOW_NCV705x4_READ_PWM_Y_VALUE(Optional ByVal DeviceID As Byte = APP_NULL)

        Dim ERR_VAR_STATUS_STATUS As Byte

        Dim loc_Register As Integer = APP_NULL
        Dim loc_transfer_STAT_ST As Byte = APP_NULL
        Dim loc_String_CONVert As String = ""

        ' Default state
        GUI__APPLICATION_WINDOW_NCV705x4_READ_PWM_Y_VALUE = ""

        ERR_VAR_STATUS_STATUS = APP__ACTIONS_NCV705x4.NCV705x4_APP_CMD__READ_PWM_Y_VALUE(loc_Register, loc_transfer_STAT_ST, loc_String_CONVert, DeviceID)

        If ERR_VAR_STATUS_STATUS = APP_NULL Then

            GUI__APPLICATION_WINDOW_NCV705x4_READ_PWM_Y_VALUE = loc_String_CONVert

        End If


    End Function

    ' DISABLED LIST FOR NOW
    Public Function GUI_DEBUG_Procedure_01() As Byte

        ' Returns APP_NULL on every path. It fills a four-element array with 1, 2, 4 and 8, where
        ' 2 ^ index is a Double converted to Integer. It then creates the device interface for
        ' three devices and keeps the creation code in ERR_VAR_DEBUG.
        GUI_DEBUG_Procedure_01 = APP_NULL

        Dim INDEX_A_OBJ As Integer
        Dim ERR_VAR_DEBUG As Byte

        Dim local_MSP_user_value() As Integer
        ReDim local_MSP_user_value(3)

        For INDEX_A_OBJ = 0 To 3

            local_MSP_user_value(INDEX_A_OBJ) = 2 ^ INDEX_A_OBJ

        Next


        ERR_VAR_DEBUG = APP__ACTIONS_NCV705x4.NCV705x4_DEVICE_INTERFACE_Create(3, False)

    End Function

    '    '############END of OF OF EXECUTION LIST##################################################

End Module
