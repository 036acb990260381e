Imports WindowsApplication1.PHY__USB_SPI_BOARD_Communication

''' <summary>
''' Tab "01 - MAIN": connect, bus frequency, register write and read, closing.
''' </summary>
Public Class Main_Tab_Tests

    <Fact>
    Public Sub Connect_Clamps_The_Frequency_And_Opens_The_Adapter()
        ' Typing 50, below the range the form accepts: after CONNECT the box reads " 100 [kHz]"
        ' and the adapter's Frequency_kHz is 100, so the value is raised to 100 before it is sent.
        ' The connect must open exactly one message box, and that box must name the driver.
        Dim Frm As Frm_GUI_Main_Interface = Loaded_Form()
        Frm.Txt_COMM_INTERFACE_BUS_FREQUENCY.Text = "50"
        Dim Texts As List(Of String) = Closing_MsgBoxes(Sub() Frm.Btn_SPI_INTERFACE_CONNECT.PerformClick())
        Assert.Equal(" 100 [kHz]", Frm.Txt_COMM_INTERFACE_BUS_FREQUENCY.Text)
        Assert.Equal(100, USB_SPI_Interface.DRV_USBtoSPI_Interface.Frequency_kHz)
        Assert.True(Frm.Btn_COMM_SPI_FREQUENCY_SET.Enabled)
        Assert.Equal(Drawing.Color.Yellow, Frm.Txt_COMM_INTERFACE_BUS_FREQUENCY.BackColor)
        Assert.Contains(USB_SPI_Interface.DRV_USBtoSPI_Interface.Status.Driver_Name, Assert.Single(Texts))
    End Sub

    <Fact>
    Public Sub Connect_Without_An_Adapter_Turns_Red_And_Says_So()
        Dim Frm As Frm_GUI_Main_Interface = Loaded_Form()
        Dim Texts As List(Of String)
        ' Plugged outlives this test, so the Finally sets it back to True even if the click
        ' throws. Without that, later connects in the same run would find no adapter, and so would
        ' every test built on Connected_Form.
        DRV_USBtoSPI.USBtoSPI_Adapter.Plugged = False
        Try
            Texts = Closing_MsgBoxes(Sub() Frm.Btn_SPI_INTERFACE_CONNECT.PerformClick())
        Finally
            DRV_USBtoSPI.USBtoSPI_Adapter.Plugged = True
        End Try
        Assert.Equal(Drawing.Color.Red, Frm.Txt_COMM_INTERFACE_BUS_FREQUENCY.BackColor)
        ' A failed connect shows up in two ways: the frequency box turns Red, and a single message
        ' box opens with the not-found text.
        Assert.StartsWith("No USB to SPI Communicator found", Assert.Single(Texts))
    End Sub

    <Fact>
    Public Sub Set_Frequency_Clamps_And_Reaches_The_Adapter()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Form()
        Frm.Txt_COMM_INTERFACE_BUS_FREQUENCY.Text = "2500"
        ' Typing alone turns the box Aqua before SET is clicked. SET then lowers 2500 to 1000,
        ' sends 1000 to the adapter and turns the box Yellow, the same color a successful connect
        ' leaves.
        Assert.Equal(Drawing.Color.Aqua, Frm.Txt_COMM_INTERFACE_BUS_FREQUENCY.BackColor)
        Frm.Btn_COMM_SPI_FREQUENCY_SET.PerformClick()
        Assert.Equal(" 1000 [kHz]", Frm.Txt_COMM_INTERFACE_BUS_FREQUENCY.Text)
        Assert.Equal(1000, USB_SPI_Interface.DRV_USBtoSPI_Interface.Frequency_kHz)
        Assert.Equal(Drawing.Color.Yellow, Frm.Txt_COMM_INTERFACE_BUS_FREQUENCY.BackColor)
    End Sub

    <Fact>
    Public Sub Set_Frequency_On_A_Closed_Adapter_Turns_Red()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Form()
        ' Closing the communication after connecting makes the following SET fail. The test
        ' expects that failure as a Red box and not as an exception.
        PHY__USB_SPI_Comm_Close()
        Frm.Btn_COMM_SPI_FREQUENCY_SET.PerformClick()
        Assert.Equal(Drawing.Color.Red, Frm.Txt_COMM_INTERFACE_BUS_FREQUENCY.BackColor)
    End Sub

    <Fact>
    Public Sub Write_To_Addr_List_Sends_The_Data_And_Echoes_It()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Form()
        ' List item 2 targets register 2, and format 2 reads the data as hex, so "5A" is written
        ' as 90.
        Frm.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.SelectedIndex = 2
        Frm.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT.SelectedIndex = 2
        Frm.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_DATA.Text = "5A"
        Frm.CheckBox_SPI_BUS_ECHO_OPTION.Checked = True
        Frm.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.PerformClick()
        Assert.Equal(&H5A, Chip()(2))
        ' With echo on, the write fills all three readouts. The hex echo reads "5A" with no prefix
        ' or padding, unlike the read below, which shows "0x005A". Binary is padded to 16 digits.
        Assert.Equal("90  (dec)", Frm.Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Text)
        Assert.Equal("5A  (hex)", Frm.Txtbox_SPI_GENERAL_COMM_READOUT_HEX.Text)
        Assert.Equal("0000000001011010  (bin)", Frm.Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Text)
    End Sub

    <Fact>
    Public Sub Write_Of_Reg_0x14_Switches_To_Bank_1_And_Back_Keeping_Register_7()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Form()
        Chip()(7) = &H35
        ' List item 8 targets register 0x14. "300" in the default decimal format keeps only its
        ' low byte, 300 - 256 = 44. Register 4 ending at 0 and register 7 still holding 0x35 check
        ' that the switch to bank 1 is undone and register 7 is left as it was.
        Frm.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.SelectedIndex = 8
        Frm.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_DATA.Text = "300"
        Frm.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.PerformClick()
        Assert.Equal(44, Chip()(&H14))
        Assert.Equal(0, Chip()(4))
        Assert.Equal(&H35, Chip()(7))
    End Sub

    <Fact>
    Public Sub Write_To_Addr_Idx_Clamps_The_Index_To_8()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Form()
        ' The index 12 is cut to 8, written back into the box, and then used like list item 8.
        ' "1011" in binary (format 1) is 11, which lands in register 0x14.
        Frm.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM.Text = "12"
        Frm.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT.SelectedIndex = 1
        Frm.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_DATA.Text = "1011"
        Frm.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER.PerformClick()
        Assert.Equal("8", Frm.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM.Text)
        Assert.Equal(11, Chip()(&H14))
        ' An empty index writes nothing. Data "1" in binary would have stored 1, yet register 0x14
        ' keeps 11.
        Frm.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM.Text = ""
        Frm.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_DATA.Text = "1"
        Frm.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER.PerformClick()
        Assert.Equal(11, Chip()(&H14))
    End Sub

    <Fact>
    Public Sub Read_From_Addr_List_Shows_The_Register()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Form()
        Chip()(2) = &H5A
        Frm.Combobox_SPI_GENERAL_COMM_READ_from_ADDR_LIST.SelectedIndex = 2
        Frm.Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST.PerformClick()
        Assert.Equal("90  (dec)", Frm.Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Text)
        ' A read shows hex as four digits with a "0x" prefix: 0x5A becomes "0x005A".
        Assert.Equal("0x005A  (hex)", Frm.Txtbox_SPI_GENERAL_COMM_READOUT_HEX.Text)
        Assert.Equal("0000000001011010  (bin)", Frm.Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Text)
    End Sub

    <Fact>
    Public Sub Read_List_Items_16_To_18_Are_The_Bank_1_Registers()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Form()
        ' Each register gets its own value so each readout shows which register was read. Items
        ' 16, 17 and 18 give 30, 31 and 20, which are registers 0x1E, 0x1F and 0x14. Register 7
        ' must still be 0 afterwards.
        Chip()(&HE) = 1 : Chip()(&H1E) = 30 : Chip()(&H1F) = 31 : Chip()(&H14) = 20
        Dim Shown As New List(Of String)
        For Item As Integer = 16 To 18
            Frm.Combobox_SPI_GENERAL_COMM_READ_from_ADDR_LIST.SelectedIndex = Item
            Frm.Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST.PerformClick()
            Shown.Add(Frm.Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Text)
        Next
        Assert.Equal({"30  (dec)", "31  (dec)", "20  (dec)"}, Shown)
        Assert.Equal(0, Chip()(7))
    End Sub

    <Fact>
    Public Sub Read_From_Addr_Idx_Clamps_The_Index_To_18()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Form()
        Chip()(&H14) = 20
        ' The index 25 is cut to 18 and read like list item 18, which is register 0x14 and gives
        ' 20. With "abc" nothing is read: the readout keeps 20 although the register now holds 21.
        Frm.Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM.Text = "25"
        Frm.Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER.PerformClick()
        Assert.Equal("18", Frm.Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM.Text)
        Assert.Equal("20  (dec)", Frm.Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Text)
        Frm.Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM.Text = "abc"
        Chip()(&H14) = 21
        Frm.Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER.PerformClick()
        Assert.Equal("20  (dec)", Frm.Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Text)
    End Sub

    <Fact>
    Public Sub Write_And_Read_Before_Connecting_Show_Err_255()
        Dim Frm As Frm_GUI_Main_Interface = Loaded_Form()
        ' With the communication closed, both the write and the read put "ERR =  255" in the
        ' readouts. BIN is cleared in between, so the final check proves that the read wrote it
        ' itself.
        PHY__USB_SPI_Comm_Close()
        Frm.CheckBox_SPI_BUS_ECHO_OPTION.Checked = True
        Frm.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.PerformClick()
        Assert.Equal("ERR =  255", Frm.Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Text)
        Frm.Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Text = ""
        Frm.Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER.PerformClick()
        Assert.Equal("ERR =  255", Frm.Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Text)
        Assert.Equal("ERR =  255", Frm.Txtbox_SPI_GENERAL_COMM_READOUT_HEX.Text)
        Assert.Equal("ERR =  255", Frm.Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Text)
    End Sub

    <Fact>
    Public Sub Closing_The_Window_After_Ok_Closes_The_Adapter()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Form()
        ' Answering OK to the single close question lets the form close, and closing disconnects
        ' the driver.
        Dim Texts As List(Of String) = Closing_MsgBoxes(Sub() Frm.Close())
        Assert.Equal("Do you really want to close the application?", Assert.Single(Texts))
        Assert.False(USB_SPI_Interface.DRV_USBtoSPI_Interface.Status.Driver_IsConnected)
    End Sub

    <Fact>
    Public Sub Closing_The_Window_After_Cancel_Keeps_It_Open_And_Connected()
        Dim Frm As Frm_GUI_Main_Interface = Connected_Form()
        ' Cancel keeps the form alive and visible, and it leaves the driver connected.
        Closing_MsgBoxes(Sub() Frm.Close(), DialogResult.Cancel)
        Assert.False(Frm.IsDisposed)
        Assert.True(Frm.Visible)
        Assert.True(USB_SPI_Interface.DRV_USBtoSPI_Interface.Status.Driver_IsConnected)
    End Sub

    <Fact>
    Public Sub Closing_Without_Ever_Connecting_Only_Shows_The_Closing_Error()
        Dim Frm As Frm_GUI_Main_Interface = Loaded_Form()
        ' With the interface set to Nothing, the last message box must be the closing error. Last,
        ' not Single, lets other boxes open before it.
        USB_SPI_Interface = Nothing
        Dim Texts As List(Of String) = Closing_MsgBoxes(Sub() Frm.Close())
        Assert.Equal("USB to SPI Closing error when shutting down GUI", Texts.Last())
    End Sub

    <Fact>
    Public Sub Typed_Data_Is_Read_As_Dec_Bin_Or_Hex_Like_Val()
        ' Format 0 is decimal, 1 is binary and 2 is hex. "300" comes back as 300, so the cut to 44
        ' seen above happens after conversion. A digit outside the base, such as "2" in binary or
        ' "zz" in hex, gives 0 rather than an error.
        Assert.Equal(300, CONV_TxtToByte("300", 0))
        Assert.Equal(11, CONV_TxtToByte("1011", 1))
        Assert.Equal(90, CONV_TxtToByte("5A", 2))
        Assert.Equal(0, CONV_TxtToByte("2", 1))
        Assert.Equal(0, CONV_TxtToByte("zz", 2))
    End Sub

End Class
