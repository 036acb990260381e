' Handles the main window's lifecycle and two buttons that drive the USB to SPI interface. Loading
' runs the GUI setup routine, and closing asks for confirmation: Ok disconnects the interface,
' while Cancel keeps the window open. The connect button clamps the typed bus frequency into the
' allowed kHz range, writes the clamped value back to the text box and connects with it. The write
' button sends one byte to the register picked from the address list and, if echo is enabled,
' shows the returned value or the error code.
Partial Public Class Frm_GUI_Main_Interface
    Inherits System.Windows.Forms.Form

    Private Sub Frm_GUI_Main_Interface_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call GUI_Setup_Initialization()

    End Sub

    Private Sub Frm_GUI_Main_Interface_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim err As Byte
        Dim retval As MsgBoxResult
        retval = MsgBox("Do you really want to close the application?", MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton1, "EXAMPLE DEVICES - NCV705x4 Stepper Motor Driver GUI")
        ' Only Ok leads to disconnecting the adapter and closing; Cancel keeps the window open. The
        ' frequency button is disabled first so it cannot be used during the disconnect.
        If retval = MsgBoxResult.Ok Then
            Btn_COMM_SPI_FREQUENCY_SET.Enabled = False
            err = GUI_SPI_INTERFACE_Disconnect()
            If err <> 0 Then
                MsgBox("USB to SPI Closing error when shutting down GUI", MsgBoxStyle.Information, "EXAMPLE DEVICES - NCV705x4 Stepper Motor Driver GUI")
            End If
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub Btn_SPI_INTERFACE_CONNECT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SPI_INTERFACE_CONNECT.Click
        Dim frequency As Integer
        ' Val reads only the leading number, so text this handler wrote back, such as " 500
        ' [kHz]", parses again as 500. Text with no leading number gives 0, which the next line
        ' raises to the minimum.
        frequency = Val(Txt_COMM_INTERFACE_BUS_FREQUENCY.Text)
        If frequency < comm_interface_spi_frequency_kHz_Min Then frequency = comm_interface_spi_frequency_kHz_Min
        If frequency > comm_interface_spi_frequency_kHz_Max Then frequency = comm_interface_spi_frequency_kHz_Max
        ' Str puts a leading space before non-negative numbers, so 500 is shown as " 500 [kHz]".
        Txt_COMM_INTERFACE_BUS_FREQUENCY.Text = Str(frequency) + " [kHz]"
        Call GUI_SPI_INTERFACE_Connect(frequency)
    End Sub


    Private Sub Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.Click
        Dim ADDR As Integer
        Dim DTX As Integer
        Dim DRX As Integer
        Dim err As Byte

        ' The list position is used directly as the register address, so the list order must match
        ' the address order.
        ADDR = Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.SelectedIndex
        ' And 255 keeps only the low byte, so a converted value of &H1A5 is sent as &HA5.
        DTX = CONV_TxtToByte(Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_DATA.Text, Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT.SelectedIndex) And 255

        err = NCV705x4_WRITE_REG(ADDR, DTX, 0, 0, DRX)
        ' The readout boxes change only when echo is checked, so with echo off a failed write
        ' shows nothing.
        If CheckBox_SPI_BUS_ECHO_OPTION.Checked = True Then
            If err = 0 Then
                Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Text = DRX & "  (dec)"
                Txtbox_SPI_GENERAL_COMM_READOUT_HEX.Text = CHex(DRX, 2) & "  (hex)"
                Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Text = CBin(DRX, 16) & "  (bin)"
            Else
                Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Text = "ERR = " & Str(err)
                Txtbox_SPI_GENERAL_COMM_READOUT_HEX.Text = "ERR = " & Str(err)
                Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Text = "ERR = " & Str(err)
            End If
        End If

    End Sub

End Class
