Imports MKclass

Partial Public Class frm_MK4_01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Activated fires every time this form regains focus, such as after a dialog closes, not only
    ''' once at startup, so the set-up below is done once, behind PB_기본폼이정렬이되었는가.
    ''' </summary>
    Private Sub frm_MK4_01_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If PB_기본폼이정렬이되었는가 Then Exit Sub
        PB_기본폼이정렬이되었는가 = True

        PB_선택 = New CheckBox() {PreSet_00, PreSet_01, PreSet_02, PreSet_03, PreSet_04, PreSet_05, PreSet_06, PreSet_07, _
                                  PreSet_08, PreSet_09, PreSet_10, PreSet_11, PreSet_12, PreSet_13, PreSet_14, _
                                  PreSet_15, PreSet_16, PreSet_17, PreSet_18, PreSet_19, PreSet_20, PreSet_21, _
                                  PreSet_22, PreSet_23, PreSet_24, PreSet_25, PreSet_26, PreSet_27, PreSet_28}
        LAB_Effectname = New Label() {Nothing, LA_ef_01, LA_ef_02, LA_ef_03, LA_ef_04, LA_ef_05, LA_ef_06, LA_ef_07, _
                                      LA_ef_08, LA_ef_09, LA_ef_10, LA_ef_11, LA_ef_12, LA_ef_13, LA_ef_14, _
                                      LA_ef_15, LA_ef_16, LA_ef_17, LA_ef_18, LA_ef_19, LA_ef_20, LA_ef_21, _
                                      LA_ef_22, LA_ef_23, LA_ef_24, LA_ef_25, LA_ef_26, LA_ef_27, LA_ef_28}

        ' PI_Bit(n, b) is bit b of n, weight 2^(b-1).
        For I_n As Integer = 0 To 16
            For I_b As Integer = 1 To 5
                PI_Bit(I_n, I_b) = (I_n >> (I_b - 1)) And 1
            Next
        Next

        Cmb_midi_out.Items.AddRange(New Object() {"OUT", "Thru"})
        For I_n As Integer = 1 To 16
            CMB_receive_channel.Items.Add(CStr(I_n))
            CMB_CC_channel.Items.Add(CStr(I_n))
            cmb_Xpdl_channel.Items.Add(CStr(I_n))
        Next
        ' The 17th item is the value 16 that CMB_receive_channel's handler writes.
        CMB_receive_channel.Items.Add("Omni")
        For Each cmb_value As ComboBox In New ComboBox() {CMB_CC_Number, CMB_control_on_v, CMB_control_off_v, _
                CMB_XPDL_global_number, CMB_XPDL_global_max_v, CMB_XPDL_global_min_v, _
                cmb_pc1_number, cmb_pc2_number, cmb_pc3_number, cmb_pc4_number, cmb_pc5_number, cmb_pc6_number, _
                cmb_Xpdl_number, cmb_Xpdl_Max_value, cmb_Xpdl_Min_value, cmb_Xpdl_Begin_value}
            For I_n As Integer = 0 To 127
                cmb_value.Items.Add(CStr(I_n))
            Next
        Next
        ' Set lists 1 to 9 are records 350 to 358.
        For I_n As Integer = 1 To 9
            list_Set_list.Items.Add("Set " & I_n)
        Next

        ' Item 0 is the current choice: the names Device저장하기 saved, or else the first port.
        Call MidiDeviceListGet()
        If IO.File.Exists(My.Application.Info.DirectoryPath & "\" & "device.dat") Then
            FileOpen(1, My.Application.Info.DirectoryPath & "\" & "device.dat", OpenMode.Input)
            Input(1, PS_input_Device)
            Input(1, PS_Output_Device)
            FileClose(1)
        Else
            PS_input_Device = GB_MIDI_Input(0)
            PS_Output_Device = GB_MIDI_Output(0)
        End If
        Call mdlMidi.MidiDeviceNameSet(PS_input_Device, PS_Output_Device)
        cmb_inputdevice.Items.Add(PS_input_Device)
        cmb_outputdevice.Items.Add(PS_Output_Device)
        For I_n As Integer = 0 To 100
            If GB_MIDI_Input(I_n) <> "" Then cmb_inputdevice.Items.Add(GB_MIDI_Input(I_n))
            If GB_MIDI_Output(I_n) <> "" Then cmb_outputdevice.Items.Add(GB_MIDI_Output(I_n))
        Next
        cmb_inputdevice.SelectedIndex = 0
        cmb_outputdevice.SelectedIndex = 0
    End Sub
End Class
