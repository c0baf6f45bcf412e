''' <summary>
''' Concatenates byte messages into one growing array, locking on the instance so appends, length
''' reads and snapshots from different threads see a consistent buffer; GetBytes hands out a copy.
''' </summary>
Public Class MidiEx
    Private baMidiBuffer() As Byte


    Public Sub New()
        ' An empty array rather than Nothing lets Length and the first Add work unchanged.
        ReDim baMidiBuffer(-1)
    End Sub

    ''' <summary>
    ''' Appends one SysEx message. The input port calls it from its own thread.
    ''' </summary>
    Public Sub Add(ByVal baMessage() As Byte)
        SyncLock Me
            Dim iOldLength As Integer = baMidiBuffer.Length
            ' For example, 10 stored bytes plus a 6-byte message gives an upper bound of 15.
            ReDim Preserve baMidiBuffer(iOldLength + baMessage.Length - 1)
            Array.Copy(baMessage, 0, baMidiBuffer, iOldLength, baMessage.Length)
        End SyncLock
    End Sub

    Public ReadOnly Property Length() As Integer
        Get
            SyncLock Me
                Return baMidiBuffer.Length
            End SyncLock
        End Get
    End Property

    Public Function GetBytes() As Byte()
        SyncLock Me
            Return CType(baMidiBuffer.Clone(), Byte())
        End SyncLock
    End Function
End Class
