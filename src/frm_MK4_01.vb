Imports System
Imports Midi
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_MK4_01
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every field below is declared Friend WithEvents. Other code in the same assembly can reach
    ''' each control directly. Any method whose Handles clause names one of these fields stays
    ''' attached to whichever instance the field holds, so assigning a new control moves those
    ''' handlers from the old instance to the new one. Each field is Nothing until an instance is
    ''' assigned, and touching a member before then throws NullReferenceException.
    ''' </summary>
    Friend WithEvents lab설정 As System.Windows.Forms.Label
    Friend WithEvents lab_ver As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Btn_Open As System.Windows.Forms.Button
    Friend WithEvents btn_save_as As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    ''' <summary>
    ''' OpenFileD and SaveFileD are dialogs, not controls placed on the form. ShowDialog on either
    ''' is modal and returns a DialogResult, which should be checked for OK before FileName is read
    ''' and used.
    ''' </summary>
    Friend WithEvents OpenFileD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Btn_send As System.Windows.Forms.Button
    Friend WithEvents Btn_read As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A TabPage field appears on screen only after it is added to a TabControl's TabPages
    ''' collection. The visible tab order follows that collection's order, not the order of these
    ''' declarations.
    ''' </summary>
    Friend WithEvents tab_메인 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' For each ComboBox here, SelectedIndex is -1 and SelectedItem is Nothing while no item is
    ''' selected. Code that reads a selection must allow for that case, and for an empty Items
    ''' collection.
    ''' </summary>
    Friend WithEvents Cmb_midi_out As System.Windows.Forms.ComboBox
    Friend WithEvents lab_midi_out As System.Windows.Forms.Label
    Friend WithEvents CMB_receive_channel As System.Windows.Forms.ComboBox
    Friend WithEvents lab_midi_receive_ch As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cmb_PC_Number As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_PC_List As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents CMB_XPDL_global_min_v As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents CMB_control_on_v As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_XPDL_global_max_v As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_control_off_v As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_XPDL_global_number As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_CC_Number As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_XPDL_global_channel As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_CC_channel As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents CMB_CC_List As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lab_CMB_CC_channel As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CMB_Util_popping As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_Util_operate_Mode As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents CMB_Util_IA_max_page As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A ListBox also reports SelectedIndex -1 when nothing is selected or the list is empty.
    ''' Setting SelectedIndex to a value at or beyond Items.Count throws
    ''' ArgumentOutOfRangeException; with three items, index 3 fails.
    ''' </summary>
    Friend WithEvents list_available_songs As System.Windows.Forms.ListBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents list_song_set_list As System.Windows.Forms.ListBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents list_Set_list As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox Text is never Nothing in normal use and is an empty string when the box is blank.
    ''' Any numeric use must parse it and handle empty or non-numeric input.
    ''' </summary>
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ListBox6 As System.Windows.Forms.ListBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ListBox7 As System.Windows.Forms.ListBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ListBox8 As System.Windows.Forms.ListBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ListBox9 As System.Windows.Forms.ListBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ListBox10 As System.Windows.Forms.ListBox
    Friend WithEvents Bank값 As System.Windows.Forms.Label
    Friend WithEvents lab_09 As System.Windows.Forms.Label
    Friend WithEvents lab_08 As System.Windows.Forms.Label
    Friend WithEvents btn송리스트초기화 As System.Windows.Forms.Button
    Friend WithEvents lab_select_preset_name As System.Windows.Forms.Label
    Friend WithEvents P_진행 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A ProgressBar Value must stay between Minimum and Maximum, or the assignment throws
    ''' ArgumentOutOfRangeException. With the default range of 0 to 100, setting 100 is accepted and
    ''' setting 101 throws.
    ''' </summary>
    Friend WithEvents pro진행율 As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread only while Enabled is True, at an
    ''' Interval given in milliseconds. A Tick handler can therefore update controls such as pro진행율
    ''' directly, without Invoke.
    ''' </summary>
    Friend WithEvents Tim진행 As System.Windows.Forms.Timer
    Friend WithEvents lab진행율 As System.Windows.Forms.Label
    ''' <summary>
    ''' SaveFileDialog1 is a second SaveFileDialog, separate from SaveFileD. Each instance keeps its
    ''' own FileName, Filter and InitialDirectory, so settings made on one do not carry over to the
    ''' other.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btn_device As System.Windows.Forms.Button
    Friend WithEvents P_Device_select As System.Windows.Forms.Panel
    Friend WithEvents btn_midi_포트설정 As System.Windows.Forms.Button
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents com_midi_in As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_outputdevice As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_inputdevice As System.Windows.Forms.ComboBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents bankA As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    ''' <summary>
    ''' The value in page arrives as text. A blank box yields an empty string, which must be
    ''' rejected or defaulted before any conversion to a number.
    ''' </summary>
    Friend WithEvents page As System.Windows.Forms.TextBox
    ''' <summary>
    ''' CheckedChanged on a CheckBox is raised when code sets Checked as well as when the user
    ''' clicks. Setting it while loading data runs any attached handler.
    ''' </summary>
    Friend WithEvents PreSet_00 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A ContextMenuStrip shows on right-click only for controls whose ContextMenuStrip property is
    ''' set to it. Each ToolStripMenuItem raises its own Click event.
    ''' </summary>
    Friend WithEvents BankCopy As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PresetCopyToToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SongCopy As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' One ToolTip instance can serve many controls. The text for each control is set separately
    ''' with SetToolTip, and passing an empty string removes that control's tip.
    ''' </summary>
    Friend WithEvents Effect_tooltip As System.Windows.Forms.ToolTip

End Class
