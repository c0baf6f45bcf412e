' Loads, edits and saves a bank image of 365 records of 74 positions each, held in GI_Bank_data
' and exchanged with files through BY_buff. Opening goes from the dialog to openfile자료읽기, which
' checks the header and calls 읽은Byte를배치하기 to lay the bytes out. Saving runs 현재자료를buff로옮기기 and then
' MidiFileWrite. Records 0–249 are presets shown as list rows 1–250, record 250 is the global
' preset at row 0, and song row s is record s + 251. Values are kept as high/low nibble pairs, and
' PB_제목표시중 is set while a record is being shown so the title boxes do not write back.
Imports System.Threading.Thread
Imports Midi
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.FileSystem
Imports System.Windows.Forms.ListView

Partial Public Class frm_MK4_01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the records back into BY_buff in the order the loader used. There are 365 records of
    ''' positions 1–74, and 365 × 74 = 27010 bytes. Position 0 of a record is never copied. This
    ''' must run before a save, or edits held in GI_Bank_data never reach the file.
    ''' </summary>
    Sub 현재자료를buff로옮기기()
        Dim I_idx_cont As Integer
        PI_bank = 0 ' 전역변수 1 의 현재 BANK NO = 0
        PI_Mem_count = 1
        ' ReDim without Preserve gives 27010 zeroed slots (0–27009), and the loop below overwrites
        ' each of them.
        ReDim BY_buff(27009)
        For I_idx_cont = 0 To 27009
            BY_buff(I_idx_cont) = GI_Bank_data(PI_bank, PI_Mem_count)
            PI_Mem_count = PI_Mem_count + 1
            If PI_Mem_count > 74 Then
                ' Index 73 is record 0 position 74, so index 74 starts record 1 at position 1.
                ' After the loop the labels show positions 8 and 9 of record 364, and Bank값 shows
                ' 364.
                lab_08.Text = Hex(GI_Bank_data(PI_bank, 8))
                lab_09.Text = Hex(GI_Bank_data(PI_bank, 9))
                Bank값.Text = PI_bank
                PI_bank = PI_bank + 1
                PI_Mem_count = 1
            End If
        Next
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Close is followed by End, which ends the whole application, not just this form.
        Me.Close()
        End
    End Sub
    '*************************************************
    ' SAVE AS 이벤트
    '*************************************************

    Private Sub btn_save_as_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save_as.Click
        ' The buffer is refreshed first so that the file gets the edits made since loading.
        Call 현재자료를buff로옮기기()

        Dim I_stream As System.IO.Stream
        Dim dlgSave As New SaveFileDialog()
        dlgSave.Filter = "txt files (*.syx)|*.syx|All files (*.*)|*.*"
        ' FilterIndex 2 selects "All files". DefaultExt adds .syx when the typed name has no
        ' extension.
        dlgSave.FilterIndex = 2
        dlgSave.RestoreDirectory = True
        dlgSave.DefaultExt = "syx"
        If dlgSave.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' OpenFile creates or truncates the chosen file. It is closed before MidiFileWrite
            ' opens the same path by name.
            I_stream = dlgSave.OpenFile()
            If (I_stream IsNot Nothing) Then
                I_stream.Close()
                Call MidiFileWrite(dlgSave.FileName, BY_buff)
            End If
        End If
    End Sub

    Private Sub Btn_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Open.Click
        ' The file is read only in OpenFileD_FileOk, which fires once the user confirms a name.
        OpenFileD.ShowDialog()
    End Sub

    Private Sub OpenFileD_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileD.FileOk
        ' 기본화면setting runs only when the header check passed. A rejected file leaves GI_Bank_data
        ' and the screen as they were.
        Call openfile자료읽기(OpenFileD.FileName)
        If PB_파일읽기 Then Call 기본화면setting()
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Stops the progress timer and hides the progress panel and bar.
        Tim진행.Stop()
        P_진행.Visible = False
        pro진행율.Visible = False

    End Sub
    ''' <summary>
    ''' Reads exactly 27010 bytes into BY_buff. The file is then accepted only if its first seven
    ''' bytes match the expected header, and only then laid into GI_Bank_data, record by record.
    ''' </summary>
    Sub openfile자료읽기(ByVal S_filename As String)
        Dim V_byte As Byte
        Dim I_idx_cont As Integer = 0
        ' ReDim without Preserve zeroes the buffer, and its upper bound of 27010 gives one slot
        ' more than the read fills. If a shorter file passes the header check, every record past
        ' its end is laid out as zeros.
        ReDim BY_buff(27010)
        ' Device저장하기 also uses file number 1, so the two must not be open at the same time.
        FileOpen(1, S_filename, OpenMode.Binary, OpenAccess.Default, OpenShare.Default)
        I_idx_cont = 0
        Do
            ' FileGet past the end throws, so a shorter file ends the reading and the header
            ' check below decides.
            If EOF(1) Then Exit Do
            FileGet(1, V_byte)
            BY_buff(I_idx_cont) = V_byte
            I_idx_cont = I_idx_cont + 1
            ' Reading stops after index 27009, so any bytes past the first 27010 are ignored.
            If I_idx_cont > 27009 Then Exit Do
        Loop

        FileClose(1)

        If BY_buff(0) = &HF0 And BY_buff(1) = &H0 And BY_buff(2) = &H21 And _
             BY_buff(3) = &H6 And BY_buff(4) = &H0 And BY_buff(5) = &H4 And _
             BY_buff(6) = &H7E Then

            ' GI_Bank_data is overwritten only after the header passes.
            Call 읽은Byte를배치하기()
            Btn_send.Enabled = True
            tab_메인.Enabled = True
            btn_save_as.Enabled = True

            PB_파일읽기 = True
        Else
            PB_파일읽기 = False
            MsgBox("읽을 수 있는 파일이 아닙니다")
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Inverse of 현재자료를buff로옮기기: buffer index i goes to record i \ 74, position i Mod 74 + 1. For
    ''' example, index 75 goes to record 1, position 2, and position 0 of a record is never written.
    ''' </summary>
    Sub 읽은Byte를배치하기()
        Dim I_idx_cont As Integer
        PI_bank = 0 ' 전역변수 1 의 현재 BANK NO = 0
        PI_Mem_count = 1

        For I_idx_cont = 0 To 27009
            GI_Bank_data(PI_bank, PI_Mem_count) = BY_buff(I_idx_cont)
            PI_Mem_count = PI_Mem_count + 1
            If PI_Mem_count > 74 Then
                lab_08.Text = Hex(GI_Bank_data(PI_bank, 8))
                lab_09.Text = Hex(GI_Bank_data(PI_bank, 9))
                Bank값.Text = PI_bank
                PI_bank = PI_bank + 1
                PI_Mem_count = 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' List_preset row 0 comes from record 250 and rows 1–250 from records 0–249.
    ''' list_available_preset rows 0–249 come from records 0–249, so row numbers in the two lists
    ''' differ by one.
    ''' </summary>
    Sub Preset이름읽어오기()
        Dim B1 As Integer = 0
        Dim B2 As Integer = 0
        Dim S_Bank_name As String
        '*************************************************
        '    Preset List 채우기
        '*************************************************
        List_preset.Items.Clear()
        list_available_preset.Items.Clear()
        S_Bank_name = ""
        ' Preset 제목 읽기
        For I_idx_cont = 0 To 15
            B1 = GI_Bank_data(250, 42 + I_idx_cont * 2)
            B2 = GI_Bank_data(250, 43 + I_idx_cont * 2)
            ' Each character is two positions, high nibble first: 5 and 0 give 80, which is "P".
            ' Only codes 31–122 are kept, so the zero padding written by 제목쓰기 and any code of 123
            ' or more are dropped.
            If B1 * 16 + B2 > 30 And B1 * 16 + B2 < 123 Then
                S_Bank_name = S_Bank_name & Chr(B1 * 16 + B2)
            End If
        Next
        ' Row 0 uses ": " while rows 1–250 use " : ". BankCopy_ItemClicked uses the " : " form
        ' when it rewrites a row.
        List_preset.Items.Add(Trim(Str(0)) & ": " & S_Bank_name)

        For idx = 0 To 249
            S_Bank_name = ""
            For I_idx_cont = 0 To 15
                B1 = GI_Bank_data(idx, 42 + I_idx_cont * 2)
                B2 = GI_Bank_data(idx, 43 + I_idx_cont * 2)
                If B1 * 16 + B2 > 30 And B1 * 16 + B2 < 123 Then
                    S_Bank_name = S_Bank_name & Chr(B1 * 16 + B2)
                End If
            Next
            List_preset.Items.Add(Trim(Str(idx + 1)) & " : " & S_Bank_name)
            list_available_preset.Items.Add(Trim(Str(idx + 1)) & ": " & S_Bank_name)
        Next
    End Sub

    Private Sub list_available_songs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles list_available_songs.SelectedIndexChanged

    End Sub

    Private Sub cmb_inputdevice_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call mdlMidi.MidiDeviceNameSet(Me.cmb_inputdevice.Text, Cmb_midi_out.Text)
    End Sub

    Private Sub btn_midi_포트설정_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_midi_포트설정.Click
        P_Device_select.Visible = False
        Call mdlMidi.MidiDeviceNameSet(Me.cmb_inputdevice.Text, cmb_outputdevice.Text)
        ' Item 0 of each combo is replaced with the chosen name, so the first entry holds the
        ' device just saved.
        cmb_inputdevice.Items.Item(0) = cmb_inputdevice.Text
        cmb_outputdevice.Items.Item(0) = cmb_outputdevice.Text

        Call Device저장하기()
    End Sub
    Sub Device저장하기()
        'Device input device 와 output device 명을 저장하고, 다시 씀
        FileOpen(1, My.Application.Info.DirectoryPath & "\" & "device.dat", OpenMode.Output)
        Write(1, cmb_inputdevice.Text)
        Write(1, cmb_outputdevice.Text)
        FileClose(1)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim S_hap As String
        ' Val gives 0 for non-numeric text, so an empty page box dumps record 0. Each entry reads
        ' like "1 : F0  2 : 0  ".
        Dim BANK_NO As Integer = CInt(Val(page.Text))
        Dim idx As Integer
        S_hap = ""
        For idx = 1 To 74
            S_hap = S_hap & idx & " : " & Hex(GI_Bank_data(BANK_NO, idx)) & "  "
        Next
        bankA.Text = S_hap

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PreSet_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreSet_01.Click, PreSet_02.Click, _
                    PreSet_03.Click, PreSet_04.Click, PreSet_05.Click, PreSet_06.Click, PreSet_07.Click
        ' The boxes are numbered 1–7, so element 0 is unused.
        Dim I_checked(7) As Integer
        Dim B1, B2 As Integer
        For Idx = 1 To 7
            If PB_선택(Idx).Checked() = True Then
                I_checked(Idx) = 1
            Else
                I_checked(Idx) = 0
            End If

        Next
        ' List row n edits record n − 1. Row 0 (the global preset) and no selection (−1 becomes
        ' −2) both map to record 250.
        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250

        ' Boxes 1–4 become bits 0–3 of the low nibble and boxes 5–7 bits 0–2 of the high nibble.
        ' For example, boxes 1, 3 and 6 checked give B2 = 1 + 4 = 5 and B1 = 2.
        B2 = I_checked(1) + I_checked(2) * 2 + I_checked(3) * 4 + I_checked(4) * 8
        B1 = I_checked(5) + I_checked(6) * 2 + I_checked(7) * 4

        ' The high nibble goes to position 10 and the low one to 11. 해당악기설정하기 reads this pair back
        ' into boxes 1–7.
        GI_Bank_data(GI_현재선택_Preset_No, 10) = B1
        GI_Bank_data(GI_현재선택_Preset_No, 11) = B2

    End Sub

    Private Sub PreSet_08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreSet_08.Click, PreSet_09.Click, _
                PreSet_10.Click, PreSet_11.Click, PreSet_12.Click, PreSet_13.Click, PreSet_14.Click

        Dim I_checked(7) As Integer
        Dim B1, B2 As Integer
        For Idx = 1 To 7
            ' The second group is boxes 8–14, packed the same way into positions 12 (high) and 13
            ' (low).
            If PB_선택(7 + Idx).Checked() = True Then
                I_checked(Idx) = 1
            Else
                I_checked(Idx) = 0
            End If
        Next

        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250

        B2 = I_checked(1) + I_checked(2) * 2 + I_checked(3) * 4 + I_checked(4) * 8
        B1 = I_checked(5) + I_checked(6) * 2 + I_checked(7) * 4

        GI_Bank_data(GI_현재선택_Preset_No, 12) = B1
        GI_Bank_data(GI_현재선택_Preset_No, 13) = B2


    End Sub

    Private Sub PreSet_15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreSet_15.Click, PreSet_16.Click, _
                PreSet_17.Click, PreSet_18.Click, PreSet_19.Click, PreSet_20.Click, PreSet_21.Click
        Dim I_checked(7) As Integer
        Dim B1, B2 As Integer
        For Idx = 1 To 7
            ' The third group is boxes 15–21, packed into positions 14 (high) and 15 (low).
            If PB_선택(14 + Idx).Checked() = True Then
                I_checked(Idx) = 1
            Else
                I_checked(Idx) = 0
            End If
        Next

        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250

        B2 = I_checked(1) + I_checked(2) * 2 + I_checked(3) * 4 + I_checked(4) * 8
        B1 = I_checked(5) + I_checked(6) * 2 + I_checked(7) * 4

        GI_Bank_data(GI_현재선택_Preset_No, 14) = B1
        GI_Bank_data(GI_현재선택_Preset_No, 15) = B2

    End Sub

    Private Sub PreSet_22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreSet_22.Click, PreSet_23.Click, _
                    PreSet_24.Click, PreSet_25.Click, PreSet_26.Click, PreSet_27.Click, PreSet_28.Click

        Dim I_checked(7) As Integer
        Dim B1, B2 As Integer
        For Idx = 1 To 7
            ' The fourth group is boxes 22–28, packed into positions 16 (high) and 17 (low).
            If PB_선택(21 + Idx).Checked() = True Then
                I_checked(Idx) = 1
            Else
                I_checked(Idx) = 0
            End If
        Next

        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250

        B2 = I_checked(1) + I_checked(2) * 2 + I_checked(3) * 4 + I_checked(4) * 8
        B1 = I_checked(5) + I_checked(6) * 2 + I_checked(7) * 4

        GI_Bank_data(GI_현재선택_Preset_No, 16) = B1
        GI_Bank_data(GI_현재선택_Preset_No, 17) = B2

    End Sub

    Private Sub List_preset_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles List_preset.MouseUp
        ' The copy menu needs a selected row, because PI_LIST_Bank_NO, set from that row by
        ' 현재_preset_표시하기, is the copy source.
        If List_preset.SelectedIndex < 0 Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            BankCopy.Show(Me, e.Location)
        End If
    End Sub

    Private Sub BankCopy_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BankCopy.ItemClicked
        On Error Resume Next
        PS_Copy_item = e.ClickedItem.ToString
        ' The menu is rebuilt below from List_preset rows 0–250, so menu index n is list row n and
        ' record n − 1. Index 0 is the global row and is never used as a copy target.
        PI_Copy_Item_NO = e.ClickedItem.Owner.Items.IndexOf(e.ClickedItem)
        BankCopy.Hide()

        ' The confirmation names source and target rows, and nothing is copied unless the answer
        ' is Yes.
        If MsgBox("Recovery is not possible   [" & List_preset.Items.Item(PI_LIST_Bank_NO) & _
                  "]   copy to  [" & List_preset.Items.Item(PI_Copy_Item_NO) & "] ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            If PI_Copy_Item_NO > 0 Then ' Bank 값일때

                Dim I_idx_cont As Integer
                ' The source is record n − 1 of list row n, and the global row 0 is record 250.
                Dim I_source As Integer = PI_LIST_Bank_NO - 1
                If I_source < 0 Then I_source = 250
                ' Positions 10–73 hold the four checkbox pairs, the combo indices at 18–41 and the
                ' title at 42–73. Positions 1–9 and 74 of the target are left as they were.
                For I_idx_cont = 10 To 73
                    GI_Bank_data(PI_Copy_Item_NO - 1, I_idx_cont) = GI_Bank_data(I_source, I_idx_cont)
                Next
                Dim i1, b1, b2 As Integer
                Dim hab As String = ""
                i1 = 0
                Do
                    ' The target's name is rebuilt with the same nibble-pair decoding and 31–122
                    ' filter as Preset이름읽어오기.
                    b1 = GI_Bank_data(PI_Copy_Item_NO - 1, 42 + i1 * 2)
                    b2 = GI_Bank_data(PI_Copy_Item_NO - 1, 43 + i1 * 2)

                    If b1 * 16 + b2 > 30 And b1 * 16 + b2 < 123 Then
                        hab = hab & Chr(b1 * 16 + b2)
                    End If
                    i1 = i1 + 1
                Loop Until i1 > 15
                ' For menu index n, the target is List_preset row n and list_available_preset row
                ' n − 1.
                List_preset.Items.Item(PI_Copy_Item_NO) = Trim(Str(PI_Copy_Item_NO)) & " : " & hab
                list_available_preset.Items.Item(PI_Copy_Item_NO - 1) = Trim(Str(PI_Copy_Item_NO)) & ": " & hab

                ' The menu is rebuilt from the refreshed list so that the renamed target shows its
                ' new name in the menu.
                BankCopy.Items.Clear()
                For I_idx_cont = 0 To 250
                    BankCopy.Items.Add("Copy To " & List_preset.Items.Item(I_idx_cont))
                Next
            End If

        End If

    End Sub

    Private Sub SongCopy_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles SongCopy.ItemClicked
        On Error Resume Next

        PS_Copy_song_item = e.ClickedItem.ToString
        ' Adding 1 is needed because the menu is built from list_songs rows 1–99, so menu item k
        ' is song row k + 1 and row 0 is never offered as a target.
        PI_Copy_song_item_no = e.ClickedItem.Owner.Items.IndexOf(e.ClickedItem) + 1
        SongCopy.Hide()
        If MsgBox("Recovery is not possible   [" & list_songs.Items.Item(PI_선택된_songS_선택번호) & _
                  "]   copy to  [" & list_songs.Items.Item(PI_Copy_song_item_no) & "] ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            If PI_Copy_song_item_no > 0 Then ' Bank 값일때

                Dim I_idx_cont As Integer
                For I_idx_cont = 10 To 73
                    ' Song row s is record s + 251, as in txt_song_title_TextChanged and
                    ' 선택된songs의_내용보여주기; for example, row 2 is record 253.
                    GI_Bank_data(PI_Copy_song_item_no + 251, I_idx_cont) = GI_Bank_data(PI_선택된_songS_선택번호 + 251, I_idx_cont)
                Next
                Dim i1, b1, b2 As Integer
                Dim hab As String = ""
                i1 = 0
                Do
                    b1 = GI_Bank_data(PI_Copy_song_item_no + 251, 42 + i1 * 2)
                    b2 = GI_Bank_data(PI_Copy_song_item_no + 251, 43 + i1 * 2)

                    If b1 * 16 + b2 > 30 And b1 * 16 + b2 < 123 Then
                        hab = hab & Chr(b1 * 16 + b2)
                    End If
                    i1 = i1 + 1
                Loop Until i1 > 15
                ' Song rows are labelled s + 1, and list_available_songs uses the same row index
                ' as list_songs.
                list_songs.Items.Item(PI_Copy_song_item_no) = Trim(Str(PI_Copy_song_item_no + 1)) & ": " & hab
                list_available_songs.Items.Item(PI_Copy_song_item_no) = Trim(Str(PI_Copy_song_item_no + 1)) & ": " & hab
                SongCopy.Items.Clear()
                For I_idx_cont = 1 To 99
                    SongCopy.Items.Add("Copy To " & list_songs.Items.Item(I_idx_cont))
                Next
            End If

        End If

    End Sub

    Private Sub SongCopy_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SongCopy.MouseUp

        ' A song must be selected, because PI_선택된_songS_선택번호 is the source that
        ' SongCopy_ItemClicked copies from.
        If list_songs.SelectedIndex < 0 Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            SongCopy.Show(Me, e.Location)
        End If
    End Sub

    Private Sub SongCopy_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SongCopy.Opening

    End Sub

    Private Sub BankCopy_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles BankCopy.Opening


    End Sub

    Private Sub txt_preset_title_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_preset_title.TextChanged
        ' The character counter updates even while a record is being shown.
        lab입력갯수.Text = Len(txt_preset_title.Text) & "/16"
        ' This exit is taken while the box is being filled from a record, so only typing reaches
        ' GI_Bank_data.
        If PB_제목표시중 Then Exit Sub
        GI_현재선택_Preset_No = List_preset.SelectedIndex - 1
        If GI_현재선택_Preset_No < 0 Then GI_현재선택_Preset_No = 250
        ' Each change rewrites all 16 title characters of the record, using the same row-to-record
        ' mapping as the checkbox handlers.
        Call 제목쓰기(GI_현재선택_Preset_No, txt_preset_title.Text)
    End Sub

    Private Sub txt_song_title_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_song_title.TextChanged
        S입력갯수.Text = Len(txt_song_title.Text) & "/16"
        If PB_제목표시중 Then Exit Sub
        ' Song row s is record s + 251; there is no global row among the songs.
        GI_현재선택_Preset_No = list_songs.SelectedIndex + 251
        Call 제목쓰기(GI_현재선택_Preset_No, txt_song_title.Text)
    End Sub

    ''' <summary>
    ''' Writes a title of at most 16 characters into positions 42 to 73 of a record as nibble pairs.
    ''' The characters past the title are code 0, which the name readers drop.
    ''' </summary>
    Sub 제목쓰기(ByVal I_bank As Integer, ByVal S_title As String)
        Dim I_code As Integer
        For I_idx_cont = 0 To 15
            I_code = 0
            ' Characters after the sixteenth are ignored. For "Hi", H (72 = 4 × 16 + 8) gives 4
            ' and 8 at 42–43, i (105) gives 6 and 9 at 44–45, and positions 46–73 become 0.
            If I_idx_cont < Len(S_title) Then I_code = Asc(Mid(S_title, I_idx_cont + 1, 1))
            GI_Bank_data(I_bank, 42 + I_idx_cont * 2) = I_code \ 16
            GI_Bank_data(I_bank, 43 + I_idx_cont * 2) = I_code Mod 16
        Next
    End Sub

    ''' <summary>
    ''' Asks the name of effect LA_ef_01 to LA_ef_28 and shows it as that label's tooltip. An empty
    ''' answer keeps the old name.
    ''' </summary>
    Private Sub LA_ef_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LA_ef_01.Click, LA_ef_02.Click, _
                    LA_ef_03.Click, LA_ef_04.Click, LA_ef_05.Click, LA_ef_06.Click, LA_ef_07.Click, LA_ef_08.Click, LA_ef_09.Click, _
                    LA_ef_10.Click, LA_ef_11.Click, LA_ef_12.Click, LA_ef_13.Click, LA_ef_14.Click, LA_ef_15.Click, LA_ef_16.Click, _
                    LA_ef_17.Click, LA_ef_18.Click, LA_ef_19.Click, LA_ef_20.Click, LA_ef_21.Click, LA_ef_22.Click, LA_ef_23.Click, _
                    LA_ef_24.Click, LA_ef_25.Click, LA_ef_26.Click, LA_ef_27.Click, LA_ef_28.Click
        ' The clicked label's index in LAB_Effectname also selects its name in PS_Effect_name, so
        ' both arrays must keep the same order.
        Dim I_idx As Integer = Array.IndexOf(LAB_Effectname, sender)
        Dim S_name As String = InputBox(LAB_Effectname(I_idx).Text & " : Effect name", "Effect_name", PS_Effect_name(I_idx))
        ' InputBox also returns an empty string on Cancel, so Cancel keeps the old name as well.
        If S_name <> "" Then PS_Effect_name(I_idx) = S_name
        Effect_tooltip.SetToolTip(LAB_Effectname(I_idx), PS_Effect_name(I_idx))
    End Sub

    Private Sub lab설정_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lab설정.Click
        ' Shows the port panel; btn_midi_포트설정 hides it again after saving the choice.
        P_Device_select.Visible = True
    End Sub

    Private Sub btn_device_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_device.Click
        P_Device_select.Visible = True
    End Sub

    Private Sub List_preset_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List_preset.SelectedIndexChanged
        Call 현재_preset_표시하기()
    End Sub


    Sub 현재_preset_표시하기()
        Dim 해당악기 As Integer
        해당악기 = List_preset.SelectedIndex
        ' PI_LIST_Bank_NO keeps the list row, not the record. BankCopy_ItemClicked converts it,
        ' with row 0 meaning record 250.
        PI_LIST_Bank_NO = 해당악기
        If 해당악기 = 0 Then
            lab_select_preset_name.Text = "Global Preset "
        Else
            lab_select_preset_name.Text = "Preset NO : " & 해당악기
        End If
        ' Showing a record empties the title box and fills it; the name stays as it was.
        PB_제목표시중 = True
        txt_preset_title.Text = ""
        Call 해당악기설정하기(해당악기)
        PB_제목표시중 = False
    End Sub

    Private Sub list_songs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles list_songs.SelectedIndexChanged
        Call 현재_song표시하기()
    End Sub

    Sub 현재_song표시하기()
        ' The song row is kept as the copy source for SongCopy_ItemClicked.
        PI_선택된_songS_선택번호 = list_songs.SelectedIndex
        Call 선택된songs의_내용보여주기(PI_선택된_songS_선택번호)

    End Sub

    '*************************************************
    ' 선택된songs의 내용을 보여준다.
    '*************************************************

    Sub 선택된songs의_내용보여주기(ByVal I_선택된songs As Integer)
        ' GI_현재선택_Preset_No is shared with the title handlers, and song row s is record s + 251.
        GI_현재선택_Preset_No = I_선택된songs + 251
        '*************************************************
        '    Preset List 채우기
        '*************************************************

        Dim B1, B2, I_idx_cont As Integer

        Dim S_Bank_name As String
        List_Preset_in_song.Items.Clear()
        For I_idx_cont = 0 To 4
            '   Preset NO
            B1 = GI_Bank_data(GI_현재선택_Preset_No, 10 + I_idx_cont * 2)
            B2 = GI_Bank_data(GI_현재선택_Preset_No, 11 + I_idx_cont * 2)
            PI_선택된Available_Preset_선택번호 = B1 * 16 + B2
            ' The list must already be filled by Preset이름읽어오기 before a song is shown.
            List_Preset_in_song.Items.Add(list_available_preset.Items.Item(PI_선택된Available_Preset_선택번호))
        Next
        ' While the flag is set, txt_song_title_TextChanged only updates its counter, so emptying
        ' and refilling the box leaves the record unchanged.
        PB_제목표시중 = True
        txt_song_title.Text = ""
        S_Bank_name = ""
        ' Preset 제목 읽기
        For I_idx_cont = 0 To 15
            B1 = GI_Bank_data(GI_현재선택_Preset_No, 42 + I_idx_cont * 2)
            B2 = GI_Bank_data(GI_현재선택_Preset_No, 43 + I_idx_cont * 2)
            If B1 * 16 + B2 > 30 And B1 * 16 + B2 < 123 Then
                S_Bank_name = S_Bank_name & Chr(B1 * 16 + B2)
            End If
        Next
        txt_song_title.Text += RTrim(S_Bank_name)
        PB_제목표시중 = False
    End Sub

    Sub 해당악기설정하기(ByVal i_index As Integer)
        ' With Resume Next, a failing statement, such as a nibble pair beyond a combo's item
        ' count, is skipped and the remaining controls are still set.
        On Error Resume Next
        Dim B1, B2 As Integer
        Dim 해당악기, 대입악기 As Integer
        ' Row 0 becomes 251 so that the "− 1" below gives record 250, and row n gives record n −
        ' 1. A cleared selection (−1) exits with nothing shown.
        If i_index = 0 Then
            해당악기 = 251
        ElseIf i_index < 0 Then
            Exit Sub
        Else
            해당악기 = i_index
        End If
        B1 = 0
        B2 = 0
        B1 = GI_Bank_data(해당악기 - 1, 10)
        B2 = GI_Bank_data(해당악기 - 1, 11)
        Dim b_idx As Integer
        Dim S_Bank_name As String
        For b_idx = 1 To 4
            ' The low nibble (position 11) drives boxes 1–4 and the high nibble (position 10)
            ' drives boxes 5–7, mirroring the packing in PreSet_01_Click.
            If PI_Bit(B2, b_idx) = 1 Then
                PB_선택(b_idx).Checked = True
            Else
                PB_선택(b_idx).Checked = False
            End If
        Next

        For b_idx = 1 To 3
            If PI_Bit(B1, b_idx) = 1 Then
                PB_선택(b_idx + 4).Checked = True
            Else
                PB_선택(b_idx + 4).Checked = False
            End If
        Next
        ' Pairs 12/13, 14/15 and 16/17 drive boxes 8–14, 15–21 and 22–28 in the same pattern.
        B1 = GI_Bank_data(해당악기 - 1, 12)
        B2 = GI_Bank_data(해당악기 - 1, 13)
        For b_idx = 1 To 4
            If PI_Bit(B2, b_idx) = 1 Then
                PB_선택(b_idx + 7).Checked = True
            Else
                PB_선택(b_idx + 7).Checked = False
            End If
        Next

        For b_idx = 1 To 3
            If PI_Bit(B1, b_idx) = 1 Then
                PB_선택(b_idx + 7 + 4).Checked = True
            Else
                PB_선택(b_idx + 7 + 4).Checked = False
            End If
        Next
        B1 = GI_Bank_data(해당악기 - 1, 14)
        B2 = GI_Bank_data(해당악기 - 1, 15)
        For b_idx = 1 To 4
            If PI_Bit(B2, b_idx) = 1 Then
                PB_선택(b_idx + 14).Checked = True
            Else
                PB_선택(b_idx + 14).Checked = False
            End If
        Next

        For b_idx = 1 To 3
            If PI_Bit(B1, b_idx) = 1 Then
                PB_선택(b_idx + 14 + 4).Checked = True
            Else
                PB_선택(b_idx + 14 + 4).Checked = False
            End If
        Next
        B1 = GI_Bank_data(해당악기 - 1, 16)
        B2 = GI_Bank_data(해당악기 - 1, 17)
        For b_idx = 1 To 4
            If PI_Bit(B2, b_idx) = 1 Then
                PB_선택(b_idx + 21).Checked = True
            Else
                PB_선택(b_idx + 21).Checked = False
            End If
        Next

        For b_idx = 1 To 3
            If PI_Bit(B1, b_idx) = 1 Then
                PB_선택(b_idx + 21 + 4).Checked = True
            Else
                PB_선택(b_idx + 21 + 4).Checked = False
            End If
        Next
        대입악기 = 해당악기 - 1
        ' Positions 18–41 are twelve nibble pairs, each an item index in its combo; for example, 0
        ' and 12 select item 12.
        B1 = GI_Bank_data(대입악기, 18)
        B2 = GI_Bank_data(대입악기, 19)
        cmb_pc1_number.Text = cmb_pc1_number.Items.Item(B1 * 16 + B2)
        B1 = GI_Bank_data(대입악기, 20)
        B2 = GI_Bank_data(대입악기, 21)
        cmb_pc2_number.Text = cmb_pc2_number.Items.Item(B1 * 16 + B2)
        B1 = GI_Bank_data(대입악기, 22)
        B2 = GI_Bank_data(대입악기, 23)
        cmb_pc3_number.Text = cmb_pc3_number.Items.Item(B1 * 16 + B2)
        B1 = GI_Bank_data(대입악기, 24)
        B2 = GI_Bank_data(대입악기, 25)
        cmb_pc4_number.Text = cmb_pc4_number.Items.Item(B1 * 16 + B2)
        B1 = GI_Bank_data(대입악기, 26)
        B2 = GI_Bank_data(대입악기, 27)
        cmb_pc5_number.Text = cmb_pc5_number.Items.Item(B1 * 16 + B2)
        B1 = GI_Bank_data(대입악기, 28)
        B2 = GI_Bank_data(대입악기, 29)
        cmb_pc6_number.Text = cmb_pc6_number.Items.Item(B1 * 16 + B2)


        B1 = GI_Bank_data(대입악기, 30)
        B2 = GI_Bank_data(대입악기, 31)
        cmb_Xpdl_select.Text = cmb_Xpdl_select.Items.Item(B1 * 16 + B2)
        B1 = GI_Bank_data(대입악기, 32)
        B2 = GI_Bank_data(대입악기, 33)
        cmb_Xpdl_channel.Text = cmb_Xpdl_channel.Items.Item(B1 * 16 + B2)
        B1 = GI_Bank_data(대입악기, 34)
        B2 = GI_Bank_data(대입악기, 35)
        cmb_Xpdl_number.Text = cmb_Xpdl_number.Items.Item(B1 * 16 + B2)

        B1 = GI_Bank_data(대입악기, 36)
        B2 = GI_Bank_data(대입악기, 37)
        cmb_Xpdl_Max_value.Text = cmb_Xpdl_Max_value.Items.Item(B1 * 16 + B2)
        B1 = GI_Bank_data(대입악기, 38)
        B2 = GI_Bank_data(대입악기, 39)
        cmb_Xpdl_Min_value.Text = cmb_Xpdl_Min_value.Items.Item(B1 * 16 + B2)
        B1 = GI_Bank_data(대입악기, 40)
        B2 = GI_Bank_data(대입악기, 41)
        cmb_Xpdl_Begin_value.Text = cmb_Xpdl_Begin_value.Items.Item(B1 * 16 + B2)

        ' The title is decoded as in Preset이름읽어오기. It is appended to the box the caller just
        ' emptied, and RTrim drops trailing spaces.
        S_Bank_name = ""
        ' Preset 제목 읽기
        For I_idx_cont = 0 To 15
            B1 = GI_Bank_data(대입악기, 42 + I_idx_cont * 2)
            B2 = GI_Bank_data(대입악기, 43 + I_idx_cont * 2)
            If B1 * 16 + B2 > 30 And B1 * 16 + B2 < 123 Then
                S_Bank_name = S_Bank_name & Chr(B1 * 16 + B2)
            End If
        Next
        txt_preset_title.Text += RTrim(S_Bank_name)

    End Sub

End Class
