Imports WindowsApplication1.APP__ACTIONS_NCV705x4
Imports WindowsApplication1.PHY__USB_SPI_BOARD_Communication

''' <summary>
''' Tab "02 - APPLICATION CMD": motion, currents, BEMF/PWM/UV settings and the status reads.
''' </summary>
Public Class Application_Tab_Tests

    ''' <summary>
    ''' Tests on this tab share this setup: the connected form with the application tab selected, so
    ''' each button acts on the adapter's register file for chip select 0.
    ''' </summary>
    Private Function Connected_Application_Tab() As Frm_GUI_Main_Interface
        Dim Frm As Frm_GUI_Main_Interface = Connected_Form()
        Frm.MAIN_TabControl_Page_02.SelectedTab = Frm.TabPage1
        Return Frm
    End Function

    <Fact>
    Public Sub Update_Currents_Writes_Register_2()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Application_Tab()
        Frm.ComboBox__APP_NCV705x4_IHOLD.SelectedIndex = 3
        Frm.ComboBox__APP_NCV705x4_IRUN.SelectedIndex = 10
        Frm.Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS.PerformClick()
        Assert.Equal(&H3A, Chip()(2))
        Assert.Equal(Drawing.Color.Yellow, Frm.ComboBox__APP_NCV705x4_IHOLD.BackColor)
        Assert.Equal(Drawing.Color.Yellow, Frm.ComboBox__APP_NCV705x4_IRUN.BackColor)
    End Sub

    <Fact>
    Public Sub Enable_Motor_Writes_Registers_2_7_3_1_And_0x14()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Application_Tab()
        Frm.ComboBox__APP_NCV705x4_IHOLD.SelectedIndex = 3
        Frm.ComboBox__APP_NCV705x4_IRUN.SelectedIndex = 10
        Frm.CheckBox__APP_NCV705x4_BEMF_GAIN_LOW.Checked = True
        Frm.CheckBox__APP_NCV705x4_INTEN_UV1.Checked = True
        Frm.ComboBox__APP_NCV705x4_STEP_MODE.SelectedIndex = 3
        Frm.ComboBox__APP_NCV705x4_EMC_SLOPES.SelectedIndex = 2
        Frm.ComboBox__APP_NCV705x4_OPEN_LOAD_DETECTION_TIME.SelectedIndex = 3
        Frm.CheckBox__APP_NCV705x4_OPENDis_Option_Bit.Checked = True
        Frm.Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR.PerformClick()
        Assert.Equal(&H3A, Chip()(2))
        Assert.Equal(&H50, Chip()(7))
        Assert.Equal(&H23, Chip()(3))
        Assert.Equal(&H10, Chip()(1))
        Assert.Equal(&HE, Chip()(&H14))
        Assert.Equal("", Frm.TxtBox__APP_NCV705x4_COMM_ERROR.Text)
        ' The driver's memory map must match what was written: only MOTEN is set, as in register 1
        ' = 0x10.
        With NCV705x4(0).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_01__CTRL_DIR_MOT_STALL
            Assert.Equal({False, False, False, True}, {.DIRP_BitVal, .RHBP_BitVal, .NXTP_BitVal, .MOTEN_BitVal})
        End With
    End Sub

    <Fact>
    Public Sub Disable_Clears_Moten_And_Sleep_Sets_The_Sleep_Bit()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Application_Tab()
        Frm.ComboBox__APP_NCV705x4_STEP_MODE.SelectedIndex = 3
        Frm.ComboBox__APP_NCV705x4_EMC_SLOPES.SelectedIndex = 2
        Frm.Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR.PerformClick()
        Frm.Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR.PerformClick()
        Assert.Equal(0, Chip()(1))
        Assert.Equal(&H23, Chip()(3))
        Frm.Btn__APP_NCV705x4_SLEEP_MODE.PerformClick()
        Assert.Equal(&H2B, Chip()(3))
    End Sub

    <Fact>
    Public Sub Every_Flag_And_Field_Lands_On_Its_Bits()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Application_Tab()
        Frm.ComboBox__APP_NCV705x4_IHOLD.SelectedIndex = 15
        Frm.ComboBox__APP_NCV705x4_IRUN.SelectedIndex = 0
        For Each Flag As CheckBox In {Frm.CheckBox__APP_NCV705x4_DIR_POLARITY, Frm.CheckBox__APP_NCV705x4_RUN_HOLD_POLARITY,
                                      Frm.CheckBox__APP_NCV705x4_NXT_PULSE, Frm.CheckBox__APP_NCV705x4_ENH_BEMF_SAMPLING,
                                      Frm.CheckBox__APP_NCV705x4_DIAGEN, Frm.CheckBox__APP_NCV705x4_INTEN_BEMF_RES,
                                      Frm.CheckBox__APP_NCV705x4_INTEN_UV2, Frm.CheckBox__APP_NCV705x4_INTEN_UV2M,
                                      Frm.CheckBox__APP_NCV705x4_INTEN_UV3, Frm.CheckBox__APP_NCV705x4_INTEN_UV3M,
                                      Frm.CheckBox__APP_NCV705x4_OPENHiz_Option_Bit}
            Flag.Checked = True
        Next
        Frm.ComboBox__APP_NCV705x4_STALL_THRESHOLD.SelectedIndex = 15
        Frm.ComboBox__APP_NCV705x4_STEP_MODE.SelectedIndex = 7
        Frm.ComboBox__APP_NCV705x4_OPEN_LOAD_DETECTION_TIME.SelectedIndex = 1
        Frm.Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR.PerformClick()
        ' IHOLD 15 and IRUN 0 give 0xF0. Register 1 is 0xEF, which is all ones except 0x10,
        ' because disable clears the MOTEN bit while the polarity flags and stall threshold 15 are
        ' set.
        Assert.Equal(&HF0, Chip()(2))
        Assert.Equal(&HEF, Chip()(1))
        With NCV705x4(0).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_01__CTRL_DIR_MOT_STALL
            Assert.Equal({True, True, True, False}, {.DIRP_BitVal, .RHBP_BitVal, .NXTP_BitVal, .MOTEN_BitVal})
        End With
        Assert.Equal(&HC7, Chip()(3))
        Assert.Equal(&H2F, Chip()(7))
        Assert.Equal(&H5, Chip()(&H14))
    End Sub

    <Fact>
    Public Sub Update_All_Writes_Registers_7_6_5_And_4_With_Clamped_Values()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Application_Tab()
        Frm.CheckBox__APP_NCV705x4_BEMF_GAIN_LOW.Checked = True
        Frm.CheckBox__APP_NCV705x4_INTEN_UV1.Checked = True
        Frm.ComboBox__APP_NCV705x4_UNDERVOLTAGE_01.SelectedIndex = 4
        Frm.ComboBox__APP_NCV705x4_UNDERVOLTAGE_02.SelectedIndex = 9
        Frm.TxtBox__APP_NCV705x4_SPEED_THRESHOLD.Text = "300"
        Frm.TxtBox__APP_NCV705x4_STALL_TIMEOUT.Text = "-5"
        Frm.Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL.PerformClick()
        Assert.Equal(&H50, Chip()(7))
        ' The two undervoltage indexes fill one nibble each, 4 and 9 giving 0x49.
        Assert.Equal(&H49, Chip()(6))
        Assert.Equal(" 255", Frm.TxtBox__APP_NCV705x4_SPEED_THRESHOLD.Text)
        Assert.Equal(255, Chip()(5))
        Assert.Equal(" 0", Frm.TxtBox__APP_NCV705x4_STALL_TIMEOUT.Text)
        Assert.Equal(0, Chip()(4))
    End Sub

    <Fact>
    Public Sub Speed_And_Timeout_Keep_Values_In_Range_And_Take_255_For_Text()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Application_Tab()
        Frm.TxtBox__APP_NCV705x4_SPEED_THRESHOLD.Text = "abc"
        Frm.TxtBox__APP_NCV705x4_STALL_TIMEOUT.Text = "40"
        Frm.Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL.PerformClick()
        Assert.Equal(" 255", Frm.TxtBox__APP_NCV705x4_SPEED_THRESHOLD.Text)
        Assert.Equal(255, Chip()(5))
        Assert.Equal("40", Frm.TxtBox__APP_NCV705x4_STALL_TIMEOUT.Text)
        Assert.Equal(40, Chip()(4))
    End Sub

    <Fact>
    Public Sub Read_Position_Checks_The_Parity_Bit()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Application_Tab()
        Chip()(&HA) = &HC5
        Frm.Btn__APP_NCV705x4_READ_MSP_POSITION.PerformClick()
        Assert.Equal("69 (dec)", Frm.TxtBox__APP_NCV705x4_POSITION_MSP_VALUE.Text)
        Chip()(&HA) = &H45
        Frm.Btn__APP_NCV705x4_READ_MSP_POSITION.PerformClick()
        Assert.Equal("MSP Read Error", Frm.TxtBox__APP_NCV705x4_POSITION_MSP_VALUE.Text)
        Chip()(&HA) = &H3
        Frm.Btn__APP_NCV705x4_READ_MSP_POSITION.PerformClick()
        Assert.Equal("3 (dec)", Frm.TxtBox__APP_NCV705x4_POSITION_MSP_VALUE.Text)
    End Sub

    <Fact>
    Public Sub Read_Diagnostics_Decodes_The_Four_Status_Registers()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Application_Tab()
        Chip()(8) = &H6 : Chip()(9) = &H10 : Chip()(&H1E) = &H41 : Chip()(&H1F) = &H40
        Frm.Btn__APP_NCV705x4_READ_DIAGNOSTICS.PerformClick()
        Assert.Equal("   TW  STALL", Frm.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01.Text)
        Assert.Equal("   UV1", Frm.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02.Text)
        Assert.Equal("   OPEN X  SHRT_XN_T", Frm.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_03.Text)
        Assert.Equal("   OPEN Y", Frm.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_04.Text)
    End Sub

    <Fact>
    Public Sub Each_Diagnostic_Button_Reads_Its_Own_Register()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Application_Tab()
        Chip()(8) = &H1 : Chip()(9) = &H2 : Chip()(&H1E) = &H4 : Chip()(&H1F) = &H8
        Frm.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_01.PerformClick()
        Frm.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_02.PerformClick()
        Frm.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_03.PerformClick()
        Frm.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_04.PerformClick()
        Assert.Equal("   HR", Frm.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01.Text)
        Assert.Equal("   UV3", Frm.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02.Text)
        Assert.Equal("   SHRT_XN_B", Frm.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_03.Text)
        Assert.Equal("   SHRT_YP_B", Frm.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_04.Text)
    End Sub

    <Fact>
    Public Sub Decode_Tables_Of_Registers_8_9_16_And_17()
        Assert.Equal("   PAR_0x08  SPIErr  SHORT  OPEN  TSD  TW  STALL  HR", NCV705x4_APP_CMD__DIAGNOSTICS_REGISTER_DECODE(&HFF, 8))
        Assert.Equal("   PAR_0x09  ORErr  BEMFRes  UV1  UV2  UV2M  UV3  UV3M", NCV705x4_APP_CMD__DIAGNOSTICS_REGISTER_DECODE(&HFF, 9))
        Assert.Equal("   PAR_0x1E  OPEN X  STEP0_pin  STEP1_pin  SHRT_XP_B  SHRT_XP_T  SHRT_XN_B  SHRT_XN_T", NCV705x4_APP_CMD__DIAGNOSTICS_REGISTER_DECODE(&HFF, 16))
        Assert.Equal("   PAR_0x1F  OPEN Y  RHB_pin  DIR_pin  SHRT_YP_B  SHRT_YP_T  SHRT_YN_B  SHRT_YN_T", NCV705x4_APP_CMD__DIAGNOSTICS_REGISTER_DECODE(&HFF, 17))
        Assert.Equal(" ", NCV705x4_APP_CMD__DIAGNOSTICS_REGISTER_DECODE(0, 8))
    End Sub

    <Fact>
    Public Sub Status_Reads_Show_Bemf_Speed_Steploss_And_Pwm()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Application_Tab()
        Chip()(7) = &H40 : Chip()(&HB) = &H2A : Chip()(&HC) = 50 : Chip()(&HD) = 7 : Chip()(&HE) = &H6F : Chip()(&HF) = 31
        Frm.Btn__APP_NCV705x4_READ_BEMF.PerformClick()
        Frm.Btn__APP_NCV705x4_READ_SPEED.PerformClick()
        Frm.Btn__APP_NCV705x4_READ_STEP_LOSS.PerformClick()
        Frm.Btn__APP_NCV705x4_READ_PWM_X.PerformClick()
        Frm.Btn__APP_NCV705x4_READ_PWM_Y.PerformClick()
        ' Reading BEMF first reads register 7 into the memory map, because that register sets the
        ' scale.
        Assert.Equal(&H40, APP__ACTIONS_NCV705x4.NCV705x4(0).NCV705x4_INTERFACE.MEMORY_MAP.SPI_REG_07__CTRL_BANK_BEMFSET_UVx_INT.REG_Val)
        Assert.Equal(" 10 (dec)  =  2.41 [V]  / Xcoil  / (-)", Frm.TxtBox__APP_NCV705x4_BEMF_VALUE.Text)
        Assert.Equal(" 50 (dec) =  1000 [us]", Frm.TxtBox__APP_NCV705x4_SPEED_VALUE.Text)
        Assert.Equal(" 7 (dec)", Frm.TxtBox__APP_NCV705x4_STEP_LOSS_COUNTER.Text)
        Assert.Equal("TOPX SIGNX  15 (dec)  =  .48 (%)", Frm.TxtBox__APP_NCV705x4_PWM_X.Text)
        Assert.Equal(" 31 (dec)  =  1 (%)", Frm.TxtBox__APP_NCV705x4_PWM_Y.Text)
        Chip()(7) = 0
        Frm.Btn__APP_NCV705x4_READ_BEMF.PerformClick()
        Assert.Equal(" 10 (dec)  =  1.205 [V]  / Xcoil  / (-)", Frm.TxtBox__APP_NCV705x4_BEMF_VALUE.Text)
    End Sub

    <Fact>
    Public Sub A_Second_Device_Is_Written_Read_And_Stored_On_Its_Own()
        Connected_Application_Tab()
        Assert.Equal(0, NCV705x4_DEVICE_INTERFACE_Create(2))
        Dim Chip_1 As Byte() = USB_SPI_Interface.DRV_USBtoSPI_Interface.Registers(1)
        Chip_1(7) = &H35 : Chip_1(&HB) = &HA : Chip_1(&HC) = 50 : Chip_1(&HD) = 7 : Chip_1(&H1E) = &H41 : Chip()(7) = &H40
        Assert.Equal(0, NCV705x4_WRITE_REG(8, 44, 1))
        Assert.Equal({44, &H35, &H40}, {Chip_1(&H14), Chip_1(7), Chip()(7)})
        Assert.Equal("   OPEN X  SHRT_XN_T", GUI__APPLICATION_WINDOW_NCV705x4_DIAGNOSTICS_READ_DIAG_03(1))
        Assert.Equal(" 10 (dec)  =  1.205 [V]  / Xcoil  / (+)", GUI__APPLICATION_WINDOW_NCV705x4_READ_BEMF(1))
        GUI__APPLICATION_WINDOW_NCV705x4_READ_SPEED_VALUE(1)
        GUI__APPLICATION_WINDOW_NCV705x4_READ_STEPLOSS_VALUE(1)
        With NCV705x4(1).NCV705x4_INTERFACE.MEMORY_MAP
            Assert.Equal({50, 7}, {.SPI_REG_12__STATUS_SPEED.REG_Val, .SPI_REG_13__STATUS_STEPLOSS.REG_Val})
        End With
    End Sub

    <Fact>
    Public Sub With_The_Adapter_Closed_The_Commands_Show_Their_Errors_Without_Throwing()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Application_Tab()
        PHY__USB_SPI_Comm_Close()
        Frm.Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR.PerformClick()
        Assert.Equal("Last CMD Error", Frm.TxtBox__APP_NCV705x4_COMM_ERROR.Text)
        Assert.Equal(Drawing.Color.Red, Frm.TxtBox__APP_NCV705x4_COMM_ERROR.BackColor)
        Frm.TxtBox__APP_NCV705x4_COMM_ERROR.Text = ""
        Frm.Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL.PerformClick()
        Assert.Equal(" 255", Frm.TxtBox__APP_NCV705x4_STALL_TIMEOUT.Text)
        Assert.Equal("Last CMD Error", Frm.TxtBox__APP_NCV705x4_COMM_ERROR.Text)
        Frm.Btn__APP_NCV705x4_READ_DIAGNOSTICS.PerformClick()
        Assert.Equal("Read error", Frm.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01.Text)
        Assert.Equal("Read error", Frm.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02.Text)
        Frm.Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS.PerformClick()
        Assert.Equal(Drawing.Color.Red, Frm.ComboBox__APP_NCV705x4_IRUN.BackColor)
        Frm.Btn__APP_NCV705x4_READ_MSP_POSITION.PerformClick()
        Assert.Equal("MSP Read Error", Frm.TxtBox__APP_NCV705x4_POSITION_MSP_VALUE.Text)
    End Sub

End Class
