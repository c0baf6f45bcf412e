Public Class MidiEx
    Private baMidiBuffer() As Byte


    Public Sub New()
        ' An empty array rather than Nothing, so Length reads 0 without a null check.
        ReDim baMidiBuffer(-1)
    End Sub
End Class
