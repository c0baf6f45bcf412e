' Stand-in for Excel, a host program this machine does not have: only the types and members that
' mdlTool uses, plain. Opening a workbook throws, since there is no Excel here to open it.
Namespace Microsoft.Office.Interop.Excel

    Public Enum XlBorderWeight
        xlHairline
        xlThin
        xlMedium
        xlThick
    End Enum

    Public Enum XlBordersIndex
        xlEdgeTop
        xlEdgeRight
        xlEdgeLeft
        xlEdgeBottom
        xlInsideVertical
        xlInsideHorizontal
    End Enum

    Public Enum XlLineStyle
        xlContinuous
    End Enum

    Public Class Application
        Public Property DisplayAlerts As Boolean
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        ''' <summary>
        ''' Quit does nothing here, while Excel closes its application.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Public Function Open(ByVal Filename As String) As Workbook
            Throw New NotSupportedException("Excel is not installed on this machine, so '" & Filename & "' cannot be opened.")
        End Function

        Public Sub Close()
        End Sub
    End Class

    Public Class Workbook
        Public ReadOnly Property Sheets As New Sheets

        Public Sub PrintPreview()
        End Sub

        Public Sub PrintOutEx()
        End Sub

        ''' <summary>
        ''' Save and SaveAs write nothing here, while Excel writes the workbook to disk.
        ''' </summary>
        Public Sub Save()
        End Sub

        Public Sub SaveAs(ByVal Filename As String)
        End Sub
    End Class

    Public Class Sheets
        ''' <summary>
        ''' Each read gives a fresh Worksheet, so values set through one are gone on the next read,
        ''' while Excel returns the same sheet for the same index.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Object
            Get
                Return New Worksheet
            End Get
        End Property
    End Class

    Public Class Worksheet
        Public ReadOnly Property UsedRange As New Range
        Public ReadOnly Property Cells As New Range

        Public Function Range(ByVal Cell1 As Object, ByVal Cell2 As Object) As Range
            Return New Range
        End Function
    End Class

    Public Class Range
        Public Property Value As Object
        Public Property Count As Integer
        Public ReadOnly Property Borders As New Borders
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property Interior As New Interior

        Default Public ReadOnly Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Range
            Get
                Return New Range
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range
            End Get
        End Property
    End Class

    Public Class Borders
        Default Public ReadOnly Property Item(ByVal Index As XlBordersIndex) As Border
            Get
                Return New Border
            End Get
        End Property
    End Class

    Public Class Border
        Public Property Color As Integer
        Public Property Weight As XlBorderWeight
        Public Property LineStyle As XlLineStyle
        Public Property TintAndShade As Double
    End Class

    Public Class Font
        Public Property Color As Integer
    End Class

    Public Class Interior
        Public Property Color As Integer
    End Class

End Namespace
