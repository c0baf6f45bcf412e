' Moves a MIDI SysEx dump, held in GI_Bank_data, to and from the form's controls. The table holds
' records whose values are stored as pairs of 4-bit halves, high half first. Read code joins a
' pair as high*16 + low to pick a combo or list row, and write handlers split the chosen row back
' with \ 16 and Mod 16, so a value that is shown and saved again comes back unchanged. Records 0
' to 250 hold presets, 251 to 349 songs, 350 onward set lists, and 359 to 364 global settings.
' Each writer first sets GI_현재선택_Preset_No to the record it changes. Btn_read starts a read that
' Tim진행 polls until the whole dump has arrived; the bytes are then laid out and 기본화면setting fills
' the screen, and Btn_send packs the table and sends it back.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frm_MK4_01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the switch type for F1. It reads the mask pair at positions 18/19 of record 364 and
    ''' takes what PI_Bit returns for position 1: a 1 shows Momentary and anything else shows
    ''' Latched.
    ''' </summary>
    Public Sub F스위치세팅하기(ByVal I_index As Integer)
        Dim I_F_No As Integer = 0
        Dim I_F_typeA As Integer = 0
        Dim I_F_typeB As Integer = 0


        'LCH_아래3줄은 Latched Momentary Mix
        I_F_typeA = GI_Bank_data(364, 18)
        I_F_typeB = GI_Bank_data(364, 19)

        ' The switch list is moved to F1 before the type text is set, so the type shown below
        ' belongs to F1.
        CMB_function_FS_list.Text = "F1"

        '---------------------
        '   LED_Switch_type
        '---------------------
        If PI_Bit((I_F_typeA * 16 + I_F_typeB), 1) = 1 Then
            CMB_function_wsitch_type.Text = "Momentary"
        Else
            CMB_function_wsitch_type.Text = "Latched"
        End If

    End Sub
    ''' <summary>
    ''' The value of the nibble pair at positions I_pos and I_pos + 1 of record I_bank.
    ''' </summary>
    Function 값읽기(ByVal I_bank As Integer, ByVal I_pos As Integer) As Integer
        ' For a pair stored as 6 and 4 this returns 6*16 + 4 = 100. There is no range check, so
        ' I_pos + 1 must still lie inside the record.
        Return GI_Bank_data(I_bank, I_pos) * 16 + GI_Bank_data(I_bank, I_pos + 1)
    End Function

    ''' <summary>
    ''' Fills every tab from GI_Bank_data once a dump is laid out. Each combo shows the value its
    ''' handler writes back, so showing a dump leaves it as it was.
    ''' </summary>
    Public Sub 기본화면setting()
        ' Names are loaded first because later steps index into the lists. The set-list display
        ' maps stored song numbers to list_songs rows, and the copy menus read List_preset rows 0
        ' to 250.
        Call Preset이름읽어오기()
        Call song리스트읽어오기()

        ' All global MIDI settings sit in record 359: out/thru at 10/11, the receive channel at
        ' 12/13, and program-change slots from position 14 on.
        Cmb_midi_out.SelectedIndex = 값읽기(359, 10)
        ' A stored pair of 1,0 reads as 16, the last receive-channel row, which matches how that
        ' handler writes row 16.
        CMB_receive_channel.SelectedIndex = 값읽기(359, 12)
        ' A list already on its first row raises no SelectedIndexChanged, so its handler is called.
        cmb_PC_List.SelectedIndex = 0
        Call cmb_PC_List_SelectedIndexChanged(cmb_PC_List, EventArgs.Empty)
        CMB_CC_List.SelectedIndex = 0
        Call CMB_CC_List_SelectedIndexChanged(CMB_CC_List, EventArgs.Empty)
        ' The XPDL global channel, number, max and min each live in their own record, 360 to 363,
        ' at positions 66/67. The CC slots use the same four records from position 10.
        CMB_XPDL_global_channel.SelectedIndex = 값읽기(360, 66)
        CMB_XPDL_global_number.SelectedIndex = 값읽기(361, 66)
        CMB_XPDL_global_max_v.SelectedIndex = 값읽기(362, 66)
        CMB_XPDL_global_min_v.SelectedIndex = 값읽기(363, 66)
        ' Utility settings take consecutive pairs of record 364 at 10, 12, 14 and 16; the
        ' switch-type mask follows at 18/19.
        CMB_Util_operate_Mode.SelectedIndex = 값읽기(364, 10)
        CMB_Util_popping.SelectedIndex = 값읽기(364, 12)
        CMB_Util_mute_position.SelectedIndex = 값읽기(364, 14)
        CMB_Util_IA_max_page.SelectedIndex = 값읽기(364, 16)
        Call F스위치세팅하기(0)

        ' Selecting the first rows sets up the preset, song and set-list views. The set list's
        ' handler is called directly so that list_song_set_list is filled even when row 0 was
        ' already selected.
        List_preset.SelectedIndex = 0
        list_songs.SelectedIndex = 0
        list_Set_list.SelectedIndex = 0
        Call list_Set_list_SelectedIndexChanged(list_Set_list, EventArgs.Empty)

        ' The copy menus as their ItemClicked handlers rebuild them.
        BankCopy.Items.Clear()
        ' Runs over 251 preset rows, 0 to 250, so List_preset must hold at least that many items
        ' or Items.Item throws.
        For I_idx_cont As Integer = 0 To 250
            BankCopy.Items.Add("Copy To " & List_preset.Items.Item(I_idx_cont))
        Next
        SongCopy.Items.Clear()
        ' The song menu starts at row 1, so it offers every song except the first as a copy
        ' target.
        For I_idx_cont As Integer = 1 To list_songs.Items.Count - 1
            SongCopy.Items.Add("Copy To " & list_songs.Items.Item(I_idx_cont))
        Next
    End Sub

    Private Sub cmb_PC_List_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb_PC_List.SelectedIndexChanged
        ' As in 해당악기설정하기, a value the combo does not hold skips only that assignment; the
        ' designer selects the first slot before the combos below have their items.
        On Error Resume Next
        ' PC slot n's channel is record 359, positions 14+2n/15+2n.
        cmb_PC_Number.SelectedIndex = 값읽기(359, 14 + cmb_PC_List.SelectedIndex * 2)
    End Sub

    ''' <summary>
    ''' CC slot n keeps its four fields in records 360 to 363 at the same positions, 10+2n/11+2n:
    ''' the slot picks the position and the record picks the field. For example, slot 2 reads
    ''' positions 14/15 in all four records.
    ''' </summary>
    Private Sub CMB_CC_List_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_CC_List.SelectedIndexChanged
        ' The same skip-on-error rule as the PC handler applies, so each of the four assignments
        ' below can fail on its own without stopping the rest.
        On Error Resume Next
        Dim I_CC_no As Integer = CMB_CC_List.SelectedIndex
        CMB_CC_channel.SelectedIndex = 값읽기(360, 10 + I_CC_no * 2)
        CMB_CC_Number.SelectedIndex = 값읽기(361, 10 + I_CC_no * 2)
        CMB_control_on_v.SelectedIndex = 값읽기(362, 10 + I_CC_no * 2)
        CMB_control_off_v.SelectedIndex = 값읽기(363, 10 + I_CC_no * 2)
    End Sub

    Private Sub CMB_function_FS_list_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_function_FS_list.SelectedIndexChanged
        On Error Resume Next
        ' Switch n's type is bit n+1 of record 364, positions 18/19: 1 Momentary, 0 Latched.
        CMB_function_wsitch_type.SelectedIndex = PI_Bit(값읽기(364, 18), CMB_function_FS_list.SelectedIndex + 1)
    End Sub

    ''' <summary>
    ''' Rebuilds both song lists from records 251 to 349, which is 99 songs. Each name is 16
    ''' characters stored as pairs at positions 42 to 73. Codes 31 to 122 are kept and any other
    ''' code is dropped rather than replaced, so a name can come out shorter than 16.
    ''' </summary>
    Public Sub song리스트읽어오기()
        Dim D_temp_1 As Integer = 0
        Dim D_temp_2 As Integer = 0
        Dim D_loop_1 As Integer = 0
        Dim S_temp As String = ""
        list_songs.Items.Clear()
        list_available_songs.Items.Clear()
        For D_loop_1 = 251 To 349
            S_temp = ""
            For D_loop_2 = 0 To 15
                D_temp_1 = GI_Bank_data(D_loop_1, 42 + D_loop_2 * 2)
                D_temp_2 = GI_Bank_data(D_loop_1, 43 + D_loop_2 * 2)
                ' For example, the pair 4,1 gives 65 and is kept, while 0,0 gives 0 and is
                ' dropped.
                If D_temp_1 * 16 + D_temp_2 > 30 And D_temp_1 * 16 + D_temp_2 < 123 Then
                    S_temp = S_temp & Chr(D_temp_1 * 16 + D_temp_2)
                End If
            Next
            ' A name with no kept characters, or only spaces, falls back to "Song NN".
            If Trim(S_temp) = "" Then
                ' Adding 100 makes Str give three digits, and the last two are kept. Record 251
                ' gives 101, so "01"; record 349 gives 199, so "99".
                list_songs.Items.Add(Mid(Trim(Str(100 + D_loop_1 - 250)), 2, 2) & " : " & "Song " & Mid(Trim(Str(100 + D_loop_1 - 250)), 2, 2))
                list_available_songs.Items.Add(Mid(Trim(Str(100 + D_loop_1 - 250)), 2, 2) & " : " & "Song " & Mid(Trim(Str(100 + D_loop_1 - 250)), 2, 2))

            Else
                list_songs.Items.Add(Mid(Trim(Str(100 + D_loop_1 - 250)), 2, 2) & " : " & S_temp)
                list_available_songs.Items.Add(Mid(Trim(Str(100 + D_loop_1 - 250)), 2, 2) & " : " & S_temp)

            End If


        Next
    End Sub

    ''' <summary>
    ''' Shows the five presets of song record 251 + I_Song_page. Each pair at 10+2n/11+2n is a row
    ''' number in list_available_preset, and that row's text is copied into List_Preset_in_song, so
    ''' a stored value past the list's end throws.
    ''' </summary>
    Public Sub Song리스트표시하기(ByVal I_Song_page As Integer)
        Dim D_temp_1 As Integer = 0
        Dim D_temp_2 As Integer = 0
        Dim D_loop_1 As Integer = 0

        D_loop_1 = 251 + I_Song_page
        List_Preset_in_song.Items.Clear()

        For D_loop_2 = 0 To 4

            D_temp_1 = GI_Bank_data(D_loop_1, 10 + D_loop_2 * 2)
            D_temp_2 = GI_Bank_data(D_loop_1, 11 + D_loop_2 * 2)
            ' This shared field is left holding the fifth slot's value when the loop ends.
            PI_선택된Available_Preset_선택번호 = D_temp_1 * 16 + D_temp_2
            List_Preset_in_song.Items.Add(list_available_preset.Items(PI_선택된Available_Preset_선택번호))

        Next

    End Sub
    Public Sub Global_midi_변환()


    End Sub

    ''' <summary>
    ''' Writes to record 359, positions 10/11. The text "OUT" stores 0,0; any other selection is
    ''' shown as "Thru" and stored as 0,1.
    ''' </summary>
    Private Sub Cmb_midi_out_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmb_midi_out.SelectedIndexChanged

        GI_현재선택_Preset_No = 359
        If Cmb_midi_out.Text = "OUT" Then
            GI_Bank_data(GI_현재선택_Preset_No, 10) = 0
            GI_Bank_data(GI_현재선택_Preset_No, 11) = 0

        Else
            Cmb_midi_out.Text = "Thru"

            GI_Bank_data(GI_현재선택_Preset_No, 10) = 0
            GI_Bank_data(GI_현재선택_Preset_No, 11) = 1

        End If

    End Sub

    ''' <summary>
    ''' Row 16 is stored as 1,0, the same split that \ 16 and Mod 16 would give. Rows 0 to 15 are
    ''' stored as 0 and the row, so 값읽기 returns the row in every case.
    ''' </summary>
    Private Sub CMB_receive_channel_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_receive_channel.SelectedIndexChanged
        Dim I_temp_int As Integer
        GI_현재선택_Preset_No = 359
        I_temp_int = CMB_receive_channel.SelectedIndex

        If I_temp_int = 16 Then
            GI_Bank_data(GI_현재선택_Preset_No, 12) = 1
            GI_Bank_data(GI_현재선택_Preset_No, 13) = 0
        Else
            GI_Bank_data(GI_현재선택_Preset_No, 12) = 0
            GI_Bank_data(GI_현재선택_Preset_No, 13) = I_temp_int
        End If

    End Sub

    ''' <summary>
    ''' Writes to the slot chosen in cmb_PC_List. The high half is always 0 and the whole row goes
    ''' into the low half, which 값읽기 still reads back as 0*16 + row.
    ''' </summary>
    Private Sub cmb_PC_Number_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb_PC_Number.SelectedIndexChanged
        Dim I_PC_Num, I_pc_no As Integer
        GI_현재선택_Preset_No = 359
        I_PC_Num = cmb_PC_Number.SelectedIndex
        I_pc_no = cmb_PC_List.SelectedIndex
        GI_Bank_data(GI_현재선택_Preset_No, 14 + I_pc_no * 2) = 0
        GI_Bank_data(GI_현재선택_Preset_No, 15 + I_pc_no * 2) = I_PC_Num
    End Sub

    ''' <summary>
    ''' Uses the same layout as the PC number: CC slot n's channel goes in record 360 at
    ''' 10+2n/11+2n, with the high half set to 0.
    ''' </summary>
    Private Sub CMB_CC_channel_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_CC_channel.SelectedIndexChanged
        Dim I_C_Num, I_CC_no As Integer
        GI_현재선택_Preset_No = 360
        I_CC_no = CMB_CC_List.SelectedIndex

        I_C_Num = CMB_CC_channel.SelectedIndex
        GI_Bank_data(GI_현재선택_Preset_No, 10 + I_CC_no * 2) = 0
        GI_Bank_data(GI_현재선택_Preset_No, 11 + I_CC_no * 2) = I_C_Num
    End Sub

    ''' <summary>
    ''' Splits the row into halves; for example, 100 gives 6 and 4, which 값읽기 joins back into 100.
    ''' The on-value and off-value handlers below do the same in records 362 and 363.
    ''' </summary>
    Private Sub CMB_CC_Number_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_CC_Number.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu, I_CC_no As Integer
        GI_현재선택_Preset_No = 361
        I_CC_no = CMB_CC_List.SelectedIndex

        I_Cnt_No = CMB_CC_Number.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 10 + I_CC_no * 2) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 11 + I_CC_no * 2) = I_B_nu
    End Sub

    Private Sub CMB_control_on_v_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_control_on_v.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu, I_CC_no As Integer
        GI_현재선택_Preset_No = 362
        I_CC_no = CMB_CC_List.SelectedIndex

        I_Cnt_No = CMB_control_on_v.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 10 + I_CC_no * 2) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 11 + I_CC_no * 2) = I_B_nu
    End Sub

    Private Sub CMB_control_off_v_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_control_off_v.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu, I_CC_no As Integer
        GI_현재선택_Preset_No = 363
        I_CC_no = CMB_CC_List.SelectedIndex

        I_Cnt_No = CMB_control_off_v.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 10 + I_CC_no * 2) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 11 + I_CC_no * 2) = I_B_nu
    End Sub

    ''' <summary>
    ''' The four XPDL global handlers share one shape: each splits its row into halves and stores
    ''' them at positions 66/67 of its own record, 360 to 363, which is where 기본화면setting reads
    ''' them.
    ''' </summary>
    Private Sub CMB_XPDL_global_channel_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_XPDL_global_channel.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = 360

        I_Cnt_No = CMB_XPDL_global_channel.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 66) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 67) = I_B_nu

    End Sub

    Private Sub CMB_XPDL_global_number_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_XPDL_global_number.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = 361

        I_Cnt_No = CMB_XPDL_global_number.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 66) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 67) = I_B_nu
    End Sub

    Private Sub CMB_XPDL_global_max_v_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_XPDL_global_max_v.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = 362

        I_Cnt_No = CMB_XPDL_global_max_v.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 66) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 67) = I_B_nu
    End Sub

    Private Sub CMB_XPDL_global_min_v_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_XPDL_global_min_v.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = 363

        I_Cnt_No = CMB_XPDL_global_min_v.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 66) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 67) = I_B_nu
    End Sub

    ''' <summary>
    ''' The utility handlers split the row the same way into record 364, at 10/11, 12/13, 14/15 and
    ''' 16/17.
    ''' </summary>
    Private Sub CMB_Util_operate_Mode_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_Util_operate_Mode.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = 364

        I_Cnt_No = CMB_Util_operate_Mode.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 10) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 11) = I_B_nu
    End Sub

    Private Sub CMB_Util_popping_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_Util_popping.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = 364

        I_Cnt_No = CMB_Util_popping.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 12) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 13) = I_B_nu
    End Sub

    Private Sub CMB_Util_mute_position_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_Util_mute_position.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = 364

        I_Cnt_No = CMB_Util_mute_position.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 14) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 15) = I_B_nu
    End Sub

    Private Sub CMB_Util_IA_max_page_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_Util_IA_max_page.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = 364

        I_Cnt_No = CMB_Util_IA_max_page.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 16) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 17) = I_B_nu
    End Sub

    ''' <summary>
    ''' Changes one flag of the switch-type mask in record 364, positions 18/19. The current mask is
    ''' split into four flags, the flag of the switch picked in CMB_function_FS_list is replaced by
    ''' the type row, and the flags are packed again.
    ''' </summary>
    Private Sub CMB_function_wsitch_type_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_function_wsitch_type.SelectedIndexChanged

        GI_현재선택_Preset_No = 364

        Dim I_temp(4) As Integer
        Dim I_list_index As Integer = CMB_function_FS_list.SelectedIndex
        Dim I_A_nu, I_B_nu As Integer
        Dim I_f_num As Integer = CMB_function_wsitch_type.SelectedIndex

        I_A_nu = GI_Bank_data(GI_현재선택_Preset_No, 18)
        I_B_nu = GI_Bank_data(GI_현재선택_Preset_No, 19)

        Dim I_mask As Integer
        Dim I_Cnt_No As Integer = I_A_nu * 16 + I_B_nu
        '---------------------
        I_temp(0) = PI_Bit(I_Cnt_No, 1)
        I_temp(1) = PI_Bit(I_Cnt_No, 2)
        I_temp(2) = PI_Bit(I_Cnt_No, 3)
        I_temp(3) = PI_Bit(I_Cnt_No, 4)

        I_temp(I_list_index) = I_f_num

        I_mask = I_temp(0) * 1 + I_temp(1) * 2 + I_temp(2) * 4 + I_temp(3) * 8

        ' The packed mask is at most 15, so it fits in the low half and the high half is stored as
        ' 0. This write clears anything held above the fourth flag.
        I_A_nu = 0
        I_B_nu = I_mask

        GI_Bank_data(GI_현재선택_Preset_No, 18) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 19) = I_B_nu

    End Sub

    ''' <summary>
    ''' Preset field handlers map List_preset row k to record k - 1, and row 0 (or no selection)
    ''' wraps to record 250. For example, row 1 writes record 0 and row 0 writes record 250. PC1
    ''' goes at 18/19, and PC2 to PC6 continue at 20, 22, 24, 26 and 28.
    ''' </summary>
    Private Sub cmb_pc1_number_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb_pc1_number.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250

        I_Cnt_No = cmb_pc1_number.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 18) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 19) = I_B_nu


    End Sub

    Private Sub cmb_pc2_number_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb_pc2_number.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250

        I_Cnt_No = cmb_pc2_number.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 20) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 21) = I_B_nu
    End Sub

    Private Sub cmb_pc3_number_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb_pc3_number.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250

        I_Cnt_No = cmb_pc3_number.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 22) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 23) = I_B_nu
    End Sub

    Private Sub cmb_pc4_number_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb_pc4_number.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250

        I_Cnt_No = cmb_pc4_number.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 24) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 25) = I_B_nu
    End Sub

    Private Sub cmb_pc5_number_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb_pc5_number.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250

        I_Cnt_No = cmb_pc5_number.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 26) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 27) = I_B_nu
    End Sub

    Private Sub cmb_pc6_number_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb_pc6_number.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250

        I_Cnt_No = cmb_pc6_number.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 28) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 29) = I_B_nu
    End Sub

    ''' <summary>
    ''' The XPDL preset fields follow the PC numbers in the same record: select at 30/31, channel
    ''' 32/33, number 34/35, max 36/37, min 38/39 and begin 40/41.
    ''' </summary>
    Private Sub cmb_Xpdl_select_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb_Xpdl_select.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250

        I_Cnt_No = cmb_Xpdl_select.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 30) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 31) = I_B_nu
    End Sub

    Private Sub cmb_Xpdl_channel_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb_Xpdl_channel.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250

        I_Cnt_No = cmb_Xpdl_channel.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 32) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 33) = I_B_nu
    End Sub

    Private Sub cmb_Xpdl_number_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb_Xpdl_number.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250

        I_Cnt_No = cmb_Xpdl_number.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 34) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 35) = I_B_nu
    End Sub

    Private Sub cmb_Xpdl_Max_value_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb_Xpdl_Max_value.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250

        I_Cnt_No = cmb_Xpdl_Max_value.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 36) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 37) = I_B_nu
    End Sub

    Private Sub cmb_Xpdl_Min_value_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb_Xpdl_Min_value.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250

        I_Cnt_No = cmb_Xpdl_Min_value.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 38) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 39) = I_B_nu
    End Sub

    Private Sub cmb_Xpdl_Begin_value_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb_Xpdl_Begin_value.SelectedIndexChanged
        Dim I_Cnt_No, I_A_nu, I_B_nu As Integer
        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250

        I_Cnt_No = cmb_Xpdl_Begin_value.SelectedIndex
        I_A_nu = I_Cnt_No \ 16
        I_B_nu = I_Cnt_No Mod 16
        GI_Bank_data(GI_현재선택_Preset_No, 40) = I_A_nu
        GI_Bank_data(GI_현재선택_Preset_No, 41) = I_B_nu
    End Sub

    ''' <summary>
    ''' Puts the double-clicked available preset into the chosen slot of the selected song. Song row
    ''' s is record 251 + s, slot n sits at 10+2n/11+2n, and the preset row is split into halves, so
    ''' rows up to 255 fit. The slot's text is then replaced so the list matches without a reload.
    ''' </summary>
    Private Sub list_available_preset_MouseDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles list_available_preset.MouseDoubleClick
        Dim I_A_nu, I_B_nu As Integer

        ' Without a chosen slot nothing is written and a message is shown instead.
        If List_Preset_in_song.SelectedIndex > -1 Then
            GI_현재선택_Preset_No = list_songs.SelectedIndex + 251
            PI_선택된_Preset_in_the_Song_선택번호 = List_Preset_in_song.SelectedIndex
            PI_선택된Available_Preset_선택번호 = list_available_preset.SelectedIndex
            I_A_nu = PI_선택된Available_Preset_선택번호 \ 16
            I_B_nu = PI_선택된Available_Preset_선택번호 Mod 16

            GI_Bank_data(GI_현재선택_Preset_No, 10 + PI_선택된_Preset_in_the_Song_선택번호 * 2) = I_A_nu
            GI_Bank_data(GI_현재선택_Preset_No, 11 + PI_선택된_Preset_in_the_Song_선택번호 * 2) = I_B_nu

            List_Preset_in_song.Items.Item(PI_선택된_Preset_in_the_Song_선택번호) = list_available_preset.Items(PI_선택된Available_Preset_선택번호)
        Else
            MsgBox("After Selected Preset in the Song ! ", MsgBoxStyle.Critical)
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Reads back which available preset the chosen slot holds and keeps it in
    ''' PI_선택된Available_Preset_선택번호, using the same record and slot layout as the double-click
    ''' handler.
    ''' </summary>
    Private Sub List_Preset_in_song_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List_Preset_in_song.SelectedIndexChanged
        Dim D_temp_1 As Integer = 0
        Dim D_temp_2 As Integer = 0

        GI_현재선택_Preset_No = list_songs.SelectedIndex + 251

        PI_선택된_Preset_in_the_Song_선택번호 = List_Preset_in_song.SelectedIndex
        '---------------------------------------------------------------
        '   2. preset in the song에서 이미 선택되어 있는 Preset No 찾기
        '       After (song + sone Preset No)
        '---------------------------------------------------------------
        D_temp_1 = GI_Bank_data(GI_현재선택_Preset_No, 10 + PI_선택된_Preset_in_the_Song_선택번호 * 2)
        D_temp_2 = GI_Bank_data(GI_현재선택_Preset_No, 11 + PI_선택된_Preset_in_the_Song_선택번호 * 2)

        PI_선택된Available_Preset_선택번호 = D_temp_1 * 16 + D_temp_2
    End Sub

    ''' <summary>
    ''' A right click opens the song copy menu, but only once a preset is selected in List_preset.
    ''' </summary>
    Private Sub list_songs_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles list_songs.MouseUp

        If List_preset.SelectedIndex < 0 Then Exit Sub
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then

            SongCopy.Show(Me, eventArgs.Location)
        End If
    End Sub

    ''' <summary>
    ''' Set-list row k is record 350 + k.
    ''' </summary>
    Private Sub list_Set_list_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles list_Set_list.SelectedIndexChanged
        PI_선택된_set_list_번호 = list_Set_list.SelectedIndex ' 선택하려는 아이템의 순서번호를 리턴
        선택된Set의_내용보여주기(PI_선택된_set_list_번호)
    End Sub

    ''' <summary>
    ''' Fills list_song_set_list with the 32 songs of set record 350 + I_선택된set. Each pair at
    ''' 10+2n/11+2n is a list_songs row, so a value of 0 is the first song, record 251. list_songs
    ''' must be loaded first, as 기본화면setting does.
    ''' </summary>
    Public Sub 선택된Set의_내용보여주기(ByVal I_선택된set As Integer)
        Dim D_temp_1 As Integer = 0
        Dim D_temp_2 As Integer = 0
        Dim D_loop_1 As Integer = 0

        GI_현재선택_Preset_No = I_선택된set + 350

        list_song_set_list.Items.Clear()

        For D_loop_1 = 0 To 31 ' 총 32개 
            D_temp_1 = GI_Bank_data(GI_현재선택_Preset_No, 10 + D_loop_1 * 2)
            D_temp_2 = GI_Bank_data(GI_현재선택_Preset_No, 11 + D_loop_1 * 2)
            PI_선택된_available_song번호 = D_temp_1 * 16 + D_temp_2
            list_song_set_list.Items.Add(list_songs.Items(PI_선택된_available_song번호))
        Next
    End Sub

    ''' <summary>
    ''' Reads back the song row held by the chosen set slot into PI_선택된_available_song번호.
    ''' </summary>
    Private Sub list_song_set_list_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles list_song_set_list.SelectedIndexChanged
        Dim D_temp_1 As Integer = 0
        Dim D_temp_2 As Integer = 0

        GI_현재선택_Preset_No = list_Set_list.SelectedIndex + 350
        PI_선택된_songInthe_setList번호 = list_song_set_list.SelectedIndex

        D_temp_1 = GI_Bank_data(GI_현재선택_Preset_No, 10 + PI_선택된_songInthe_setList번호 * 2)
        D_temp_2 = GI_Bank_data(GI_현재선택_Preset_No, 11 + PI_선택된_songInthe_setList번호 * 2)

        PI_선택된_available_song번호 = D_temp_1 * 16 + D_temp_2

    End Sub

    ''' <summary>
    ''' Mirrors the preset double-click for set lists: set row k is record 350 + k and slot n is at
    ''' 10+2n/11+2n. The text shown comes from list_songs at the same row as list_available_songs,
    ''' and song리스트읽어오기 fills both lists in the same order.
    ''' </summary>
    Private Sub list_available_songs_MouseDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles list_available_songs.MouseDoubleClick
        Dim I_A_nu, I_B_nu As Integer

        If list_song_set_list.SelectedIndex > -1 Then
            GI_현재선택_Preset_No = list_Set_list.SelectedIndex + 350
            PI_선택된_songInthe_setList번호 = list_song_set_list.SelectedIndex
            PI_선택된_available_song번호 = list_available_songs.SelectedIndex
            I_A_nu = PI_선택된_available_song번호 \ 16
            I_B_nu = PI_선택된_available_song번호 Mod 16
            GI_Bank_data(GI_현재선택_Preset_No, 10 + PI_선택된_songInthe_setList번호 * 2) = I_A_nu
            GI_Bank_data(GI_현재선택_Preset_No, 11 + PI_선택된_songInthe_setList번호 * 2) = I_B_nu
            list_song_set_list.Items.Item(PI_선택된_songInthe_setList번호) = list_songs.Items(PI_선택된_available_song번호)
        Else
            MsgBox("After Selected Preset in the Song ! ", MsgBoxStyle.Critical)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Starts a dump read. DoEvents lets the progress controls paint before MidiReadExStart begins.
    ''' </summary>
    Private Sub Btn_read_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_read.Click

        PI_현재받은숫자 = 0
        P_진행.Visible = True
        pro진행율.Visible = True
        Application.DoEvents()

        ' Emptying the title box is not a typed title, so the shown record keeps its name.
        PB_제목표시중 = True
        txt_preset_title.Text = ""
        PB_제목표시중 = False
        ' The timer is started before the read begins, and its ticks poll the received size until
        ' the whole dump is in.
        Tim진행.Start()

        MidiReadExStart()

    End Sub

    ''' <summary>
    ''' Polls the read. The percentage is size*100/27010 rounded down, so 13505 bytes shows 50 %.
    ''' The buffer is taken and checked only once 27010 or more bytes have arrived.
    ''' </summary>
    Private Sub Tim진행_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Tim진행.Tick

        PI_현재받은숫자 = MidiReadExGetResultSize()
        pro진행율.Value = CInt(Int(PI_현재받은숫자 * 100 / 27010))


        lab진행율.Text = "Wait........ " & pro진행율.Value & " %"

        If PI_현재받은숫자 >= 27010 Then
            Tim진행.Stop()
            BY_buff = MidiReadExGetResult()
            ' The first seven bytes must match a fixed header whose first byte, 240, is the MIDI
            ' SysEx start status. On any mismatch the read is stopped and the progress hidden,
            ' while sending, the tabs and saving stay as they were.
            If BY_buff(0) = 240 And _
            BY_buff(1) = 0 And _
                BY_buff(2) = 33 And _
                BY_buff(3) = 6 And _
                BY_buff(4) = 0 And _
                BY_buff(5) = 4 And _
                BY_buff(6) = 126 Then
                ' These are enabled only for a dump that passed the header check, so there is a
                ' table to send or save.
                Btn_send.Enabled = True
                tab_메인.Enabled = True
                btn_save_as.Enabled = True
                PB_파일읽기 = True


            Else

                P_진행.Visible = False
                pro진행율.Visible = False

                MidiReadExStop()
                Exit Sub
            End If

            Tim진행.Stop()

            pro진행율.Value = 100

            ' Next the received bytes are laid out into GI_Bank_data, and only after that does
            ' 기본화면setting read the table to fill the screen.
            lab진행율.Text = "Wait........ " & pro진행율.Value & " %"

            읽은Byte를배치하기()
            기본화면setting()

            ' The bar value is reset to 0 so the next read starts from an empty bar.
            P_진행.Visible = False
            pro진행율.Visible = False
            pro진행율.Value = 0
            MidiReadExStop()
        End If

    End Sub

    ''' <summary>
    ''' Writes the current read result to test.syx, a path relative to the working directory.
    ''' </summary>
    Private Sub Button3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


        BY_buff = MidiReadExGetResult()

        MidiFileWrite("test.syx", BY_buff)

    End Sub


    ''' <summary>
    ''' Packs the table into BY_buff with 현재자료를buff로옮기기 and sends it with MidiWriteEx. DoEvents
    ''' paints the panel first, and the completion message appears once MidiWriteEx returns.
    ''' </summary>
    Private Sub Btn_send_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_send.Click

        P_진행.Visible = True
        lab진행율.Text = "Wait........ "
        Application.DoEvents()
        현재자료를buff로옮기기()
        MidiWriteEx(BY_buff)

        MsgBox(" Completed ! ")
        P_진행.Visible = False

    End Sub


End Class
