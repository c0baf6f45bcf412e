' Stand-in for the MIDI ports with an MK4 unit attached (a device this machine does not have).
' One input and one output port, named for the stand-in unit. Bytes sent to the output port become
' the unit's memory, kept in the file that MK4_STANDIN_MEMORY names (default: a file beside the
' program) and read each time a port opens. A listening input port gets that memory back as SysEx,
' 74 bytes a message, from a background thread. With no memory file yet, the unit holds 365 blank
' records.
Imports System.IO
Imports System.Threading

Namespace Midi

    Friend Module StandInUnit
        Public Const InputName As String = "MK4 stand-in unit In"
        Public Const OutputName As String = "MK4 stand-in unit Out"
        Public Const RecordSize As Integer = 74

        Public Function MemoryPath() As String
            Dim sPath As String = Environment.GetEnvironmentVariable("MK4_STANDIN_MEMORY")
            If String.IsNullOrEmpty(sPath) Then sPath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "mk4_standin_memory.syx")
            Return sPath
        End Function

        Public Function ReadMemory() As Byte()
            If File.Exists(MemoryPath()) Then Return File.ReadAllBytes(MemoryPath())
            ' Blank records: F0 00 21 06 00 04 7E, the record number as two 7-bit bytes, 64 zeros, F7.
            Dim baMemory(365 * RecordSize - 1) As Byte
            For iRecord As Integer = 0 To 364
                Dim iStart As Integer = iRecord * RecordSize
                Array.Copy(New Byte() {&HF0, &H0, &H21, &H6, &H0, &H4, &H7E, CByte(iRecord \ 128), CByte(iRecord Mod 128)}, 0, baMemory, iStart, 9)
                baMemory(iStart + RecordSize - 1) = &HF7
            Next
            Return baMemory
        End Function

        Public Sub CheckName(ByVal sName As String, ByVal sPortName As String)
            If sName <> sPortName Then Throw New ArgumentException("There is no MIDI port named '" & sName & "'.")
        End Sub
    End Module

    Public Class InputPort
        Public Event SysExReceived(ByVal baMessage() As Byte)

        Private ReadOnly baMemory() As Byte
        Private bListening As Boolean

        Public Shared Function Names() As String()
            Return New String() {InputName}
        End Function

        Public Sub New(ByVal sName As String)
            CheckName(sName, InputName)
            baMemory = ReadMemory()
        End Sub

        Public Sub StartListening()
            bListening = True
            Dim oThread As New Thread(AddressOf SendMemory)
            oThread.IsBackground = True
            oThread.Start()
        End Sub

        Public Sub StopListening()
            bListening = False
        End Sub

        ' The unit answers with its whole memory, a record a message, paced like a slow MIDI link.
        Private Sub SendMemory()
            For iStart As Integer = 0 To baMemory.Length - 1 Step RecordSize
                If Not bListening Then Exit Sub
                Dim baMessage(Math.Min(RecordSize, baMemory.Length - iStart) - 1) As Byte
                Array.Copy(baMemory, iStart, baMessage, 0, baMessage.Length)
                RaiseEvent SysExReceived(baMessage)
                Thread.Sleep(8)
            Next
        End Sub
    End Class

    Public Class OutputPort
        Public Shared Function Names() As String()
            Return New String() {OutputName}
        End Function

        Public Sub New(ByVal sName As String)
            CheckName(sName, OutputName)
        End Sub

        Public Sub SendSysEx(ByVal baMessage() As Byte)
            File.WriteAllBytes(MemoryPath(), baMessage)
        End Sub
    End Class

End Namespace
