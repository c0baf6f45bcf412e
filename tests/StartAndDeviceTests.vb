Imports System.IO

''' <summary>
''' Start, Receive, Stop, Send, Open, Save As, the Global Setting tab, Device Select and Close.
''' </summary>
Public Class StartAndDeviceTests
    Inherits EditorTest

    ''' <summary>A dump that sets something on every tab.</summary>
    Private Shared Function SampleDump() As Byte()
        ' Record 0 is preset 1 (row 1), record 251 is song 1, records 359 to 364 hold the Global
        ' Setting values, and record 350 is set 1.
        Dim dump() As Byte = BlankDump()
        SetName(dump, 0, "Clean")
        SetName(dump, 251, "Opener")
        SetValue(dump, 359, 10, 1)      ' Thru
        ' 16 is one past the channels 0 to 15, and it selects item 16, "Omni".
        SetValue(dump, 359, 12, 16)     ' Omni
        SetValue(dump, 364, 10, 2)      ' operate mode Set 1
        ' The value 0 names song 1, which is record 251, "Opener".
        SetValue(dump, 350, 12, 0)      ' set 1, slot 2: song 1
        Return dump
    End Function

    Private Sub Receive()
        form.Btn_read.PerformClick()
        PumpUntil(Function() Not form.P_진행.Visible)
    End Sub

    <Fact>
    Public Sub Start_SetsUpTheForm()
        Assert.Same(form.PreSet_05, PB_선택(5))
        ' These agree with 5 being binary 101: bit 3 and bit 1 are set and bit 2 is clear,
        ' counting from 1 at the lowest bit.
        Assert.Equal(1, PI_Bit(5, 3))
        Assert.Equal(0, PI_Bit(5, 2))
        Assert.Equal("Omni", form.CMB_receive_channel.Items(16))
        ' The list holds the MIDI values 0 to 127.
        Assert.Equal(128, form.cmb_Xpdl_Begin_value.Items.Count)
        Assert.Equal(16, form.cmb_Xpdl_channel.Items.Count)
        Assert.Equal("Set 9", form.list_Set_list.Items(8))
        Assert.Equal(StandInIn, form.cmb_inputdevice.Items(0))
        Assert.Equal(StandInOut, form.cmb_outputdevice.Items(0))
    End Sub

    <Fact>
    Public Sub Receive_FillsEveryTabAndEnablesSend()
        File.WriteAllBytes(UnitMemory, SampleDump())
        form.Btn_read.PerformClick()
        ' The progress panel is checked at once after the click, before any pumping, so it shows
        ' while the read is running.
        Assert.True(form.P_진행.Visible)
        Receive()

        Assert.True(form.Btn_send.Enabled And form.btn_save_as.Enabled And form.tab_메인.Enabled)
        Assert.Equal("1 : Clean", form.List_preset.Items(1))
        Assert.Equal("01 : Opener", form.list_songs.Items(0))
        Assert.Equal("Thru", form.Cmb_midi_out.Text)
        Assert.Equal("Omni", form.CMB_receive_channel.Text)
        Assert.Equal("Set 1", form.CMB_Util_operate_Mode.Text)
        Assert.Equal("01 : Opener", form.list_song_set_list.Items(0))
        Assert.Equal(32, form.list_song_set_list.Items.Count)
    End Sub

    <Fact>
    Public Sub Receive_RefusesADumpWithAnotherHeader_AndKeepsWhatIsShown()
        Dim unit() As Byte = SampleDump()
        ' Changing the third header byte from &H21 to &H22 makes the dump fail the header check.
        unit(2) = &H22
        File.WriteAllBytes(UnitMemory, unit)
        Dim shown() As Byte = BlankDump()
        SetName(shown, 250, "Keep")
        OpenFile(form, shown)

        Receive()
        Assert.False(form.pro진행율.Visible)
        ' Save As giving back exactly the opened bytes shows that the refused receive changed
        ' nothing.
        Assert.Equal(shown, SaveAs(form))
    End Sub

    <Fact>
    Public Sub Stop_EndsTheWait()
        form.Btn_read.PerformClick()
        form.Button1.PerformClick()
        ' Stop has to hide the panel and halt the timer at once.
        Assert.False(form.P_진행.Visible Or form.Tim진행.Enabled)
        ' The wait is longer than the roughly 3 seconds a full send would take, yet Send stays
        ' disabled, so nothing that arrives after Stop counts as a receive.
        Threading.Thread.Sleep(4000)
        Application.DoEvents()
        Assert.False(form.Btn_send.Enabled)
    End Sub

    <Fact>
    Public Sub Send_GivesTheUnitTheEditedMemory()
        OpenFile(form, SampleDump())
        ' Item 0 writes 0 into record 359 at position 10, where the sample holds 1 (Thru).
        form.Cmb_midi_out.SelectedIndex = 0
        Using New ModalAnswers("OK")
            form.Btn_send.PerformClick()
        End Using
        Assert.Equal(0, GetValue(File.ReadAllBytes(UnitMemory), 359, 10))

        ' Item 1 is picked before receiving, so "OUT" can only come from the unit's 0, which
        ' Receive shows in place of the picked item.
        form.Cmb_midi_out.SelectedIndex = 1
        Receive()
        Assert.Equal("OUT", form.Cmb_midi_out.Text)
    End Sub

    <Fact>
    Public Sub SaveAs_WritesTheDumpThatOpenShowsAgain()
        Dim dump() As Byte = SampleDump()
        OpenFile(form, dump)
        Dim saved() As Byte = SaveAs(form)
        ' Open followed by Save As must give back the file byte for byte.
        Assert.Equal(dump, saved)

        Dim other As frm_MK4_01 = Start()
        OpenFile(other, saved)
        Assert.Equal(form.List_preset.Items.Cast(Of String)(), other.List_preset.Items.Cast(Of String)())
        Assert.Equal("Omni", other.CMB_receive_channel.Text)
        other.Dispose()
    End Sub

    <Fact>
    Public Sub Open_RefusesAFileThatIsNotADump()
        ' 27010 bytes is the size of a dump, 365 × 74, so this file is refused for its content.
        ' The next one is refused for its length.
        Dim notADump() As Byte = Text.Encoding.ASCII.GetBytes(New String("x"c, 27010))
        Assert.Contains("읽을 수 있는 파일이 아닙니다", OpenFile(form, notADump, "OK"))
        Assert.Contains("읽을 수 있는 파일이 아닙니다", OpenFile(form, Text.Encoding.ASCII.GetBytes("a short text"), "OK"))
        ' With no dump accepted, Send and the tabs stay disabled.
        Assert.False(form.Btn_send.Enabled Or form.tab_메인.Enabled)

        ' A refused file leaves the dump that is shown as it was.
        Dim good() As Byte = SampleDump()
        OpenFile(form, good)
        OpenFile(form, notADump, "OK")
        ' The refused open must leave the earlier good dump as it was.
        Assert.Equal(good, SaveAs(form))
    End Sub

    <Fact>
    Public Sub GlobalSetting_PickingASlotShowsItsValues()
        Dim dump() As Byte = BlankDump()
        ' PC2's channel sits in record 359 at position 16. The value 5 is 0-based, so it shows as
        ' "6".
        SetValue(dump, 359, 16, 5)      ' PC2 channel 6
        ' CC3's channel, number, on value and off value are in records 360 to 363, each at
        ' position 14.
        SetValue(dump, 360, 14, 3)      ' CC3 channel 4
        SetValue(dump, 361, 14, 64)
        SetValue(dump, 362, 14, 127)
        SetValue(dump, 363, 14, 1)
        SetValue(dump, 364, 18, 2)      ' F2 momentary
        OpenFile(form, dump)
        ' Before any slot is picked, slot 1 shows record zeros as channel "1" and type "Latched".
        Assert.Equal("1", form.cmb_PC_Number.Text)
        Assert.Equal("Latched", form.CMB_function_wsitch_type.Text)

        form.cmb_PC_List.SelectedIndex = 1
        form.CMB_CC_List.SelectedIndex = 2
        form.CMB_function_FS_list.SelectedIndex = 1
        Assert.Equal("6", form.cmb_PC_Number.Text)
        Assert.Equal({"4", "64", "127", "1"}, {form.CMB_CC_channel.Text, form.CMB_CC_Number.Text, form.CMB_control_on_v.Text, form.CMB_control_off_v.Text})
        Assert.Equal("Momentary", form.CMB_function_wsitch_type.Text)
        ' Picking slots only shows values, so saving gives back the opened dump.
        Assert.Equal(dump, SaveAs(form))
    End Sub

    <Fact>
    Public Sub DeviceSelect_ListsThePortsAndKeepsTheChoiceAfterARestart()
        Dim saved As String = Path.Combine(EFX_MK4.My.MyProject.Application.Info.DirectoryPath, "device.dat")
        Try
            form.btn_device.PerformClick()
            Assert.True(form.P_Device_select.Visible)
            Assert.Contains(StandInIn, form.cmb_inputdevice.Items.Cast(Of String)())
            Assert.Contains(StandInOut, form.cmb_outputdevice.Items.Cast(Of String)())

            form.cmb_inputdevice.Text = "Other In"
            form.btn_midi_포트설정.PerformClick()
            Assert.False(form.P_Device_select.Visible)

            Dim restarted As frm_MK4_01 = Start()
            Assert.Equal("Other In", restarted.cmb_inputdevice.Items(0))
            Assert.Equal(StandInOut, restarted.cmb_outputdevice.Items(0))
            restarted.Dispose()
        Finally
            File.Delete(saved)
        End Try
    End Sub

    <Fact>
    Public Sub Close_EndsTheProgram()
        ' The program runs on its own, since Close ends the whole process; the button's place on
        ' the screen is read from this form, laid out the same way.
        Dim button As Drawing.Rectangle = form.Button5.RectangleToScreen(form.Button5.ClientRectangle)
        form.Dispose()
        ' Close ends the whole process, so the program runs under mono as a process of its own.
        Dim program As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EFXMK4.exe") & """") With {.UseShellExecute = False})
        Try
            ' This waits until the editor's window is visible. The sleep after it lets the window
            ' finish its layout before the click.
            Xdotool("search --sync --onlyvisible --name ""MK4 EDIT""")
            Threading.Thread.Sleep(2000)
            ' The click goes to the centre of the button, found from the test form laid out the
            ' same way.
            Xdotool(String.Format("mousemove {0} {1} click 1", button.X + button.Width \ 2, button.Y + button.Height \ 2))
            Assert.True(program.WaitForExit(15000))
            ' Exit code 0 shows that Close ended the program normally, not through a kill or a
            ' crash.
            Assert.Equal(0, program.ExitCode)
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    Private Shared Sub Xdotool(ByVal arguments As String)
        ' timeout caps each xdotool run at 20 seconds.
        Dim tool As Process = Process.Start(New ProcessStartInfo("timeout", "20 xdotool " & arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Standard output is read to its end before waiting, since an unread full pipe would keep
        ' the tool from exiting.
        tool.StandardOutput.ReadToEnd()
        tool.WaitForExit()
    End Sub
End Class
