Imports Midi

''' <summary>
''' The editor's MIDI: the chosen input and output ports, a SysEx read collected into a MidiEx until
''' it is stopped, a SysEx write, and the .syx file write.
''' </summary>
Module mdlMidi
    Private psInputDevice As String = ""
    Private psOutputDevice As String = ""
    Private poInputPort As InputPort
    Private poReadEx As New MidiEx

    Public Sub MidiDeviceNameSet(ByVal sInputDevice As String, ByVal sOutputDevice As String)
        psInputDevice = sInputDevice
        psOutputDevice = sOutputDevice
    End Sub

    ''' <summary>
    ''' Lists the port names into GB_MIDI_Input and GB_MIDI_Output from index 0.
    ''' </summary>
    Public Sub MidiDeviceListGet()
        InputPort.Names().CopyTo(GB_MIDI_Input, 0)
        OutputPort.Names().CopyTo(GB_MIDI_Output, 0)
    End Sub

    Public Sub MidiReadExStart()
        MidiReadExStop()
        poReadEx = New MidiEx
        poInputPort = New InputPort(psInputDevice)
        AddHandler poInputPort.SysExReceived, AddressOf poReadEx.Add
        poInputPort.StartListening()
    End Sub

    Public Function MidiReadExGetResultSize() As Integer
        Return poReadEx.Length
    End Function

    Public Function MidiReadExGetResult() As Byte()
        Return poReadEx.GetBytes()
    End Function

    Public Sub MidiReadExStop()
        If poInputPort IsNot Nothing Then poInputPort.StopListening()
        poInputPort = Nothing
    End Sub

    Public Sub MidiWriteEx(ByVal baData() As Byte)
        Dim oOutputPort As New OutputPort(psOutputDevice)
        oOutputPort.SendSysEx(baData)
    End Sub

    Public Sub MidiFileWrite(ByVal sFileName As String, ByVal baData() As Byte)
        IO.File.WriteAllBytes(sFileName, baData)
    End Sub
End Module
