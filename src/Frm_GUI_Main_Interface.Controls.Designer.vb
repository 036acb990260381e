Partial Class Frm_GUI_Main_Interface
    Inherits System.Windows.Forms.Form

    Friend WithEvents Btn_DEBUG_01 As System.Windows.Forms.Button
    Friend WithEvents Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT As System.Windows.Forms.ComboBox
    Friend WithEvents MAIN_TabControl_Page_02 As System.Windows.Forms.TabControl
    Friend WithEvents MAIN_TabControl_Page_01 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_SPI_INTERFACE_CONNECT As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_NCV70514_GENERAL_COMM As System.Windows.Forms.Panel
    Friend WithEvents Lbl_NCV70514_GUI_SPI_GENERAL_COMM As System.Windows.Forms.Label
    Friend WithEvents Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST As System.Windows.Forms.Button
    Friend WithEvents Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER As System.Windows.Forms.Button
    Friend WithEvents Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST As System.Windows.Forms.ComboBox
    Friend WithEvents Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM As System.Windows.Forms.TextBox
    Friend WithEvents Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_DATA As System.Windows.Forms.TextBox
    Friend WithEvents Txtbox_SPI_GENERAL_COMM_READOUT_DEC As System.Windows.Forms.TextBox
    Friend WithEvents Txtbox_SPI_GENERAL_COMM_READOUT_BIN As System.Windows.Forms.TextBox
    Friend WithEvents Txtbox_SPI_GENERAL_COMM_READOUT_HEX As System.Windows.Forms.TextBox
    Friend WithEvents Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM As System.Windows.Forms.TextBox
    Friend WithEvents Combobox_SPI_GENERAL_COMM_READ_from_ADDR_LIST As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_SPI_BUS_ECHO_OPTION As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox__APP_NCV705x4_DIR_POLARITY As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox__APP_NCV705x4_STEP_MODE As System.Windows.Forms.ComboBox
    Friend WithEvents Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox__APP_NCV705x4_EMC_SLOPES As System.Windows.Forms.ComboBox
    Friend WithEvents Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR As System.Windows.Forms.Button
    Friend WithEvents CheckBox__APP_NCV705x4_RUN_HOLD_POLARITY As System.Windows.Forms.CheckBox
    Friend WithEvents Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR As System.Windows.Forms.Button
    Friend WithEvents CheckBox__APP_NCV705x4_NXT_PULSE As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox__APP_NCV705x4_DIAGEN As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox__APP_NCV705x4_IRUN As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox__APP_NCV705x4_IHOLD As System.Windows.Forms.ComboBox
    Friend WithEvents Btn__APP_NCV705x4_SLEEP_MODE As System.Windows.Forms.Button
    Friend WithEvents CheckBox__APP_NCV705x4_ENH_BEMF_SAMPLING As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox__APP_NCV705x4_INTEN_BEMF_RES As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox__APP_NCV705x4_BEMF_GAIN_LOW As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox__APP_NCV705x4_STALL_THRESHOLD As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox__APP_NCV705x4_UNDERVOLTAGE_02 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox__APP_NCV705x4_UNDERVOLTAGE_01 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_COMM_INTERFACE_BUS_FREQUENCY As System.Windows.Forms.TextBox
    Friend WithEvents Btn_COMM_SPI_FREQUENCY_SET As System.Windows.Forms.Button
    Friend WithEvents TxtBox__APP_NCV705x4_STALL_TIMEOUT As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox__APP_NCV705x4_INTEN_UV3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox__APP_NCV705x4_INTEN_UV3M As System.Windows.Forms.CheckBox

End Class
