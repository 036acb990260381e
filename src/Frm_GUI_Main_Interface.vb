' Partial Windows Forms class that holds the form's constructor, its disposal logic and the Friend
' WithEvents fields for its check boxes, labels, text boxes, buttons, panel and combo box. The
' constructor calls InitializeComponent, and Dispose releases the components container before
' handing off to the base Form. Event handlers attach to the control fields through WithEvents, so
' any code that touches a control depends on that field having been assigned.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_GUI_Main_Interface
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent is called first, so any code added to this constructor belongs after
    ''' that call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Releases owned components only on the explicit Dispose path (disposing True), not during
    ''' finalization, where other managed objects may already be gone.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when no container-owned components exist, so the check
            ' avoids a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base Form cleanup still runs even if components.Dispose
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '''<summary>' Required designer variable.'</summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because this field is WithEvents, any Handles clause on it follows the field, so assigning a
    ''' new CheckBox moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents CheckBox__APP_NCV705x4_INTEN_UV2M As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox__APP_NCV705x4_INTEN_UV2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox__APP_NCV705x4_INTEN_UV1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtBox__APP_NCV705x4_SPEED_THRESHOLD As System.Windows.Forms.TextBox
    Friend WithEvents Btn__APP_NCV705x4_READ_PWM_X As System.Windows.Forms.Button
    Friend WithEvents TxtBox__APP_NCV705x4_PWM_Y As System.Windows.Forms.TextBox
    Friend WithEvents TxtBox__APP_NCV705x4_PWM_X As System.Windows.Forms.TextBox
    Friend WithEvents Btn__APP_NCV705x4_READ_STEP_LOSS As System.Windows.Forms.Button
    Friend WithEvents TxtBox__APP_NCV705x4_STEP_LOSS_COUNTER As System.Windows.Forms.TextBox
    Friend WithEvents Btn__APP_NCV705x4_READ_BEMF As System.Windows.Forms.Button
    Friend WithEvents TxtBox__APP_NCV705x4_BEMF_VALUE As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtBox__APP_NCV705x4_POSITION_MSP_VALUE As System.Windows.Forms.TextBox
    Friend WithEvents Btn__APP_NCV705x4_READ_MSP_POSITION As System.Windows.Forms.Button
    Friend WithEvents TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_01 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Friend access lets other code in the same assembly reach this button directly, not only this
    ''' form.
    ''' </summary>
    Friend WithEvents Btn_SPI_GENERAL_COMM_READ_from_ADDR_LIST As System.Windows.Forms.Button
    Friend WithEvents Btn_SPI_GENERAL_COMM_READ_from_ADDR_NUMBER As System.Windows.Forms.Button
    Friend WithEvents TxtBox__APP_NCV705x4_COMM_ERROR As System.Windows.Forms.TextBox
    Friend WithEvents Btn__APP_NCV705x4_READ_DIAGNOSTICS As System.Windows.Forms.Button
    Friend WithEvents TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBox__APP_NCV705x4_DIAGNOSTIC_INFO_04 As System.Windows.Forms.TextBox
    Friend WithEvents Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_02 As System.Windows.Forms.Button
    Friend WithEvents Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_01 As System.Windows.Forms.Button
    Friend WithEvents Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_04 As System.Windows.Forms.Button
    Friend WithEvents Btn__APP_NCV705x4_READ_DIAGNOSTICS_DIAG_03 As System.Windows.Forms.Button
    Friend WithEvents Btn__APP_NCV705x4_READ_SPEED As System.Windows.Forms.Button
    Friend WithEvents TxtBox__APP_NCV705x4_SPEED_VALUE As System.Windows.Forms.TextBox
    Friend WithEvents Btn__APP_NCV705x4_READ_PWM_Y As System.Windows.Forms.Button
    Friend WithEvents Btn__APP_NCV705x4_UPDATE_BEMF_PWM_UV_ALL As System.Windows.Forms.Button
    ''' <summary>
    ''' A handler tied to this ComboBox via Handles is only attached once the field holds an
    ''' instance, so while it is Nothing no events reach it.
    ''' </summary>
    Friend WithEvents ComboBox__APP_NCV705x4_OPEN_LOAD_DETECTION_TIME As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox__APP_NCV705x4_OPENHiz_Option_Bit As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox__APP_NCV705x4_OPENDis_Option_Bit As System.Windows.Forms.CheckBox

#End Region

End Class
