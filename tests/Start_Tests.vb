''' <summary>
''' Checks that loading the main form fills its lists: nineteen read addresses, and the text of item
''' 15 in the IRUN and stall-threshold lists.
''' </summary>
Public Class Start_Tests

    <Fact>
    Public Sub Loaded_Form_Has_Its_Lists_Filled()
        Dim Frm As Frm_GUI_Main_Interface = Loaded_Form()
        Assert.Equal(19, Frm.Combobox_SPI_GENERAL_COMM_READ_from_ADDR_LIST.Items.Count)
        Assert.Equal("IRUN =  800 [mA]", Frm.ComboBox__APP_NCV705x4_IRUN.Items(15))
        Assert.Equal("STALL THRES =  7.2 [V]", Frm.ComboBox__APP_NCV705x4_STALL_THRESHOLD.Items(15))
    End Sub

End Class
