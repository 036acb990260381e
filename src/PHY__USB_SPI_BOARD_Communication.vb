''' <summary>
''' PHY layer: the link to the USB-to-SPI board. A frame is set up for one device, shifted out by
''' two transfers and the device's 16-bit answer read back; the chip answers a frame during the
''' next one, so the second transfer brings back the answer to the first. Functions return 0 on
''' success.
''' </summary>
Module PHY__USB_SPI_BOARD_Communication

    Public Class PHY__USB_SPI_BOARD__TYPE
        Public DRV_USBtoSPI_Interface As New DRV_USBtoSPI.USBtoSPI_Adapter
    End Class

    ''' <summary>
    ''' Nothing until the first successful PHY__USB_SPI_Comm_Init.
    ''' </summary>
    Public USB_SPI_Interface As PHY__USB_SPI_BOARD__TYPE

    Private PHY_Tx_DeviceID As Byte
    Private PHY_Tx_Frame As Integer
    Private ReadOnly PHY_Rx_Frame As New Dictionary(Of Byte, Integer)

    Public Function PHY__USB_SPI_Comm_Init(ByVal SPIfrequency_kHz As Integer) As Byte
        Dim Board As New PHY__USB_SPI_BOARD__TYPE
        If Board.DRV_USBtoSPI_Interface.Open(SPIfrequency_kHz) <> 0 Then Return 1
        USB_SPI_Interface = Board
        Return 0
    End Function

    Public Function PHY__USB_SPI_Comm_Close() As Byte
        If IsNothing(USB_SPI_Interface) Then Return 1
        Return CByte(USB_SPI_Interface.DRV_USBtoSPI_Interface.Close())
    End Function

    Public Function PHY__USB_SPI_Comm_Frequency_Change(ByVal SPIfrequency_kHz As Integer) As Integer
        If IsNothing(USB_SPI_Interface) Then Return 1
        Return USB_SPI_Interface.DRV_USBtoSPI_Interface.Frequency_Set(SPIfrequency_kHz)
    End Function

    Public Function PHY__USB_SPI_BufferSetup_Tx(ByVal DeviceID As Byte, ByVal Frame_16bit As Integer) As Byte
        PHY_Tx_DeviceID = DeviceID
        PHY_Tx_Frame = Module_VB_GEN_FUNCTIONS.CInteger(Frame_16bit)
        Return 0
    End Function

    ''' <summary>
    ''' False shifts out the frame set up for the device; True shifts out a NOP frame after it and
    ''' keeps what comes back, the device's answer to that frame.
    ''' </summary>
    Public Function PHY__USB_SPI_Transfer_Data(ByVal Rx_Keep As Boolean) As Byte
        Dim Rx_Frame As Integer
        If IsNothing(USB_SPI_Interface) Then Return 1
        If USB_SPI_Interface.DRV_USBtoSPI_Interface.Transfer(PHY_Tx_DeviceID, If(Rx_Keep, 0, PHY_Tx_Frame), Rx_Frame) <> 0 Then Return 1
        If Rx_Keep Then PHY_Rx_Frame(PHY_Tx_DeviceID) = Rx_Frame
        Return 0
    End Function

    Public Function PHY__USB_SPI_BufferRead_Rx(ByVal DeviceID As Byte, ByRef DeviceAns_16bit As Integer, _
                                               Optional ByRef DeviceAns_HighByte As Byte = Nothing, _
                                               Optional ByRef DeviceAns_LowByte As Byte = Nothing) As Byte
        If Not PHY_Rx_Frame.TryGetValue(DeviceID, DeviceAns_16bit) Then Return 1
        DeviceAns_HighByte = (DeviceAns_16bit >> 8) And &HFF
        DeviceAns_LowByte = DeviceAns_16bit And &HFF
        Return 0
    End Function

End Module
