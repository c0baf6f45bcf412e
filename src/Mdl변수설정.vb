''' <summary>
''' Holds program-wide shared state as public module fields (control arrays, MIDI port name lists, a
''' byte buffer with its flag, preset bank and high/low value tables), which any code may read or
''' write in any order.
''' </summary>
Module Mdl변수설정
    ''' <summary>
    ''' Declared without bounds, so these control arrays are Nothing until sized and filled.
    ''' </summary>
    Public PB_선택() As CheckBox
    Public LAB_Effectname() As Label
    Public PS_미디1() As ComboBox
    Public PS_미디2() As ComboBox

    ''' <summary>
    ''' A bound of 100 gives 101 slots, indices 0 to 100.
    ''' </summary>
    Public GB_MIDI_Input(100) As String
    Public GB_MIDI_Output(100) As String

    Public PI_LP5_LATCHED_Memory As Integer
    Public PI_LP6_LATCHED_Memory As Integer
    Public PI_POPPing As Integer

    Public GI_현재선택_Preset_No As Integer = 0

    ''' <summary>
    ''' Holds 27010 bytes, indices 0 to 27009.
    ''' </summary>
    Public BY_buff(27009) As Byte
    Public PB_파일읽기 As Boolean = False

    '//PS_프리셋
    Public GI_Bank_data(365, 74) As Integer
    Public PI_Bit(16, 5) As Integer

    Public PI_루프_H(65) As Integer
    Public PI_루프_L(65) As Integer
    Public PI_PC1채널_H(65) As Integer
    Public PI_PC1채널_L(65) As Integer
    Public PI_PC2채널_H(65) As Integer
    Public PI_PC2채널_L(65) As Integer

    Public PI_MIDI_chanel(16) As Integer

    Public PI_CCNumber_H(10) As Integer
    Public PI_CCNumber_L(10) As Integer

    Public PI_CC_OFF_VH(10) As Integer
    Public PI_CC_OFF_VL(10) As Integer
    Public PI_CC_ON_VH(10) As Integer
    Public PI_CC_ON_VL(10) As Integer


End Module
