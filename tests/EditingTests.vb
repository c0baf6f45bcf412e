''' <summary>
''' The Preset Setting, Songs, Setlists and Dump tabs: showing the picked row, editing it, titles
''' and the copy menus.
''' </summary>
Public Class EditingTests
    Inherits EditorTest

    <Fact>
    Public Sub PickingAPreset_ShowsIt_AndEditsChangeThatRecord()
        Dim dump() As Byte = BlankDump()
        ' &H25 is 37, binary 100101, so bits 1, 3 and 6 counting from the lowest are set, and it
        ' lands as the nibbles 2 and 5 at bytes 157 and 158 of the dump.
        SetValue(dump, 2, 10, &H25)     ' preset 3: boxes 1, 3 and 6
        SetValue(dump, 2, 18, 42)       ' PC1
        SetValue(dump, 2, 34, 7)        ' XPDL number
        SetName(dump, 2, "Lead")
        OpenFile(form, dump)

        ' Row 3 of List_preset is record 2. Row n shows record n - 1, and row 0 shows the global
        ' record 250.
        form.List_preset.SelectedIndex = 3
        Assert.Equal({True, False, True, False, False, True, False}, PB_선택.Skip(1).Take(7).Select(Function(box) box.Checked))
        Assert.Equal({"42", "7", "Lead"}, {form.cmb_pc1_number.Text, form.cmb_Xpdl_number.Text, form.txt_preset_title.Text})

        ' Ticking box 2 must change record 2 itself. The second editor below opens the saved bytes
        ' to prove that the edits reached the dump and not only the screen.
        Click(form.PreSet_02)
        ' Index 100 shows as "100", so the PC number list starts at 0.
        form.cmb_pc2_number.SelectedIndex = 100
        Dim saved() As Byte = SaveAs(form)
        Dim other As frm_MK4_01 = Start()
        OpenFile(other, saved)
        other.List_preset.SelectedIndex = 3
        Assert.True(other.PreSet_02.Checked And other.PreSet_06.Checked)
        Assert.Equal({"42", "100", "Lead"}, {other.cmb_pc1_number.Text, other.cmb_pc2_number.Text, other.txt_preset_title.Text})
        other.Dispose()
    End Sub

    <Fact>
    Public Sub PickingASong_ShowsItsPresets_AndADoubleClickFillsThePickedSlot()
        Dim dump() As Byte = BlankDump()
        SetName(dump, 4, "Five")
        ' Song 2 is record 252, since songs start at record 251. The value 4 is 0-based and names
        ' record 4, so it shows as preset 5, "Five".
        SetValue(dump, 252, 10, 4)      ' song 2, slot 1: preset 5
        SetName(dump, 252, "Verse")
        OpenFile(form, dump)

        form.list_songs.SelectedIndex = 1
        Assert.Equal("5: Five", form.List_Preset_in_song.Items(0))
        ' An empty slot holds 0, which shows as preset 1 with record 0's blank name.
        Assert.Equal("1: ", form.List_Preset_in_song.Items(2))
        Assert.Equal("Verse", form.txt_song_title.Text)
        ' Calling the show routine directly for index 1 gives the same rows as picking the song.
        form.Song리스트표시하기(1)
        Assert.Equal({"5: Five", "1: "}, {form.List_Preset_in_song.Items(0), form.List_Preset_in_song.Items(2)})

        form.List_Preset_in_song.SelectedIndex = 2
        form.list_available_preset.SelectedIndex = 4
        DoubleClick(form.list_available_preset)
        Assert.Equal("5: Five", form.List_Preset_in_song.Items(2))
        ' Slot index 2 is the third slot, at positions 14 and 15 (10 + 2 × 2). Available index 4
        ' writes the value 4, which is preset 5.
        Assert.Equal(4, GI_Bank_data(252, 14) * 16 + GI_Bank_data(252, 15))

        ' With no slot picked, the double click only shows a box. ModalAnswers clicks OK on it and
        ' records its message.
        form.List_Preset_in_song.ClearSelected()
        Using boxes As New ModalAnswers("OK")
            DoubleClick(form.list_available_preset)
            Assert.Contains("After Selected Preset in the Song ! ", boxes.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub PickingASetList_ShowsItsSongs_AndADoubleClickFillsThePickedSlot()
        Dim dump() As Byte = BlankDump()
        SetName(dump, 254, "Chorus")
        ' Set 2 is record 351, since set 1 is record 350. The value 3 is 0-based and names song 4,
        ' which is record 254, "Chorus".
        SetValue(dump, 351, 10, 3)      ' set 2, slot 1: song 4
        OpenFile(form, dump)

        form.list_Set_list.SelectedIndex = 1
        ' A set always shows 32 slots, whatever its record holds.
        Assert.Equal(32, form.list_song_set_list.Items.Count)
        Assert.Equal("04 : Chorus", form.list_song_set_list.Items(0))

        form.list_song_set_list.SelectedIndex = 5
        form.list_available_songs.SelectedIndex = 3
        DoubleClick(form.list_available_songs)
        Assert.Equal("04 : Chorus", form.list_song_set_list.Items(5))
        ' Slot 5 sits at position 20 (10 + 5 × 2). Saving shows that the double click stored the
        ' value 3 there.
        Assert.Equal(3, GetValue(SaveAs(form), 351, 20))
    End Sub

    <Fact>
    Public Sub TypedTitles_AreKeptThroughSaveAsAndOpen()
        OpenFile(form, BlankDump())
        form.List_preset.SelectedIndex = 2
        form.txt_preset_title.Text = "Crunch"
        ' The counter shows typed characters out of 16. A name is 16 characters, one nibble pair
        ' each, at positions 42 to 73, just before the closing F7.
        Assert.Equal("6/16", form.lab입력갯수.Text)
        form.list_songs.SelectedIndex = 0
        form.txt_song_title.Text = "Intro"
        Assert.Equal("5/16", form.S입력갯수.Text)

        ' Showing the records again leaves their names as they were.
        form.List_preset.SelectedIndex = 1
        ' The lists are first moved away from each row and then back to it, because showing a
        ' record must not write its title over the typed one.
        form.List_preset.SelectedIndex = 2
        form.list_songs.SelectedIndex = 1
        form.list_songs.SelectedIndex = 0
        Assert.Equal({"Crunch", "Intro"}, {form.txt_preset_title.Text, form.txt_song_title.Text})

        Dim saved() As Byte = SaveAs(form)
        Dim other As frm_MK4_01 = Start()
        OpenFile(other, saved)
        ' The second editor reads the names back from the saved file, so the typed titles were
        ' written into their records.
        Assert.Equal("2 : Crunch", other.List_preset.Items(2))
        Assert.Equal("01 : Intro", other.list_songs.Items(0))
        other.Dispose()
    End Sub

    <Fact>
    Public Sub CopyingAPreset_CopiesItsRecordAndShowsTheNameOnTheTargetRow()
        Dim dump() As Byte = BlankDump()
        SetValue(dump, 2, 12, &H31)
        SetName(dump, 2, "Lead")
        SetName(dump, 250, "Global")
        OpenFile(form, dump)
        form.List_preset.SelectedIndex = 3

        Using New ModalAnswers("Yes")
            ' Copy menu item 5 targets row 5, which is record 4. The copied value &H31 is checked
            ' by the loop below.
            CopyTo(form.List_preset, form.BankCopy, 5)
        End Using
        ' Positions 1 to 9 are left out, since they hold the header and the record's own number,
        ' and so is position 74, the F7.
        For position As Integer = 10 To 73
            Assert.Equal(GI_Bank_data(2, position), GI_Bank_data(4, position))
        Next
        Assert.Equal("5 : Lead", form.List_preset.Items(5))
        Assert.Equal("5: Lead", form.list_available_preset.Items(4))
        ' The row after the target keeps its blank name, so only the target row was changed.
        Assert.Equal("6: ", form.list_available_preset.Items(5))

        ' The global row 0 is record 250.
        form.List_preset.SelectedIndex = 0
        Using New ModalAnswers("Yes")
            CopyTo(form.List_preset, form.BankCopy, 7)
        End Using
        ' Copying row 0 copies global record 250 into row 7, which is record 6.
        Assert.Equal("7 : Global", form.List_preset.Items(7))
    End Sub

    <Fact>
    Public Sub CopyingASong_CopiesItsRecordAndShowsTheNameOnTheTargetRow()
        Dim dump() As Byte = BlankDump()
        SetValue(dump, 252, 12, 9)
        SetName(dump, 252, "Bridge")
        OpenFile(form, dump)
        form.list_songs.SelectedIndex = 1

        Using New ModalAnswers("Yes")
            ' Song index 1 is record 252. Menu item 3 lands on record 255, which is song 5 at list
            ' index 4 in both song lists.
            CopyTo(form.list_songs, form.SongCopy, 3)
        End Using
        For position As Integer = 10 To 73
            Assert.Equal(GI_Bank_data(252, position), GI_Bank_data(255, position))
        Next
        Assert.Equal("5: Bridge", form.list_songs.Items(4))
        Assert.Equal("5: Bridge", form.list_available_songs.Items(4))
    End Sub

    <Fact>
    Public Sub DumpTab_ShowsARecordInHex()
        OpenFile(form, BlankDump())
        form.tab_메인.SelectedTab = form.TabPage5
        form.page.Text = "300"
        form.Button4.PerformClick()
        ' Record 300 is shown one byte per entry in hex without leading zeros, and its bytes 8 and
        ' 9 are 300 \ 128 = 2 and 300 mod 128 = 44 = 2C.
        Assert.StartsWith("1 : F0  2 : 0  3 : 21  ", form.bankA.Text)
        Assert.Contains("8 : 2  9 : 2C  ", form.bankA.Text)
        Assert.EndsWith("74 : F7  ", form.bankA.Text)

        ' An empty page shows record 0, whose number bytes are both 0.
        form.page.Text = ""
        form.Button4.PerformClick()
        Assert.Contains("8 : 0  9 : 0  ", form.bankA.Text)
    End Sub
End Class
