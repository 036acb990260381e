' Handles the main form's tab events, turning button clicks and text edits into SPI register reads
' and writes and into calls to application-window routines in GUI__MAIN_OPERATIONS. The register
' handlers get an address from a clamped number textbox or from a combobox index, then call
' NCV705x4_READ_REG or NCV705x4_WRITE_REG. All of them print the result into the same three
' readout textboxes, in decimal, hex and binary, or print "ERR =" with the status when the status
' is nonzero. The bus frequency textbox's back color tracks its state: it shows the change color
' on any edit, then OK or KO after the set button applies a clamped value. The remaining handlers
' forward to routines that read or update motor parameters and diagnostics, and some of them put
' the returned value into a textbox.
Partial Public Class Frm_GUI_Main_Interface
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Byte codes 0, 1 and 2 name the decimal, binary and hexadecimal text formats for register
    ''' data.
    ''' </summary>
    Private Enum Combobox_SPI_GENERAL_COMM_ADDR_FORMAT_Type As Byte
        Dec = 0
        Bin = 1
        Hex = 2
    End Enum



    ''' <summary>
    ''' Writes one register. The address comes from the number textbox, limited to 0..8, which is a
    ''' narrower range than the 0..18 allowed by read-by-number. The data byte comes from the data
    ''' textbox, read in the format chosen in the combobox. The device's answer is shown only when
    ''' the echo checkbox is ticked.
    ''' </summary>
    Private Sub Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER_Click(sender As System.Object, e As System.EventArgs) Handles Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER.Click
        Dim ADDR As Integer
        Dim DTX As Integer
        Dim DRX As Integer
        Dim err As Byte
        '---------------------------------------------------------
        'Update and check register address value to write
        ' Empty or non-numeric input stops the click before anything is written. Numbers outside
        ' the range are clamped instead, e.g. 12 becomes 8.
        If Not IsNumeric(Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM.Text) Then Exit Sub
        ' CInt rounds a fractional entry before the clamp, so 3.6 becomes 4, and 2.5 becomes 2 by
        ' banker's rounding. An entry that passes IsNumeric but is too large for Integer, such as
        ' 1e20, makes CInt throw an OverflowException.
        ADDR = CInt(Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM.Text)
        If (ADDR < 0) Then ADDR = 0
        If (ADDR > 8) Then ADDR = 8
        ' Writing the clamped value back lets the textbox show the address that is actually used.
        Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM.Text = CStr(ADDR)
        '------------------------------------
        'Read register data value to write (check data format)
        ' The format combobox index goes straight in as the format code, so its items must keep
        ' the Dec, Bin, Hex order of the enum above. The And with &HFF keeps the converted value
        ' within 0..255, so the Byte parameter of the write cannot overflow.
        DTX = CONV_TxtToByte(Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_DATA.Text, Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT.SelectedIndex) And &HFF
        '-----------------------------------------------------------------------------------------------------------------------------------
        'Execute write command according to the input parameters
        err = APP__ACTIONS_NCV705x4.NCV705x4_WRITE_REG(ADDR, DTX, 0, 0, DRX)
        '-----------------------------------------------------------------------------------------------------------------------------------
        'Check if results must be dump in the relative operator text boxes according to the communication status
        If (CheckBox_SPI_BUS_ECHO_OPTION.Checked = True) Then
            ' On success the echo shows what the write call left in DRX. This path passes 2 as
            ' CHex's second argument and adds no "0x" prefix, while both read handlers pass 4 and
            ' add the prefix.
            If (err = 0) Then
                Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Text = CStr(DRX) & "  (dec)"
                Txtbox_SPI_GENERAL_COMM_READOUT_HEX.Text = CHex(DRX, 2) & "  (hex)"
                Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Text = CBin(DRX, 16) & "  (bin)"
            Else
                ' Str puts a leading space before a non-negative number, so status 3 is shown as
                ' "ERR =  3".
                Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Text = "ERR = " & Str(err)
                Txtbox_SPI_GENERAL_COMM_READOUT_HEX.Text = "ERR = " & Str(err)
                Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Text = "ERR = " & Str(err)
            End If
        End If
        '-----------------------------------------------------------------------------------------------------------------------------------
    End Sub


    Private Sub Txt_COMM_INTERFACE_BUS_FREQUENCY_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txt_COMM_INTERFACE_BUS_FREQUENCY.TextChanged
        ' Every edit sets the change color, including the rewrite made by the set button. That
        ' handler then sets OK or KO after its own rewrite, so the change color stays only after a
        ' user edit.
        Txt_COMM_INTERFACE_BUS_FREQUENCY.BackColor = GUI__MAIN_OPERATIONS.GUI_Object_Txt_Color__CHANGE
    End Sub


    Private Sub Btn_DEBUG_01_Click(sender As System.Object, e As System.EventArgs) Handles Btn_DEBUG_01.Click
        GUI__MAIN_OPERATIONS.GUI_DEBUG_Procedure_01()
    End Sub

    ''' <summary>
    ''' Applies a new SPI bus frequency in kHz. The value is clamped to the limits held in
    ''' GUI__MAIN_OPERATIONS and echoed back into the textbox. The textbox color then reports
    ''' whether the change call succeeded.
    ''' </summary>
    Private Sub Btn_COMM_SPI_FREQUENCY_SET_Click(sender As System.Object, e As System.EventArgs) Handles Btn_COMM_SPI_FREQUENCY_SET.Click
        Dim frequency As Integer
        Dim err As Byte
        ' Val reads leading digits and stops at the first character it cannot parse. So the text "
        ' 400 [kHz]" that this handler writes back parses again as 400. Empty text gives 0, which
        ' the clamp below then raises to the minimum.
        frequency = Val(Txt_COMM_INTERFACE_BUS_FREQUENCY.Text)
        '--------------------------------------------------------------------
        If (frequency < GUI__MAIN_OPERATIONS.comm_interface_spi_frequency_kHz_Min) Then frequency = GUI__MAIN_OPERATIONS.comm_interface_spi_frequency_kHz_Min
        If (frequency > GUI__MAIN_OPERATIONS.comm_interface_spi_frequency_kHz_Max) Then frequency = GUI__MAIN_OPERATIONS.comm_interface_spi_frequency_kHz_Max
        ' Str adds a leading space, so 400 appears as " 400 [kHz]".
        Txt_COMM_INTERFACE_BUS_FREQUENCY.Text = Str(frequency) & " [kHz]"
        ' Taking the status into a Byte throws an OverflowException if it is outside 0..255. Any
        ' nonzero status counts as a failure.
        err = PHY__USB_SPI_Comm_Frequency_Change(frequency)
        If (err = 0) Then
            Txt_COMM_INTERFACE_BUS_FREQUENCY.BackColor = GUI__MAIN_OPERATIONS.GUI_Object_Txt_Color__OK
        Else
            Txt_COMM_INTERFACE_BUS_FREQUENCY.BackColor = GUI__MAIN_OPERATIONS.GUI_Object_Txt_Color__KO
        End If
    End Sub

    ''' <summary>
    ''' The address is the list combobox's SelectedIndex, so the list items must be in register
    ''' order starting at 0. With no item selected, SelectedIndex is -1, and that value goes to the
    ''' read as is.
    ''' </summary>
    Private Sub Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST_Click(sender As System.Object, e As System.EventArgs) Handles Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST.Click
        Dim ADDR As Integer
        Dim DRX As Integer
        Dim err As Byte
        '---------------------------------------------------------
        'Update and check register address value to read
        ADDR = Combobox_SPI_GENERAL_COMM_READ_from_ADDR_LIST.SelectedIndex
        err = APP__ACTIONS_NCV705x4.NCV705x4_READ_REG(ADDR, DRX, 0, 0, 0)
        '-----------------------------------------------------------------------------------------------------------------------------------
        'Check if results must be dump in the relative operator text boxes according to the communication status
        If (err = 0) Then
            Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Text = CStr(DRX) & "  (dec)"
            ' Hex output here gets a "0x" prefix and 4 as CHex's second argument, matching the
            ' read-by-number handler.
            Txtbox_SPI_GENERAL_COMM_READOUT_HEX.Text = "0x" & CHex(DRX, 4) & "  (hex)"
            Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Text = CBin(DRX, 16) & "  (bin)"
        Else
            Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Text = "ERR = " & Str(err)
            Txtbox_SPI_GENERAL_COMM_READOUT_HEX.Text = "ERR = " & Str(err)
            Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Text = "ERR = " & Str(err)
        End If
        '-----------------------------------------------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Reads a register whose address is typed in the textbox. Empty or non-numeric text ends the
    ''' click without a read. Numbers are clamped to 0..18, so 25 becomes 18 and -3 becomes 0, and
    ''' the clamped value is shown back in the textbox.
    ''' </summary>
    Private Sub Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER_Click(sender As System.Object, e As System.EventArgs) Handles Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER.Click
        Dim ADDR As Integer
        Dim DRX As Integer
        Dim err As Byte
        '---------------------------------------------------------
        'Update and check register address value to read
        If Not IsNumeric(Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM.Text) Then Exit Sub
        ' As in the write handler, CInt rounds fractions and throws on values outside the Integer
        ' range.
        ADDR = CInt(Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM.Text)
        If (ADDR < 0) Then ADDR = 0
        If (ADDR > 18) Then ADDR = 18
        Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM.Text = CStr(ADDR)
        '------------------------------------------------------------
        'Execute read command according to the input parameters
        err = APP__ACTIONS_NCV705x4.NCV705x4_READ_REG(ADDR, DRX, 0, 0, 0)
        '-----------------------------------------------------------------------------------------------------------------------------------
        'Check if results must be dump in the relative operator text boxes according to the communication status
        If (err = 0) Then
            Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Text = CStr(DRX) & "  (dec)"
            Txtbox_SPI_GENERAL_COMM_READOUT_HEX.Text = "0x" & CHex(DRX, 4) & "  (hex)"
            Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Text = CBin(DRX, 16) & "  (bin)"
        Else
            Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Text = "ERR = " & Str(err)
            Txtbox_SPI_GENERAL_COMM_READOUT_HEX.Text = "ERR = " & Str(err)
            Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Text = "ERR = " & Str(err)
        End If
        '-----------------------------------------------------------------------------------------------------------------------------------
    End Sub

    Private Sub Btn__APP_NCV705x4_READ_MSP_POSITION_Click(sender As System.Object, e As System.EventArgs) Handles Btn__APP_NCV705x4_READ_MSP_POSITION.Click
        GUI__MAIN_OPERATIONS.GUI__APPLICATION_WINDOW_NCV705x4_READ_MSP_POSITION()
    End Sub

    Private Sub Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS_Click(sender As System.Object, e As System.EventArgs) Handles Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS.Click
        GUI__MAIN_OPERATIONS.GUI__APPLICATION_WINDOW_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS()
    End Sub

    Private Sub Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR_Click(sender As System.Object, e As System.EventArgs) Handles Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR.Click
        ' One routine serves three buttons, and its two Boolean arguments select the action.
        ' Enable passes (True, False), disable passes (False, False), and sleep passes (False,
        ' True).
        GUI__MAIN_OPERATIONS.GUI__APPLICATION_WINDOW_NCV705x4_UPDATE_MOTION_PARAMETERS(True, False)
    End Sub

    Private Sub Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR_Click(sender As System.Object, e As System.EventArgs) Handles Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR.Click
        GUI__MAIN_OPERATIONS.GUI__APPLICATION_WINDOW_NCV705x4_UPDATE_MOTION_PARAMETERS(False, False)
    End Sub

    Private Sub Btn__APP_NCV705x4_SLEEP_MODE_Click(sender As System.Object, e As System.EventArgs) Handles Btn__APP_NCV705x4_SLEEP_MODE.Click
        GUI__MAIN_OPERATIONS.GUI__APPLICATION_WINDOW_NCV705x4_UPDATE_MOTION_PARAMETERS(False, True)
    End Sub

    Private Sub Btn__APP_NCV705x4_READ_DIAGNOSTICS_Click(sender As System.Object, e As System.EventArgs) Handles Btn__APP_NCV705x4_READ_DIAGNOSTICS.Click
        ' Read-all assigns nothing in this handler. Each DIAG button below fills only its own
        ' textbox with the value returned for that diagnostic.
        GUI__MAIN_OPERATIONS.GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_ALL()
    End Sub

    Private Sub Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_01_Click(sender As System.Object, e As System.EventArgs) Handles Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_01.Click
        TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01.Text = GUI__MAIN_OPERATIONS.GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_01(0)
    End Sub

    Private Sub Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_02_Click(sender As System.Object, e As System.EventArgs) Handles Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_02.Click
        TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02.Text = GUI__MAIN_OPERATIONS.GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_02(0)
    End Sub

    Private Sub Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_03_Click(sender As System.Object, e As System.EventArgs) Handles Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_03.Click
        TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_03.Text = GUI__MAIN_OPERATIONS.GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_03(0)
    End Sub

    Private Sub Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_04_Click(sender As System.Object, e As System.EventArgs) Handles Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_04.Click
        TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_04.Text = GUI__MAIN_OPERATIONS.GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_04(0)
    End Sub


    Private Sub Btn__APP_NCV705x4_READ_BEMF_Click(sender As System.Object, e As System.EventArgs) Handles Btn__APP_NCV705x4_READ_BEMF.Click
        ' The BEMF and speed results are assigned to Text directly. The step-loss and PWM results
        ' below are first converted with CStr.
        TxtBox__APP_NCV705x4_BEMF_VALUE.Text = GUI__MAIN_OPERATIONS.GUI__APPLICATION_WINDOW_NCV705x4_READ_BEMF(0)
    End Sub

    Private Sub Btn__APP_NCV705x4_READ_SPEED_Click(sender As System.Object, e As System.EventArgs) Handles Btn__APP_NCV705x4_READ_SPEED.Click
        TxtBox__APP_NCV705x4_SPEED_VALUE.Text = GUI__MAIN_OPERATIONS.GUI__APPLICATION_WINDOW_NCV705x4_READ_SPEED_VALUE(0)
    End Sub

    Private Sub Btn__APP_NCV705x4_READ_STEP_LOSS_Click(sender As System.Object, e As System.EventArgs) Handles Btn__APP_NCV705x4_READ_STEP_LOSS.Click
        ' CStr formats the numeric result using the current culture's number formatting.
        TxtBox__APP_NCV705x4_STEP_LOSS_COUNTER.Text = CStr(GUI__MAIN_OPERATIONS.GUI__APPLICATION_WINDOW_NCV705x4_READ_STEPLOSS_VALUE(0))
    End Sub

    Private Sub Btn__APP_NCV705x4_READ_PWM_X_Click(sender As System.Object, e As System.EventArgs) Handles Btn__APP_NCV705x4_READ_PWM_X.Click
        TxtBox__APP_NCV705x4_PWM_X.Text = CStr(GUI__MAIN_OPERATIONS.GUI__APPLICATION_WINDOW_NCV705x4_READ_PWM_X_VALUE(0))
    End Sub
    Private Sub Btn__APP_NCV705x4_READ_PWM_Y_Click(sender As System.Object, e As System.EventArgs) Handles Btn__APP_NCV705x4_READ_PWM_Y.Click
        TxtBox__APP_NCV705x4_PWM_Y.Text = CStr(GUI__MAIN_OPERATIONS.GUI__APPLICATION_WINDOW_NCV705x4_READ_PWM_Y_VALUE(0))
    End Sub

    Private Sub Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL_Click(sender As System.Object, e As System.EventArgs) Handles Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL.Click
        ' Forwards to a single routine that updates the BEMF, PWM and UV settings together.
        GUI__MAIN_OPERATIONS.GUI__APPLICATION_WINDOW_NCV705x4_UPDATE_BEMF_PWM_UV_ALL()
    End Sub


End Class
