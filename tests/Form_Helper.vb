''' <summary>
''' Joins the tests to the program as it runs: the form's default instance, loaded, and the
''' message boxes that its handlers open, closed by a timer on the UI thread.
''' </summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Form_Helper

    ''' <summary>
    ''' A new default instance of the main form, shown so that its Load handler runs.
    ''' </summary>
    Public Function Loaded_Form() As Frm_GUI_Main_Interface
        Global.WindowsApplication1.My.MyProject.Forms.Frm_GUI_Main_Interface = Nothing
        Dim Frm As Frm_GUI_Main_Interface = Global.WindowsApplication1.My.MyProject.Forms.Frm_GUI_Main_Interface
        Frm.Show()
        Return Frm
    End Function

    ''' <summary>
    ''' The register file of the stand-in's chip 0.
    ''' </summary>
    Public Function Chip() As Byte()
        Return PHY__USB_SPI_BOARD_Communication.USB_SPI_Interface.DRV_USBtoSPI_Interface.Registers(0)
    End Function

    ''' <summary>
    ''' A loaded form whose SPI INTERFACE CONNECT has been clicked.
    ''' </summary>
    Public Function Connected_Form() As Frm_GUI_Main_Interface
        Dim Frm As Frm_GUI_Main_Interface = Loaded_Form()
        Closing_MsgBoxes(Sub() Frm.Btn_SPI_INTERFACE_CONNECT.PerformClick())
        Return Frm
    End Function

    ''' <summary>
    ''' Runs Action while a timer answers Answer, OK unless given, to each message box it opens;
    ''' returns their texts.
    ''' </summary>
    Public Function Closing_MsgBoxes(ByVal Action As Action, Optional ByVal Answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim Texts As New List(Of String)
        Dim Closer As New Timer With {.Interval = 50}
        AddHandler Closer.Tick, Sub()
                                    For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        If Not TypeOf Box Is Frm_GUI_Main_Interface Then
                                            Dim Field = Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                            Texts.Add(If(Field Is Nothing, Box.Text, CStr(Field.GetValue(Box))))
                                            Box.DialogResult = Answer
                                        End If
                                    Next
                                End Sub
        Closer.Start()
        Try
            Action()
        Finally
            Closer.Dispose()
        End Try
        Return Texts
    End Function

End Module
