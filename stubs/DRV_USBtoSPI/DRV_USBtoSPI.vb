''' <summary>
''' STAND-IN, not a real driver: the USB-to-SPI adapter and the NCV705x4 chips on its bus are a
''' device that can't be had here, so this small library plays both. Each chip select keeps one
''' register file, bank 0 at 0x00..0x0F and bank 1 at 0x10..0x1F, and bit 7 of register 7 selects
''' the bank. A frame whose bits 15..12 are nonzero writes its low byte at that address; any other
''' frame reads the address in bits 11..8. The chip answers a frame during the next one: a read
''' with the register's byte, a write with the byte now held. Status registers start at 0 or at
''' the hex address=value pairs of the environment variable NCV705x4_STANDIN_REGS (08=06,1E=41).
''' </summary>
Public Class USBtoSPI_Adapter

    Public Class USBtoSPI_Status
        Public Driver_Name As String = "NCV705x4 USB-to-SPI adapter stand-in (no hardware)"
        Public Driver_IsConnected As Boolean
    End Class

    ''' <summary>
    ''' Whether the stand-in adapter is plugged in; a test may unplug it to see the no-adapter path.
    ''' </summary>
    Public Shared Plugged As Boolean = True

    Public ReadOnly Status As New USBtoSPI_Status
    Public Frequency_kHz As Integer

    Private ReadOnly Chips As New Dictionary(Of Byte, Byte())
    Private ReadOnly Answers As New Dictionary(Of Byte, Integer)

    Public Function Open(ByVal SPIfrequency_kHz As Integer) As Integer
        If Not Plugged Then Return 1
        Frequency_kHz = SPIfrequency_kHz
        Status.Driver_IsConnected = True
        Return 0
    End Function

    Public Function Close() As Integer
        If Not Status.Driver_IsConnected Then Return 1
        Status.Driver_IsConnected = False
        Return 0
    End Function

    Public Function Frequency_Set(ByVal SPIfrequency_kHz As Integer) As Integer
        If Not Status.Driver_IsConnected Then Return 1
        Frequency_kHz = SPIfrequency_kHz
        Return 0
    End Function

    ''' <summary>
    ''' The register file of the chip on chip select DeviceID, made at its first use.
    ''' </summary>
    Public Function Registers(ByVal DeviceID As Byte) As Byte()
        If Not Chips.ContainsKey(DeviceID) Then
            Dim Regs(&H1F) As Byte
            Dim Seeds As String = Environment.GetEnvironmentVariable("NCV705x4_STANDIN_REGS")
            If Not String.IsNullOrEmpty(Seeds) Then
                For Each Seed As String In Seeds.Split(","c)
                    Dim Pair As String() = Seed.Split("="c)
                    Regs(Convert.ToInt32(Pair(0).Trim(), 16) And &H1F) = Convert.ToByte(Pair(1).Trim(), 16)
                Next
            End If
            Chips(DeviceID) = Regs
        End If
        Return Chips(DeviceID)
    End Function

    ''' <summary>
    ''' Shifts one 16-bit frame to the chip on DeviceID and hands back in Rx_Frame what the chip
    ''' shifts out meanwhile, its answer to the frame before. Nonzero while not connected.
    ''' </summary>
    Public Function Transfer(ByVal DeviceID As Byte, ByVal Tx_Frame As Integer, ByRef Rx_Frame As Integer) As Integer
        If Not Status.Driver_IsConnected Then Return 1
        Dim Regs As Byte() = Registers(DeviceID)
        Dim Addr As Integer = (Tx_Frame >> 12) And &HF
        Dim IsWrite As Boolean = (Addr <> 0)
        If Not IsWrite Then Addr = (Tx_Frame >> 8) And &HF
        If Addr <> 7 AndAlso (Regs(7) And &H80) <> 0 Then Addr = Addr + &H10
        If IsWrite Then Regs(Addr) = CByte(Tx_Frame And &HFF)
        Rx_Frame = 0
        Answers.TryGetValue(DeviceID, Rx_Frame)
        Answers(DeviceID) = Regs(Addr)
        Return 0
    End Function

End Class
