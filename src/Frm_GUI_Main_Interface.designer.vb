Partial Class Frm_GUI_Main_Interface
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_GUI_Main_Interface))
        Me.Btn_DEBUG_01 = New System.Windows.Forms.Button()
        Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT = New System.Windows.Forms.ComboBox()
        Me.MAIN_TabControl_Page_02 = New System.Windows.Forms.TabControl()
        Me.MAIN_TabControl_Page_01 = New System.Windows.Forms.TabPage()
        Me.Panel_NCV70514_GENERAL_COMM = New System.Windows.Forms.Panel()
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER = New System.Windows.Forms.Button()
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST = New System.Windows.Forms.Button()
        Me.CheckBox_SPI_BUS_ECHO_OPTION = New System.Windows.Forms.CheckBox()
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_DEC = New System.Windows.Forms.TextBox()
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_BIN = New System.Windows.Forms.TextBox()
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_HEX = New System.Windows.Forms.TextBox()
        Me.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_DATA = New System.Windows.Forms.TextBox()
        Me.Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM = New System.Windows.Forms.TextBox()
        Me.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM = New System.Windows.Forms.TextBox()
        Me.Combobox_SPI_GENERAL_COMM_READ_from_ADDR_LIST = New System.Windows.Forms.ComboBox()
        Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST = New System.Windows.Forms.ComboBox()
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER = New System.Windows.Forms.Button()
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST = New System.Windows.Forms.Button()
        Me.Lbl_NCV70514_GUI_SPI_GENERAL_COMM = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Btn_COMM_SPI_FREQUENCY_SET = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Txt_COMM_INTERFACE_BUS_FREQUENCY = New System.Windows.Forms.TextBox()
        Me.Btn_SPI_INTERFACE_CONNECT = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_04 = New System.Windows.Forms.Button()
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_03 = New System.Windows.Forms.Button()
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_02 = New System.Windows.Forms.Button()
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_01 = New System.Windows.Forms.Button()
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_04 = New System.Windows.Forms.TextBox()
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_03 = New System.Windows.Forms.TextBox()
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02 = New System.Windows.Forms.TextBox()
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01 = New System.Windows.Forms.TextBox()
        Me.TxtBox__APP_NCV705x4_COMM_ERROR = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL = New System.Windows.Forms.Button()
        Me.Btn__APP_NCV705x4_READ_PWM_Y = New System.Windows.Forms.Button()
        Me.TxtBox__APP_NCV705x4_SPEED_VALUE = New System.Windows.Forms.TextBox()
        Me.Btn__APP_NCV705x4_READ_SPEED = New System.Windows.Forms.Button()
        Me.Btn__APP_NCV705x4_READ_STEP_LOSS = New System.Windows.Forms.Button()
        Me.TxtBox__APP_NCV705x4_SPEED_THRESHOLD = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtBox__APP_NCV705x4_STALL_TIMEOUT = New System.Windows.Forms.TextBox()
        Me.Btn__APP_NCV705x4_READ_BEMF = New System.Windows.Forms.Button()
        Me.Btn__APP_NCV705x4_READ_PWM_X = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckBox__APP_NCV705x4_INTEN_UV3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox__APP_NCV705x4_INTEN_UV3M = New System.Windows.Forms.CheckBox()
        Me.CheckBox__APP_NCV705x4_INTEN_UV2M = New System.Windows.Forms.CheckBox()
        Me.CheckBox__APP_NCV705x4_INTEN_UV2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox__APP_NCV705x4_INTEN_UV1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox__APP_NCV705x4_INTEN_BEMF_RES = New System.Windows.Forms.CheckBox()
        Me.CheckBox__APP_NCV705x4_BEMF_GAIN_LOW = New System.Windows.Forms.CheckBox()
        Me.TxtBox__APP_NCV705x4_PWM_Y = New System.Windows.Forms.TextBox()
        Me.TxtBox__APP_NCV705x4_STEP_LOSS_COUNTER = New System.Windows.Forms.TextBox()
        Me.TxtBox__APP_NCV705x4_PWM_X = New System.Windows.Forms.TextBox()
        Me.TxtBox__APP_NCV705x4_BEMF_VALUE = New System.Windows.Forms.TextBox()
        Me.ComboBox__APP_NCV705x4_UNDERVOLTAGE_02 = New System.Windows.Forms.ComboBox()
        Me.ComboBox__APP_NCV705x4_UNDERVOLTAGE_01 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CheckBox__APP_NCV705x4_OPENHiz_Option_Bit = New System.Windows.Forms.CheckBox()
        Me.CheckBox__APP_NCV705x4_OPENDis_Option_Bit = New System.Windows.Forms.CheckBox()
        Me.ComboBox__APP_NCV705x4_OPEN_LOAD_DETECTION_TIME = New System.Windows.Forms.ComboBox()
        Me.CheckBox__APP_NCV705x4_ENH_BEMF_SAMPLING = New System.Windows.Forms.CheckBox()
        Me.CheckBox__APP_NCV705x4_DIAGEN = New System.Windows.Forms.CheckBox()
        Me.CheckBox__APP_NCV705x4_NXT_PULSE = New System.Windows.Forms.CheckBox()
        Me.ComboBox__APP_NCV705x4_STEP_MODE = New System.Windows.Forms.ComboBox()
        Me.ComboBox__APP_NCV705x4_EMC_SLOPES = New System.Windows.Forms.ComboBox()
        Me.Btn__APP_NCV705x4_READ_MSP_POSITION = New System.Windows.Forms.Button()
        Me.CheckBox__APP_NCV705x4_RUN_HOLD_POLARITY = New System.Windows.Forms.CheckBox()
        Me.Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR = New System.Windows.Forms.Button()
        Me.CheckBox__APP_NCV705x4_DIR_POLARITY = New System.Windows.Forms.CheckBox()
        Me.TxtBox__APP_NCV705x4_POSITION_MSP_VALUE = New System.Windows.Forms.TextBox()
        Me.ComboBox__APP_NCV705x4_IRUN = New System.Windows.Forms.ComboBox()
        Me.ComboBox__APP_NCV705x4_IHOLD = New System.Windows.Forms.ComboBox()
        Me.Btn__APP_NCV705x4_SLEEP_MODE = New System.Windows.Forms.Button()
        Me.Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR = New System.Windows.Forms.Button()
        Me.Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox__APP_NCV705x4_STALL_THRESHOLD = New System.Windows.Forms.ComboBox()
        Me.MAIN_TabControl_Page_02.SuspendLayout()
        Me.MAIN_TabControl_Page_01.SuspendLayout()
        Me.Panel_NCV70514_GENERAL_COMM.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_DEBUG_01
        '
        Me.Btn_DEBUG_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_DEBUG_01.Location = New System.Drawing.Point(415, 62)
        Me.Btn_DEBUG_01.Name = "Btn_DEBUG_01"
        Me.Btn_DEBUG_01.Size = New System.Drawing.Size(94, 23)
        Me.Btn_DEBUG_01.TabIndex = 0
        Me.Btn_DEBUG_01.Text = "DEBUG"
        Me.Btn_DEBUG_01.UseVisualStyleBackColor = False
        Me.Btn_DEBUG_01.Visible = False
        '
        'Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT
        '
        Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT.FormattingEnabled = True
        Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT.Items.AddRange(New Object() {"ITEM 01: ------", "ITEM 02: ------"})
        Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT.Location = New System.Drawing.Point(346, 61)
        Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT.Name = "Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT"
        Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT.Size = New System.Drawing.Size(75, 21)
        Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT.TabIndex = 1
        Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT.Tag = ""
        '
        'MAIN_TabControl_Page_02
        '
        Me.MAIN_TabControl_Page_02.Controls.Add(Me.MAIN_TabControl_Page_01)
        Me.MAIN_TabControl_Page_02.Controls.Add(Me.TabPage1)
        Me.MAIN_TabControl_Page_02.Location = New System.Drawing.Point(12, 12)
        Me.MAIN_TabControl_Page_02.Name = "MAIN_TabControl_Page_02"
        Me.MAIN_TabControl_Page_02.SelectedIndex = 0
        Me.MAIN_TabControl_Page_02.Size = New System.Drawing.Size(918, 430)
        Me.MAIN_TabControl_Page_02.TabIndex = 2
        '
        'MAIN_TabControl_Page_01
        '
        Me.MAIN_TabControl_Page_01.Controls.Add(Me.Panel_NCV70514_GENERAL_COMM)
        Me.MAIN_TabControl_Page_01.Controls.Add(Me.PictureBox1)
        Me.MAIN_TabControl_Page_01.Controls.Add(Me.Panel3)
        Me.MAIN_TabControl_Page_01.Location = New System.Drawing.Point(4, 22)
        Me.MAIN_TabControl_Page_01.Name = "MAIN_TabControl_Page_01"
        Me.MAIN_TabControl_Page_01.Padding = New System.Windows.Forms.Padding(3)
        Me.MAIN_TabControl_Page_01.Size = New System.Drawing.Size(910, 404)
        Me.MAIN_TabControl_Page_01.TabIndex = 0
        Me.MAIN_TabControl_Page_01.Text = "01 - MAIN"
        Me.MAIN_TabControl_Page_01.UseVisualStyleBackColor = True
        '
        'Panel_NCV70514_GENERAL_COMM
        '
        Me.Panel_NCV70514_GENERAL_COMM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_NCV70514_GENERAL_COMM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_NCV70514_GENERAL_COMM.Controls.Add(Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER)
        Me.Panel_NCV70514_GENERAL_COMM.Controls.Add(Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST)
        Me.Panel_NCV70514_GENERAL_COMM.Controls.Add(Me.CheckBox_SPI_BUS_ECHO_OPTION)
        Me.Panel_NCV70514_GENERAL_COMM.Controls.Add(Me.Txtbox_SPI_GENERAL_COMM_READOUT_DEC)
        Me.Panel_NCV70514_GENERAL_COMM.Controls.Add(Me.Txtbox_SPI_GENERAL_COMM_READOUT_BIN)
        Me.Panel_NCV70514_GENERAL_COMM.Controls.Add(Me.Txtbox_SPI_GENERAL_COMM_READOUT_HEX)
        Me.Panel_NCV70514_GENERAL_COMM.Controls.Add(Me.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_DATA)
        Me.Panel_NCV70514_GENERAL_COMM.Controls.Add(Me.Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM)
        Me.Panel_NCV70514_GENERAL_COMM.Controls.Add(Me.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM)
        Me.Panel_NCV70514_GENERAL_COMM.Controls.Add(Me.Combobox_SPI_GENERAL_COMM_READ_from_ADDR_LIST)
        Me.Panel_NCV70514_GENERAL_COMM.Controls.Add(Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST)
        Me.Panel_NCV70514_GENERAL_COMM.Controls.Add(Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER)
        Me.Panel_NCV70514_GENERAL_COMM.Controls.Add(Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST)
        Me.Panel_NCV70514_GENERAL_COMM.Controls.Add(Me.Lbl_NCV70514_GUI_SPI_GENERAL_COMM)
        Me.Panel_NCV70514_GENERAL_COMM.Controls.Add(Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_FORMAT)
        Me.Panel_NCV70514_GENERAL_COMM.Location = New System.Drawing.Point(25, 147)
        Me.Panel_NCV70514_GENERAL_COMM.Name = "Panel_NCV70514_GENERAL_COMM"
        Me.Panel_NCV70514_GENERAL_COMM.Size = New System.Drawing.Size(534, 196)
        Me.Panel_NCV70514_GENERAL_COMM.TabIndex = 5
        '
        'Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER
        '
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER.BackColor = System.Drawing.Color.Silver
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER.Location = New System.Drawing.Point(11, 139)
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER.Name = "Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER"
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER.Size = New System.Drawing.Size(165, 23)
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER.TabIndex = 8
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER.Text = "READ From ADDR IDX#"
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER.UseVisualStyleBackColor = False
        '
        'Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST
        '
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST.BackColor = System.Drawing.Color.Silver
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST.Location = New System.Drawing.Point(16, 110)
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST.Name = "Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST"
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST.Size = New System.Drawing.Size(160, 23)
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST.TabIndex = 7
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST.Text = "READ from ADDR LIST"
        Me.Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST.UseVisualStyleBackColor = False
        '
        'CheckBox_SPI_BUS_ECHO_OPTION
        '
        Me.CheckBox_SPI_BUS_ECHO_OPTION.AutoSize = True
        Me.CheckBox_SPI_BUS_ECHO_OPTION.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckBox_SPI_BUS_ECHO_OPTION.Location = New System.Drawing.Point(443, 63)
        Me.CheckBox_SPI_BUS_ECHO_OPTION.Name = "CheckBox_SPI_BUS_ECHO_OPTION"
        Me.CheckBox_SPI_BUS_ECHO_OPTION.Size = New System.Drawing.Size(72, 17)
        Me.CheckBox_SPI_BUS_ECHO_OPTION.TabIndex = 6
        Me.CheckBox_SPI_BUS_ECHO_OPTION.Text = "Bus Echo"
        Me.CheckBox_SPI_BUS_ECHO_OPTION.UseVisualStyleBackColor = False
        '
        'Txtbox_SPI_GENERAL_COMM_READOUT_DEC
        '
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Location = New System.Drawing.Point(344, 113)
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Name = "Txtbox_SPI_GENERAL_COMM_READOUT_DEC"
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_DEC.Size = New System.Drawing.Size(171, 22)
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_DEC.TabIndex = 3
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_DEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtbox_SPI_GENERAL_COMM_READOUT_BIN
        '
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Location = New System.Drawing.Point(344, 138)
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Name = "Txtbox_SPI_GENERAL_COMM_READOUT_BIN"
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_BIN.Size = New System.Drawing.Size(171, 22)
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_BIN.TabIndex = 3
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_BIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtbox_SPI_GENERAL_COMM_READOUT_HEX
        '
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_HEX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_HEX.Location = New System.Drawing.Point(344, 164)
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_HEX.Name = "Txtbox_SPI_GENERAL_COMM_READOUT_HEX"
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_HEX.Size = New System.Drawing.Size(171, 22)
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_HEX.TabIndex = 3
        Me.Txtbox_SPI_GENERAL_COMM_READOUT_HEX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_DATA
        '
        Me.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_DATA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_DATA.Location = New System.Drawing.Point(346, 35)
        Me.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_DATA.Name = "Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_DATA"
        Me.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_DATA.Size = New System.Drawing.Size(169, 22)
        Me.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST_DATA.TabIndex = 3
        '
        'Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM
        '
        Me.Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM.Location = New System.Drawing.Point(182, 139)
        Me.Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM.Name = "Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM"
        Me.Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM.Size = New System.Drawing.Size(53, 22)
        Me.Txtbox_SPI_GENERAL_COMM_READ_from_ADDR_NUM.TabIndex = 3
        '
        'Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM
        '
        Me.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM.Location = New System.Drawing.Point(182, 64)
        Me.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM.Name = "Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM"
        Me.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM.Size = New System.Drawing.Size(53, 22)
        Me.Txtbox_SPI_GENERAL_COMM_WRITE_to_ADDR_NUM.TabIndex = 3
        '
        'Combobox_SPI_GENERAL_COMM_READ_from_ADDR_LIST
        '
        Me.Combobox_SPI_GENERAL_COMM_READ_from_ADDR_LIST.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combobox_SPI_GENERAL_COMM_READ_from_ADDR_LIST.FormattingEnabled = True
        Me.Combobox_SPI_GENERAL_COMM_READ_from_ADDR_LIST.Location = New System.Drawing.Point(182, 112)
        Me.Combobox_SPI_GENERAL_COMM_READ_from_ADDR_LIST.Name = "Combobox_SPI_GENERAL_COMM_READ_from_ADDR_LIST"
        Me.Combobox_SPI_GENERAL_COMM_READ_from_ADDR_LIST.Size = New System.Drawing.Size(146, 21)
        Me.Combobox_SPI_GENERAL_COMM_READ_from_ADDR_LIST.TabIndex = 2
        '
        'Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST
        '
        Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.FormattingEnabled = True
        Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.Location = New System.Drawing.Point(182, 35)
        Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.Name = "Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST"
        Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.Size = New System.Drawing.Size(146, 21)
        Me.Combobox_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.TabIndex = 2
        '
        'Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER
        '
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER.Location = New System.Drawing.Point(22, 63)
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER.Name = "Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER"
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER.Size = New System.Drawing.Size(153, 23)
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER.TabIndex = 1
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER.Text = "WRITE to ADDR IDX#"
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_NUMBER.UseVisualStyleBackColor = False
        '
        'Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST
        '
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.Location = New System.Drawing.Point(24, 34)
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.Name = "Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST"
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.Size = New System.Drawing.Size(152, 23)
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.TabIndex = 1
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.Text = "WRITE to ADDR LIST"
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_SPI_GENERAL_COMM_WRITE_to_ADDR_LIST.UseVisualStyleBackColor = False
        '
        'Lbl_NCV70514_GUI_SPI_GENERAL_COMM
        '
        Me.Lbl_NCV70514_GUI_SPI_GENERAL_COMM.AutoSize = True
        Me.Lbl_NCV70514_GUI_SPI_GENERAL_COMM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lbl_NCV70514_GUI_SPI_GENERAL_COMM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_NCV70514_GUI_SPI_GENERAL_COMM.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_NCV70514_GUI_SPI_GENERAL_COMM.Location = New System.Drawing.Point(-1, -1)
        Me.Lbl_NCV70514_GUI_SPI_GENERAL_COMM.Name = "Lbl_NCV70514_GUI_SPI_GENERAL_COMM"
        Me.Lbl_NCV70514_GUI_SPI_GENERAL_COMM.Size = New System.Drawing.Size(331, 16)
        Me.Lbl_NCV70514_GUI_SPI_GENERAL_COMM.TabIndex = 0
        Me.Lbl_NCV70514_GUI_SPI_GENERAL_COMM.Text = "NCV70514 SPI GENERAL COMMUNICATION GUI"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(712, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(202, 77)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Btn_COMM_SPI_FREQUENCY_SET)
        Me.Panel3.Controls.Add(Me.CheckBox1)
        Me.Panel3.Controls.Add(Me.Btn_DEBUG_01)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.TextBox3)
        Me.Panel3.Controls.Add(Me.Txt_COMM_INTERFACE_BUS_FREQUENCY)
        Me.Panel3.Controls.Add(Me.Btn_SPI_INTERFACE_CONNECT)
        Me.Panel3.Location = New System.Drawing.Point(25, 21)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(534, 111)
        Me.Panel3.TabIndex = 5
        '
        'Btn_COMM_SPI_FREQUENCY_SET
        '
        Me.Btn_COMM_SPI_FREQUENCY_SET.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_COMM_SPI_FREQUENCY_SET.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_COMM_SPI_FREQUENCY_SET.Location = New System.Drawing.Point(222, 34)
        Me.Btn_COMM_SPI_FREQUENCY_SET.Name = "Btn_COMM_SPI_FREQUENCY_SET"
        Me.Btn_COMM_SPI_FREQUENCY_SET.Size = New System.Drawing.Size(124, 23)
        Me.Btn_COMM_SPI_FREQUENCY_SET.TabIndex = 5
        Me.Btn_COMM_SPI_FREQUENCY_SET.Text = "SET FREQUENCY"
        Me.Btn_COMM_SPI_FREQUENCY_SET.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox1.Location = New System.Drawing.Point(16, 68)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(181, 17)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "SET VALUES to  GUI DEFAULT"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-1, -1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(178, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "COMM INTERFACE SETUP"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(373, 37)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(138, 20)
        Me.TextBox3.TabIndex = 3
        Me.TextBox3.Visible = False
        '
        'Txt_COMM_INTERFACE_BUS_FREQUENCY
        '
        Me.Txt_COMM_INTERFACE_BUS_FREQUENCY.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_COMM_INTERFACE_BUS_FREQUENCY.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_COMM_INTERFACE_BUS_FREQUENCY.Location = New System.Drawing.Point(222, 65)
        Me.Txt_COMM_INTERFACE_BUS_FREQUENCY.Name = "Txt_COMM_INTERFACE_BUS_FREQUENCY"
        Me.Txt_COMM_INTERFACE_BUS_FREQUENCY.Size = New System.Drawing.Size(124, 21)
        Me.Txt_COMM_INTERFACE_BUS_FREQUENCY.TabIndex = 3
        Me.Txt_COMM_INTERFACE_BUS_FREQUENCY.Text = "300 [kHz]"
        Me.Txt_COMM_INTERFACE_BUS_FREQUENCY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Btn_SPI_INTERFACE_CONNECT
        '
        Me.Btn_SPI_INTERFACE_CONNECT.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_SPI_INTERFACE_CONNECT.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_SPI_INTERFACE_CONNECT.Location = New System.Drawing.Point(15, 34)
        Me.Btn_SPI_INTERFACE_CONNECT.Name = "Btn_SPI_INTERFACE_CONNECT"
        Me.Btn_SPI_INTERFACE_CONNECT.Size = New System.Drawing.Size(188, 24)
        Me.Btn_SPI_INTERFACE_CONNECT.TabIndex = 3
        Me.Btn_SPI_INTERFACE_CONNECT.Text = "SPI INTERFACE CONNECT"
        Me.Btn_SPI_INTERFACE_CONNECT.UseVisualStyleBackColor = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Controls.Add(Me.TxtBox__APP_NCV705x4_COMM_ERROR)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(910, 404)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "02 - APPLICATION CMD"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_04)
        Me.Panel4.Controls.Add(Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_03)
        Me.Panel4.Controls.Add(Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_02)
        Me.Panel4.Controls.Add(Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_01)
        Me.Panel4.Controls.Add(Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_04)
        Me.Panel4.Controls.Add(Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_03)
        Me.Panel4.Controls.Add(Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02)
        Me.Panel4.Controls.Add(Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01)
        Me.Panel4.Location = New System.Drawing.Point(7, 247)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(463, 151)
        Me.Panel4.TabIndex = 8
        '
        'Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_04
        '
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_04.Location = New System.Drawing.Point(4, 121)
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_04.Name = "Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_04"
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_04.Size = New System.Drawing.Size(71, 23)
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_04.TabIndex = 9
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_04.Text = "S-O-Y"
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_04.UseVisualStyleBackColor = False
        '
        'Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_03
        '
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_03.Location = New System.Drawing.Point(4, 93)
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_03.Name = "Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_03"
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_03.Size = New System.Drawing.Size(71, 23)
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_03.TabIndex = 8
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_03.Text = "S-O-X"
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_03.UseVisualStyleBackColor = False
        '
        'Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_02
        '
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_02.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_02.Location = New System.Drawing.Point(6, 65)
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_02.Name = "Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_02"
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_02.Size = New System.Drawing.Size(69, 21)
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_02.TabIndex = 7
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_02.Text = "INTs"
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_02.UseVisualStyleBackColor = False
        '
        'Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_01
        '
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_01.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_01.Location = New System.Drawing.Point(6, 35)
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_01.Name = "Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_01"
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_01.Size = New System.Drawing.Size(69, 21)
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_01.TabIndex = 7
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_01.Text = "General"
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_01.UseVisualStyleBackColor = False
        '
        'TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_04
        '
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_04.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_04.Location = New System.Drawing.Point(81, 121)
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_04.Name = "TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_04"
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_04.Size = New System.Drawing.Size(374, 21)
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_04.TabIndex = 6
        '
        'TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_03
        '
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_03.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_03.Location = New System.Drawing.Point(81, 93)
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_03.Name = "TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_03"
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_03.Size = New System.Drawing.Size(374, 21)
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_03.TabIndex = 6
        '
        'Btn__APP_NCV705x4_READ_DIAGNOSTICS
        '
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS.Location = New System.Drawing.Point(274, 7)
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS.Name = "Btn__APP_NCV705x4_READ_DIAGNOSTICS"
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS.Size = New System.Drawing.Size(179, 22)
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS.TabIndex = 5
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS.Text = "READ DIAGNOSTICS"
        Me.Btn__APP_NCV705x4_READ_DIAGNOSTICS.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 16)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "DIAGNOSTICS"
        '
        'TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02
        '
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02.Location = New System.Drawing.Point(81, 65)
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02.Name = "TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02"
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02.Size = New System.Drawing.Size(374, 21)
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02.TabIndex = 3
        '
        'TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01
        '
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01.Location = New System.Drawing.Point(81, 35)
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01.Name = "TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01"
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01.Size = New System.Drawing.Size(374, 21)
        Me.TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01.TabIndex = 3
        '
        'TxtBox__APP_NCV705x4_COMM_ERROR
        '
        Me.TxtBox__APP_NCV705x4_COMM_ERROR.Location = New System.Drawing.Point(544, 344)
        Me.TxtBox__APP_NCV705x4_COMM_ERROR.Name = "TxtBox__APP_NCV705x4_COMM_ERROR"
        Me.TxtBox__APP_NCV705x4_COMM_ERROR.Size = New System.Drawing.Size(147, 21)
        Me.TxtBox__APP_NCV705x4_COMM_ERROR.TabIndex = 4
        Me.TxtBox__APP_NCV705x4_COMM_ERROR.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(708, 321)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(202, 77)
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL)
        Me.Panel2.Controls.Add(Me.Btn__APP_NCV705x4_READ_PWM_Y)
        Me.Panel2.Controls.Add(Me.TxtBox__APP_NCV705x4_SPEED_VALUE)
        Me.Panel2.Controls.Add(Me.Btn__APP_NCV705x4_READ_SPEED)
        Me.Panel2.Controls.Add(Me.Btn__APP_NCV705x4_READ_STEP_LOSS)
        Me.Panel2.Controls.Add(Me.TxtBox__APP_NCV705x4_SPEED_THRESHOLD)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.TxtBox__APP_NCV705x4_STALL_TIMEOUT)
        Me.Panel2.Controls.Add(Me.Btn__APP_NCV705x4_READ_BEMF)
        Me.Panel2.Controls.Add(Me.Btn__APP_NCV705x4_READ_PWM_X)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.CheckBox__APP_NCV705x4_INTEN_UV3)
        Me.Panel2.Controls.Add(Me.CheckBox__APP_NCV705x4_INTEN_UV3M)
        Me.Panel2.Controls.Add(Me.CheckBox__APP_NCV705x4_INTEN_UV2M)
        Me.Panel2.Controls.Add(Me.CheckBox__APP_NCV705x4_INTEN_UV2)
        Me.Panel2.Controls.Add(Me.CheckBox__APP_NCV705x4_INTEN_UV1)
        Me.Panel2.Controls.Add(Me.CheckBox__APP_NCV705x4_INTEN_BEMF_RES)
        Me.Panel2.Controls.Add(Me.CheckBox__APP_NCV705x4_BEMF_GAIN_LOW)
        Me.Panel2.Controls.Add(Me.TxtBox__APP_NCV705x4_PWM_Y)
        Me.Panel2.Controls.Add(Me.TxtBox__APP_NCV705x4_STEP_LOSS_COUNTER)
        Me.Panel2.Controls.Add(Me.TxtBox__APP_NCV705x4_PWM_X)
        Me.Panel2.Controls.Add(Me.TxtBox__APP_NCV705x4_BEMF_VALUE)
        Me.Panel2.Controls.Add(Me.ComboBox__APP_NCV705x4_UNDERVOLTAGE_02)
        Me.Panel2.Controls.Add(Me.ComboBox__APP_NCV705x4_UNDERVOLTAGE_01)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(476, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(428, 285)
        Me.Panel2.TabIndex = 6
        '
        'Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL
        '
        Me.Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL.Location = New System.Drawing.Point(11, 227)
        Me.Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL.Name = "Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL"
        Me.Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL.Size = New System.Drawing.Size(134, 42)
        Me.Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL.TabIndex = 12
        Me.Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL.Text = "UPDATE ALL"
        Me.Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL.UseVisualStyleBackColor = False
        '
        'Btn__APP_NCV705x4_READ_PWM_Y
        '
        Me.Btn__APP_NCV705x4_READ_PWM_Y.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Btn__APP_NCV705x4_READ_PWM_Y.Location = New System.Drawing.Point(13, 139)
        Me.Btn__APP_NCV705x4_READ_PWM_Y.Name = "Btn__APP_NCV705x4_READ_PWM_Y"
        Me.Btn__APP_NCV705x4_READ_PWM_Y.Size = New System.Drawing.Size(99, 23)
        Me.Btn__APP_NCV705x4_READ_PWM_Y.TabIndex = 11
        Me.Btn__APP_NCV705x4_READ_PWM_Y.Text = "READ PWM Y"
        Me.Btn__APP_NCV705x4_READ_PWM_Y.UseVisualStyleBackColor = False
        '
        'TxtBox__APP_NCV705x4_SPEED_VALUE
        '
        Me.TxtBox__APP_NCV705x4_SPEED_VALUE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBox__APP_NCV705x4_SPEED_VALUE.Location = New System.Drawing.Point(118, 55)
        Me.TxtBox__APP_NCV705x4_SPEED_VALUE.Name = "TxtBox__APP_NCV705x4_SPEED_VALUE"
        Me.TxtBox__APP_NCV705x4_SPEED_VALUE.Size = New System.Drawing.Size(302, 21)
        Me.TxtBox__APP_NCV705x4_SPEED_VALUE.TabIndex = 10
        '
        'Btn__APP_NCV705x4_READ_SPEED
        '
        Me.Btn__APP_NCV705x4_READ_SPEED.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Btn__APP_NCV705x4_READ_SPEED.Location = New System.Drawing.Point(13, 55)
        Me.Btn__APP_NCV705x4_READ_SPEED.Name = "Btn__APP_NCV705x4_READ_SPEED"
        Me.Btn__APP_NCV705x4_READ_SPEED.Size = New System.Drawing.Size(99, 22)
        Me.Btn__APP_NCV705x4_READ_SPEED.TabIndex = 9
        Me.Btn__APP_NCV705x4_READ_SPEED.Text = "READ SPEED"
        Me.Btn__APP_NCV705x4_READ_SPEED.UseVisualStyleBackColor = False
        '
        'Btn__APP_NCV705x4_READ_STEP_LOSS
        '
        Me.Btn__APP_NCV705x4_READ_STEP_LOSS.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Btn__APP_NCV705x4_READ_STEP_LOSS.Location = New System.Drawing.Point(13, 84)
        Me.Btn__APP_NCV705x4_READ_STEP_LOSS.Name = "Btn__APP_NCV705x4_READ_STEP_LOSS"
        Me.Btn__APP_NCV705x4_READ_STEP_LOSS.Size = New System.Drawing.Size(129, 23)
        Me.Btn__APP_NCV705x4_READ_STEP_LOSS.TabIndex = 8
        Me.Btn__APP_NCV705x4_READ_STEP_LOSS.Text = "READ STEPLOSS"
        Me.Btn__APP_NCV705x4_READ_STEP_LOSS.UseVisualStyleBackColor = False
        '
        'TxtBox__APP_NCV705x4_SPEED_THRESHOLD
        '
        Me.TxtBox__APP_NCV705x4_SPEED_THRESHOLD.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBox__APP_NCV705x4_SPEED_THRESHOLD.Location = New System.Drawing.Point(331, 248)
        Me.TxtBox__APP_NCV705x4_SPEED_THRESHOLD.Name = "TxtBox__APP_NCV705x4_SPEED_THRESHOLD"
        Me.TxtBox__APP_NCV705x4_SPEED_THRESHOLD.Size = New System.Drawing.Size(89, 21)
        Me.TxtBox__APP_NCV705x4_SPEED_THRESHOLD.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(307, 236)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Speed Threshold"
        '
        'TxtBox__APP_NCV705x4_STALL_TIMEOUT
        '
        Me.TxtBox__APP_NCV705x4_STALL_TIMEOUT.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBox__APP_NCV705x4_STALL_TIMEOUT.Location = New System.Drawing.Point(331, 213)
        Me.TxtBox__APP_NCV705x4_STALL_TIMEOUT.Name = "TxtBox__APP_NCV705x4_STALL_TIMEOUT"
        Me.TxtBox__APP_NCV705x4_STALL_TIMEOUT.Size = New System.Drawing.Size(89, 21)
        Me.TxtBox__APP_NCV705x4_STALL_TIMEOUT.TabIndex = 3
        '
        'Btn__APP_NCV705x4_READ_BEMF
        '
        Me.Btn__APP_NCV705x4_READ_BEMF.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Btn__APP_NCV705x4_READ_BEMF.Location = New System.Drawing.Point(13, 24)
        Me.Btn__APP_NCV705x4_READ_BEMF.Name = "Btn__APP_NCV705x4_READ_BEMF"
        Me.Btn__APP_NCV705x4_READ_BEMF.Size = New System.Drawing.Size(99, 23)
        Me.Btn__APP_NCV705x4_READ_BEMF.TabIndex = 8
        Me.Btn__APP_NCV705x4_READ_BEMF.Text = "READ BEMF"
        Me.Btn__APP_NCV705x4_READ_BEMF.UseVisualStyleBackColor = False
        '
        'Btn__APP_NCV705x4_READ_PWM_X
        '
        Me.Btn__APP_NCV705x4_READ_PWM_X.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Btn__APP_NCV705x4_READ_PWM_X.Location = New System.Drawing.Point(13, 111)
        Me.Btn__APP_NCV705x4_READ_PWM_X.Name = "Btn__APP_NCV705x4_READ_PWM_X"
        Me.Btn__APP_NCV705x4_READ_PWM_X.Size = New System.Drawing.Size(99, 23)
        Me.Btn__APP_NCV705x4_READ_PWM_X.TabIndex = 8
        Me.Btn__APP_NCV705x4_READ_PWM_X.Text = "READ PWM X"
        Me.Btn__APP_NCV705x4_READ_PWM_X.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(329, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Stall Timeout"
        '
        'CheckBox__APP_NCV705x4_INTEN_UV3
        '
        Me.CheckBox__APP_NCV705x4_INTEN_UV3.AutoSize = True
        Me.CheckBox__APP_NCV705x4_INTEN_UV3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckBox__APP_NCV705x4_INTEN_UV3.Location = New System.Drawing.Point(201, 178)
        Me.CheckBox__APP_NCV705x4_INTEN_UV3.Name = "CheckBox__APP_NCV705x4_INTEN_UV3"
        Me.CheckBox__APP_NCV705x4_INTEN_UV3.Size = New System.Drawing.Size(78, 17)
        Me.CheckBox__APP_NCV705x4_INTEN_UV3.TabIndex = 6
        Me.CheckBox__APP_NCV705x4_INTEN_UV3.Text = "INT UV3"
        Me.CheckBox__APP_NCV705x4_INTEN_UV3.UseVisualStyleBackColor = False
        '
        'CheckBox__APP_NCV705x4_INTEN_UV3M
        '
        Me.CheckBox__APP_NCV705x4_INTEN_UV3M.AutoSize = True
        Me.CheckBox__APP_NCV705x4_INTEN_UV3M.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckBox__APP_NCV705x4_INTEN_UV3M.Location = New System.Drawing.Point(107, 199)
        Me.CheckBox__APP_NCV705x4_INTEN_UV3M.Name = "CheckBox__APP_NCV705x4_INTEN_UV3M"
        Me.CheckBox__APP_NCV705x4_INTEN_UV3M.Size = New System.Drawing.Size(88, 17)
        Me.CheckBox__APP_NCV705x4_INTEN_UV3M.TabIndex = 6
        Me.CheckBox__APP_NCV705x4_INTEN_UV3M.Text = "INT UV3M"
        Me.CheckBox__APP_NCV705x4_INTEN_UV3M.UseVisualStyleBackColor = False
        '
        'CheckBox__APP_NCV705x4_INTEN_UV2M
        '
        Me.CheckBox__APP_NCV705x4_INTEN_UV2M.AutoSize = True
        Me.CheckBox__APP_NCV705x4_INTEN_UV2M.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckBox__APP_NCV705x4_INTEN_UV2M.Location = New System.Drawing.Point(13, 199)
        Me.CheckBox__APP_NCV705x4_INTEN_UV2M.Name = "CheckBox__APP_NCV705x4_INTEN_UV2M"
        Me.CheckBox__APP_NCV705x4_INTEN_UV2M.Size = New System.Drawing.Size(88, 17)
        Me.CheckBox__APP_NCV705x4_INTEN_UV2M.TabIndex = 6
        Me.CheckBox__APP_NCV705x4_INTEN_UV2M.Text = "INT UV2M"
        Me.CheckBox__APP_NCV705x4_INTEN_UV2M.UseVisualStyleBackColor = False
        '
        'CheckBox__APP_NCV705x4_INTEN_UV2
        '
        Me.CheckBox__APP_NCV705x4_INTEN_UV2.AutoSize = True
        Me.CheckBox__APP_NCV705x4_INTEN_UV2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckBox__APP_NCV705x4_INTEN_UV2.Location = New System.Drawing.Point(107, 178)
        Me.CheckBox__APP_NCV705x4_INTEN_UV2.Name = "CheckBox__APP_NCV705x4_INTEN_UV2"
        Me.CheckBox__APP_NCV705x4_INTEN_UV2.Size = New System.Drawing.Size(78, 17)
        Me.CheckBox__APP_NCV705x4_INTEN_UV2.TabIndex = 6
        Me.CheckBox__APP_NCV705x4_INTEN_UV2.Text = "INT UV2"
        Me.CheckBox__APP_NCV705x4_INTEN_UV2.UseVisualStyleBackColor = False
        '
        'CheckBox__APP_NCV705x4_INTEN_UV1
        '
        Me.CheckBox__APP_NCV705x4_INTEN_UV1.AutoSize = True
        Me.CheckBox__APP_NCV705x4_INTEN_UV1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckBox__APP_NCV705x4_INTEN_UV1.Location = New System.Drawing.Point(13, 178)
        Me.CheckBox__APP_NCV705x4_INTEN_UV1.Name = "CheckBox__APP_NCV705x4_INTEN_UV1"
        Me.CheckBox__APP_NCV705x4_INTEN_UV1.Size = New System.Drawing.Size(78, 17)
        Me.CheckBox__APP_NCV705x4_INTEN_UV1.TabIndex = 6
        Me.CheckBox__APP_NCV705x4_INTEN_UV1.Text = "INT UV1"
        Me.CheckBox__APP_NCV705x4_INTEN_UV1.UseVisualStyleBackColor = False
        '
        'CheckBox__APP_NCV705x4_INTEN_BEMF_RES
        '
        Me.CheckBox__APP_NCV705x4_INTEN_BEMF_RES.AutoSize = True
        Me.CheckBox__APP_NCV705x4_INTEN_BEMF_RES.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckBox__APP_NCV705x4_INTEN_BEMF_RES.Location = New System.Drawing.Point(201, 200)
        Me.CheckBox__APP_NCV705x4_INTEN_BEMF_RES.Name = "CheckBox__APP_NCV705x4_INTEN_BEMF_RES"
        Me.CheckBox__APP_NCV705x4_INTEN_BEMF_RES.Size = New System.Drawing.Size(87, 17)
        Me.CheckBox__APP_NCV705x4_INTEN_BEMF_RES.TabIndex = 6
        Me.CheckBox__APP_NCV705x4_INTEN_BEMF_RES.Text = "INT BEMF"
        Me.CheckBox__APP_NCV705x4_INTEN_BEMF_RES.UseVisualStyleBackColor = False
        '
        'CheckBox__APP_NCV705x4_BEMF_GAIN_LOW
        '
        Me.CheckBox__APP_NCV705x4_BEMF_GAIN_LOW.AutoSize = True
        Me.CheckBox__APP_NCV705x4_BEMF_GAIN_LOW.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckBox__APP_NCV705x4_BEMF_GAIN_LOW.Location = New System.Drawing.Point(294, 178)
        Me.CheckBox__APP_NCV705x4_BEMF_GAIN_LOW.Name = "CheckBox__APP_NCV705x4_BEMF_GAIN_LOW"
        Me.CheckBox__APP_NCV705x4_BEMF_GAIN_LOW.Size = New System.Drawing.Size(125, 17)
        Me.CheckBox__APP_NCV705x4_BEMF_GAIN_LOW.TabIndex = 6
        Me.CheckBox__APP_NCV705x4_BEMF_GAIN_LOW.Text = "BEMF GAIN 1/4"
        Me.CheckBox__APP_NCV705x4_BEMF_GAIN_LOW.UseVisualStyleBackColor = False
        '
        'TxtBox__APP_NCV705x4_PWM_Y
        '
        Me.TxtBox__APP_NCV705x4_PWM_Y.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBox__APP_NCV705x4_PWM_Y.Location = New System.Drawing.Point(117, 141)
        Me.TxtBox__APP_NCV705x4_PWM_Y.Name = "TxtBox__APP_NCV705x4_PWM_Y"
        Me.TxtBox__APP_NCV705x4_PWM_Y.Size = New System.Drawing.Size(303, 21)
        Me.TxtBox__APP_NCV705x4_PWM_Y.TabIndex = 3
        '
        'TxtBox__APP_NCV705x4_STEP_LOSS_COUNTER
        '
        Me.TxtBox__APP_NCV705x4_STEP_LOSS_COUNTER.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBox__APP_NCV705x4_STEP_LOSS_COUNTER.Location = New System.Drawing.Point(148, 85)
        Me.TxtBox__APP_NCV705x4_STEP_LOSS_COUNTER.Name = "TxtBox__APP_NCV705x4_STEP_LOSS_COUNTER"
        Me.TxtBox__APP_NCV705x4_STEP_LOSS_COUNTER.Size = New System.Drawing.Size(272, 21)
        Me.TxtBox__APP_NCV705x4_STEP_LOSS_COUNTER.TabIndex = 3
        '
        'TxtBox__APP_NCV705x4_PWM_X
        '
        Me.TxtBox__APP_NCV705x4_PWM_X.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBox__APP_NCV705x4_PWM_X.Location = New System.Drawing.Point(117, 113)
        Me.TxtBox__APP_NCV705x4_PWM_X.Name = "TxtBox__APP_NCV705x4_PWM_X"
        Me.TxtBox__APP_NCV705x4_PWM_X.Size = New System.Drawing.Size(303, 21)
        Me.TxtBox__APP_NCV705x4_PWM_X.TabIndex = 3
        '
        'TxtBox__APP_NCV705x4_BEMF_VALUE
        '
        Me.TxtBox__APP_NCV705x4_BEMF_VALUE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBox__APP_NCV705x4_BEMF_VALUE.Location = New System.Drawing.Point(118, 25)
        Me.TxtBox__APP_NCV705x4_BEMF_VALUE.Name = "TxtBox__APP_NCV705x4_BEMF_VALUE"
        Me.TxtBox__APP_NCV705x4_BEMF_VALUE.Size = New System.Drawing.Size(302, 21)
        Me.TxtBox__APP_NCV705x4_BEMF_VALUE.TabIndex = 3
        '
        'ComboBox__APP_NCV705x4_UNDERVOLTAGE_02
        '
        Me.ComboBox__APP_NCV705x4_UNDERVOLTAGE_02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox__APP_NCV705x4_UNDERVOLTAGE_02.FormattingEnabled = True
        Me.ComboBox__APP_NCV705x4_UNDERVOLTAGE_02.Location = New System.Drawing.Point(153, 224)
        Me.ComboBox__APP_NCV705x4_UNDERVOLTAGE_02.Name = "ComboBox__APP_NCV705x4_UNDERVOLTAGE_02"
        Me.ComboBox__APP_NCV705x4_UNDERVOLTAGE_02.Size = New System.Drawing.Size(148, 21)
        Me.ComboBox__APP_NCV705x4_UNDERVOLTAGE_02.TabIndex = 2
        '
        'ComboBox__APP_NCV705x4_UNDERVOLTAGE_01
        '
        Me.ComboBox__APP_NCV705x4_UNDERVOLTAGE_01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox__APP_NCV705x4_UNDERVOLTAGE_01.FormattingEnabled = True
        Me.ComboBox__APP_NCV705x4_UNDERVOLTAGE_01.Location = New System.Drawing.Point(153, 248)
        Me.ComboBox__APP_NCV705x4_UNDERVOLTAGE_01.Name = "ComboBox__APP_NCV705x4_UNDERVOLTAGE_01"
        Me.ComboBox__APP_NCV705x4_UNDERVOLTAGE_01.Size = New System.Drawing.Size(148, 21)
        Me.ComboBox__APP_NCV705x4_UNDERVOLTAGE_01.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-1, -1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "BEMF / PWM / UV"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.CheckBox__APP_NCV705x4_OPENHiz_Option_Bit)
        Me.Panel1.Controls.Add(Me.CheckBox__APP_NCV705x4_OPENDis_Option_Bit)
        Me.Panel1.Controls.Add(Me.ComboBox__APP_NCV705x4_OPEN_LOAD_DETECTION_TIME)
        Me.Panel1.Controls.Add(Me.CheckBox__APP_NCV705x4_ENH_BEMF_SAMPLING)
        Me.Panel1.Controls.Add(Me.CheckBox__APP_NCV705x4_DIAGEN)
        Me.Panel1.Controls.Add(Me.CheckBox__APP_NCV705x4_NXT_PULSE)
        Me.Panel1.Controls.Add(Me.ComboBox__APP_NCV705x4_STEP_MODE)
        Me.Panel1.Controls.Add(Me.ComboBox__APP_NCV705x4_EMC_SLOPES)
        Me.Panel1.Controls.Add(Me.Btn__APP_NCV705x4_READ_MSP_POSITION)
        Me.Panel1.Controls.Add(Me.CheckBox__APP_NCV705x4_RUN_HOLD_POLARITY)
        Me.Panel1.Controls.Add(Me.Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR)
        Me.Panel1.Controls.Add(Me.CheckBox__APP_NCV705x4_DIR_POLARITY)
        Me.Panel1.Controls.Add(Me.TxtBox__APP_NCV705x4_POSITION_MSP_VALUE)
        Me.Panel1.Controls.Add(Me.ComboBox__APP_NCV705x4_IRUN)
        Me.Panel1.Controls.Add(Me.ComboBox__APP_NCV705x4_IHOLD)
        Me.Panel1.Controls.Add(Me.Btn__APP_NCV705x4_SLEEP_MODE)
        Me.Panel1.Controls.Add(Me.Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR)
        Me.Panel1.Controls.Add(Me.Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ComboBox__APP_NCV705x4_STALL_THRESHOLD)
        Me.Panel1.Location = New System.Drawing.Point(7, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(463, 215)
        Me.Panel1.TabIndex = 6
        '
        'CheckBox__APP_NCV705x4_OPENHiz_Option_Bit
        '
        Me.CheckBox__APP_NCV705x4_OPENHiz_Option_Bit.AutoSize = True
        Me.CheckBox__APP_NCV705x4_OPENHiz_Option_Bit.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckBox__APP_NCV705x4_OPENHiz_Option_Bit.Location = New System.Drawing.Point(376, 137)
        Me.CheckBox__APP_NCV705x4_OPENHiz_Option_Bit.Name = "CheckBox__APP_NCV705x4_OPENHiz_Option_Bit"
        Me.CheckBox__APP_NCV705x4_OPENHiz_Option_Bit.Size = New System.Drawing.Size(79, 17)
        Me.CheckBox__APP_NCV705x4_OPENHiz_Option_Bit.TabIndex = 9
        Me.CheckBox__APP_NCV705x4_OPENHiz_Option_Bit.Text = "OpenHiz"
        Me.CheckBox__APP_NCV705x4_OPENHiz_Option_Bit.UseVisualStyleBackColor = False
        '
        'CheckBox__APP_NCV705x4_OPENDis_Option_Bit
        '
        Me.CheckBox__APP_NCV705x4_OPENDis_Option_Bit.AutoSize = True
        Me.CheckBox__APP_NCV705x4_OPENDis_Option_Bit.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckBox__APP_NCV705x4_OPENDis_Option_Bit.Location = New System.Drawing.Point(376, 162)
        Me.CheckBox__APP_NCV705x4_OPENDis_Option_Bit.Name = "CheckBox__APP_NCV705x4_OPENDis_Option_Bit"
        Me.CheckBox__APP_NCV705x4_OPENDis_Option_Bit.Size = New System.Drawing.Size(79, 17)
        Me.CheckBox__APP_NCV705x4_OPENDis_Option_Bit.TabIndex = 8
        Me.CheckBox__APP_NCV705x4_OPENDis_Option_Bit.Text = "OpenDis"
        Me.CheckBox__APP_NCV705x4_OPENDis_Option_Bit.UseVisualStyleBackColor = False
        '
        'ComboBox__APP_NCV705x4_OPEN_LOAD_DETECTION_TIME
        '
        Me.ComboBox__APP_NCV705x4_OPEN_LOAD_DETECTION_TIME.AllowDrop = True
        Me.ComboBox__APP_NCV705x4_OPEN_LOAD_DETECTION_TIME.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox__APP_NCV705x4_OPEN_LOAD_DETECTION_TIME.FormattingEnabled = True
        Me.ComboBox__APP_NCV705x4_OPEN_LOAD_DETECTION_TIME.Location = New System.Drawing.Point(232, 187)
        Me.ComboBox__APP_NCV705x4_OPEN_LOAD_DETECTION_TIME.Name = "ComboBox__APP_NCV705x4_OPEN_LOAD_DETECTION_TIME"
        Me.ComboBox__APP_NCV705x4_OPEN_LOAD_DETECTION_TIME.Size = New System.Drawing.Size(223, 21)
        Me.ComboBox__APP_NCV705x4_OPEN_LOAD_DETECTION_TIME.TabIndex = 7
        '
        'CheckBox__APP_NCV705x4_ENH_BEMF_SAMPLING
        '
        Me.CheckBox__APP_NCV705x4_ENH_BEMF_SAMPLING.AutoSize = True
        Me.CheckBox__APP_NCV705x4_ENH_BEMF_SAMPLING.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckBox__APP_NCV705x4_ENH_BEMF_SAMPLING.Location = New System.Drawing.Point(364, 43)
        Me.CheckBox__APP_NCV705x4_ENH_BEMF_SAMPLING.Name = "CheckBox__APP_NCV705x4_ENH_BEMF_SAMPLING"
        Me.CheckBox__APP_NCV705x4_ENH_BEMF_SAMPLING.Size = New System.Drawing.Size(86, 17)
        Me.CheckBox__APP_NCV705x4_ENH_BEMF_SAMPLING.TabIndex = 6
        Me.CheckBox__APP_NCV705x4_ENH_BEMF_SAMPLING.Text = "ENHBEMF"
        Me.CheckBox__APP_NCV705x4_ENH_BEMF_SAMPLING.UseVisualStyleBackColor = False
        '
        'CheckBox__APP_NCV705x4_DIAGEN
        '
        Me.CheckBox__APP_NCV705x4_DIAGEN.AutoSize = True
        Me.CheckBox__APP_NCV705x4_DIAGEN.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckBox__APP_NCV705x4_DIAGEN.Location = New System.Drawing.Point(282, 43)
        Me.CheckBox__APP_NCV705x4_DIAGEN.Name = "CheckBox__APP_NCV705x4_DIAGEN"
        Me.CheckBox__APP_NCV705x4_DIAGEN.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox__APP_NCV705x4_DIAGEN.TabIndex = 6
        Me.CheckBox__APP_NCV705x4_DIAGEN.Text = "DIAGEN"
        Me.CheckBox__APP_NCV705x4_DIAGEN.UseVisualStyleBackColor = False
        '
        'CheckBox__APP_NCV705x4_NXT_PULSE
        '
        Me.CheckBox__APP_NCV705x4_NXT_PULSE.AutoSize = True
        Me.CheckBox__APP_NCV705x4_NXT_PULSE.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckBox__APP_NCV705x4_NXT_PULSE.Location = New System.Drawing.Point(9, 42)
        Me.CheckBox__APP_NCV705x4_NXT_PULSE.Name = "CheckBox__APP_NCV705x4_NXT_PULSE"
        Me.CheckBox__APP_NCV705x4_NXT_PULSE.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox__APP_NCV705x4_NXT_PULSE.TabIndex = 6
        Me.CheckBox__APP_NCV705x4_NXT_PULSE.Text = "NXT PULSE"
        Me.CheckBox__APP_NCV705x4_NXT_PULSE.UseVisualStyleBackColor = False
        '
        'ComboBox__APP_NCV705x4_STEP_MODE
        '
        Me.ComboBox__APP_NCV705x4_STEP_MODE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox__APP_NCV705x4_STEP_MODE.FormattingEnabled = True
        Me.ComboBox__APP_NCV705x4_STEP_MODE.Location = New System.Drawing.Point(7, 101)
        Me.ComboBox__APP_NCV705x4_STEP_MODE.Name = "ComboBox__APP_NCV705x4_STEP_MODE"
        Me.ComboBox__APP_NCV705x4_STEP_MODE.Size = New System.Drawing.Size(185, 21)
        Me.ComboBox__APP_NCV705x4_STEP_MODE.TabIndex = 2
        '
        'ComboBox__APP_NCV705x4_EMC_SLOPES
        '
        Me.ComboBox__APP_NCV705x4_EMC_SLOPES.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox__APP_NCV705x4_EMC_SLOPES.FormattingEnabled = True
        Me.ComboBox__APP_NCV705x4_EMC_SLOPES.Location = New System.Drawing.Point(198, 101)
        Me.ComboBox__APP_NCV705x4_EMC_SLOPES.Name = "ComboBox__APP_NCV705x4_EMC_SLOPES"
        Me.ComboBox__APP_NCV705x4_EMC_SLOPES.Size = New System.Drawing.Size(185, 21)
        Me.ComboBox__APP_NCV705x4_EMC_SLOPES.TabIndex = 2
        '
        'Btn__APP_NCV705x4_READ_MSP_POSITION
        '
        Me.Btn__APP_NCV705x4_READ_MSP_POSITION.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Btn__APP_NCV705x4_READ_MSP_POSITION.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn__APP_NCV705x4_READ_MSP_POSITION.Location = New System.Drawing.Point(232, 133)
        Me.Btn__APP_NCV705x4_READ_MSP_POSITION.Name = "Btn__APP_NCV705x4_READ_MSP_POSITION"
        Me.Btn__APP_NCV705x4_READ_MSP_POSITION.Size = New System.Drawing.Size(136, 23)
        Me.Btn__APP_NCV705x4_READ_MSP_POSITION.TabIndex = 1
        Me.Btn__APP_NCV705x4_READ_MSP_POSITION.Text = "READ POSITION"
        Me.Btn__APP_NCV705x4_READ_MSP_POSITION.UseVisualStyleBackColor = False
        '
        'CheckBox__APP_NCV705x4_RUN_HOLD_POLARITY
        '
        Me.CheckBox__APP_NCV705x4_RUN_HOLD_POLARITY.AutoSize = True
        Me.CheckBox__APP_NCV705x4_RUN_HOLD_POLARITY.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckBox__APP_NCV705x4_RUN_HOLD_POLARITY.Location = New System.Drawing.Point(110, 43)
        Me.CheckBox__APP_NCV705x4_RUN_HOLD_POLARITY.Name = "CheckBox__APP_NCV705x4_RUN_HOLD_POLARITY"
        Me.CheckBox__APP_NCV705x4_RUN_HOLD_POLARITY.Size = New System.Drawing.Size(79, 17)
        Me.CheckBox__APP_NCV705x4_RUN_HOLD_POLARITY.TabIndex = 6
        Me.CheckBox__APP_NCV705x4_RUN_HOLD_POLARITY.Text = "R/H POL"
        Me.CheckBox__APP_NCV705x4_RUN_HOLD_POLARITY.UseVisualStyleBackColor = False
        '
        'Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR
        '
        Me.Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR.BackColor = System.Drawing.Color.Gray
        Me.Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR.Location = New System.Drawing.Point(8, 162)
        Me.Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR.Name = "Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR"
        Me.Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR.Size = New System.Drawing.Size(218, 20)
        Me.Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR.TabIndex = 1
        Me.Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR.Text = "DISABLE MOTOR (UPDATE)"
        Me.Btn__APP_NCV705x4_UPDATE_n_DISABLE_MOTOR.UseVisualStyleBackColor = False
        '
        'CheckBox__APP_NCV705x4_DIR_POLARITY
        '
        Me.CheckBox__APP_NCV705x4_DIR_POLARITY.AutoSize = True
        Me.CheckBox__APP_NCV705x4_DIR_POLARITY.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CheckBox__APP_NCV705x4_DIR_POLARITY.Location = New System.Drawing.Point(198, 43)
        Me.CheckBox__APP_NCV705x4_DIR_POLARITY.Name = "CheckBox__APP_NCV705x4_DIR_POLARITY"
        Me.CheckBox__APP_NCV705x4_DIR_POLARITY.Size = New System.Drawing.Size(77, 17)
        Me.CheckBox__APP_NCV705x4_DIR_POLARITY.TabIndex = 6
        Me.CheckBox__APP_NCV705x4_DIR_POLARITY.Text = "DIR POL"
        Me.CheckBox__APP_NCV705x4_DIR_POLARITY.UseVisualStyleBackColor = False
        '
        'TxtBox__APP_NCV705x4_POSITION_MSP_VALUE
        '
        Me.TxtBox__APP_NCV705x4_POSITION_MSP_VALUE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBox__APP_NCV705x4_POSITION_MSP_VALUE.Location = New System.Drawing.Point(232, 159)
        Me.TxtBox__APP_NCV705x4_POSITION_MSP_VALUE.Name = "TxtBox__APP_NCV705x4_POSITION_MSP_VALUE"
        Me.TxtBox__APP_NCV705x4_POSITION_MSP_VALUE.Size = New System.Drawing.Size(136, 21)
        Me.TxtBox__APP_NCV705x4_POSITION_MSP_VALUE.TabIndex = 3
        '
        'ComboBox__APP_NCV705x4_IRUN
        '
        Me.ComboBox__APP_NCV705x4_IRUN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox__APP_NCV705x4_IRUN.FormattingEnabled = True
        Me.ComboBox__APP_NCV705x4_IRUN.Location = New System.Drawing.Point(167, 72)
        Me.ComboBox__APP_NCV705x4_IRUN.Name = "ComboBox__APP_NCV705x4_IRUN"
        Me.ComboBox__APP_NCV705x4_IRUN.Size = New System.Drawing.Size(139, 21)
        Me.ComboBox__APP_NCV705x4_IRUN.TabIndex = 2
        '
        'ComboBox__APP_NCV705x4_IHOLD
        '
        Me.ComboBox__APP_NCV705x4_IHOLD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox__APP_NCV705x4_IHOLD.FormattingEnabled = True
        Me.ComboBox__APP_NCV705x4_IHOLD.Location = New System.Drawing.Point(8, 72)
        Me.ComboBox__APP_NCV705x4_IHOLD.Name = "ComboBox__APP_NCV705x4_IHOLD"
        Me.ComboBox__APP_NCV705x4_IHOLD.Size = New System.Drawing.Size(153, 21)
        Me.ComboBox__APP_NCV705x4_IHOLD.TabIndex = 2
        '
        'Btn__APP_NCV705x4_SLEEP_MODE
        '
        Me.Btn__APP_NCV705x4_SLEEP_MODE.BackColor = System.Drawing.Color.Silver
        Me.Btn__APP_NCV705x4_SLEEP_MODE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn__APP_NCV705x4_SLEEP_MODE.Location = New System.Drawing.Point(9, 188)
        Me.Btn__APP_NCV705x4_SLEEP_MODE.Name = "Btn__APP_NCV705x4_SLEEP_MODE"
        Me.Btn__APP_NCV705x4_SLEEP_MODE.Size = New System.Drawing.Size(132, 21)
        Me.Btn__APP_NCV705x4_SLEEP_MODE.TabIndex = 1
        Me.Btn__APP_NCV705x4_SLEEP_MODE.Text = "SLEEP (UPDATE)"
        Me.Btn__APP_NCV705x4_SLEEP_MODE.UseVisualStyleBackColor = False
        '
        'Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR
        '
        Me.Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR.Location = New System.Drawing.Point(8, 131)
        Me.Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR.Name = "Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR"
        Me.Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR.Size = New System.Drawing.Size(218, 26)
        Me.Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR.TabIndex = 1
        Me.Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR.Text = "UPDATE ALL && ENABLE MOTOR"
        Me.Btn__APP_NCV705x4_UPDATE_n_ENABLE_MOTOR.UseVisualStyleBackColor = False
        '
        'Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS
        '
        Me.Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS.Location = New System.Drawing.Point(317, 70)
        Me.Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS.Name = "Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS"
        Me.Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS.Size = New System.Drawing.Size(136, 23)
        Me.Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS.TabIndex = 1
        Me.Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS.Text = "UPDATE CURRENTS"
        Me.Btn__APP_NCV705x4_UPDATE_IRUN_IHOLD_CURRENT_LEVELS.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-1, -1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "MOTION PARAMETERS"
        '
        'ComboBox__APP_NCV705x4_STALL_THRESHOLD
        '
        Me.ComboBox__APP_NCV705x4_STALL_THRESHOLD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox__APP_NCV705x4_STALL_THRESHOLD.FormattingEnabled = True
        Me.ComboBox__APP_NCV705x4_STALL_THRESHOLD.Location = New System.Drawing.Point(260, 12)
        Me.ComboBox__APP_NCV705x4_STALL_THRESHOLD.Name = "ComboBox__APP_NCV705x4_STALL_THRESHOLD"
        Me.ComboBox__APP_NCV705x4_STALL_THRESHOLD.Size = New System.Drawing.Size(192, 21)
        Me.ComboBox__APP_NCV705x4_STALL_THRESHOLD.TabIndex = 2
        '
        'Frm_GUI_Main_Interface
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1029, 481)
        Me.Controls.Add(Me.MAIN_TabControl_Page_02)
        Me.Name = "Frm_GUI_Main_Interface"
        Me.Text = "NCV705x4 SWAS GUI - EVLANIX by ELMENIA Automotive BE - ver 2.0 - 2014"
        Me.MAIN_TabControl_Page_02.ResumeLayout(False)
        Me.MAIN_TabControl_Page_01.ResumeLayout(False)
        Me.Panel_NCV70514_GENERAL_COMM.ResumeLayout(False)
        Me.Panel_NCV70514_GENERAL_COMM.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
