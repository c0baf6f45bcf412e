Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Helpers for the tests: the editor as it starts, dumps to feed it, the message pump, the clicks a
''' user makes, and Open and Save As through their dialogs.
''' </summary>
Module Editor
    Public Const StandInIn As String = "MK4 stand-in unit In"
    Public Const StandInOut As String = "MK4 stand-in unit Out"

    ''' <summary>The stand-in unit's memory file for the editor that Start made last.</summary>
    Public UnitMemory As String

    ''' <summary>Starts the editor with a stand-in unit of its own and waits for its set-up.</summary>
    Public Function Start() As frm_MK4_01
        UnitMemory = TempFile()
        Environment.SetEnvironmentVariable("MK4_STANDIN_MEMORY", UnitMemory)
        ' The memory a new process starts with; an earlier test may have left a file's bytes there.
        Array.Clear(GI_Bank_data, 0, GI_Bank_data.Length)
        Dim form As New frm_MK4_01
        form.Show()
        PumpUntil(Function() form.cmb_inputdevice.Items.Count > 0)
        Return form
    End Function

    Public Sub PumpUntil(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 20)
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do Until done()
            If Now > deadline Then Throw New TimeoutException("The editor did not get there in time.")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>365 blank records: F0 00 21 06 00 04 7E, the record number, 64 zeros, F7.</summary>
    Public Function BlankDump() As Byte()
        Dim dump(27009) As Byte
        For record As Integer = 0 To 364
            Array.Copy(New Byte() {&HF0, 0, &H21, 6, 0, 4, &H7E, CByte(record \ 128), CByte(record Mod 128)}, 0, dump, record * 74, 9)
            dump(record * 74 + 73) = &HF7
        Next
        Return dump
    End Function

    ''' <summary>Sets the nibble pair at positions pos and pos + 1 (1 to 74) of a record.</summary>
    Public Sub SetValue(ByVal dump() As Byte, ByVal record As Integer, ByVal pos As Integer, ByVal value As Integer)
        dump(record * 74 + pos - 1) = CByte(value \ 16)
        dump(record * 74 + pos) = CByte(value Mod 16)
    End Sub

    Public Function GetValue(ByVal dump() As Byte, ByVal record As Integer, ByVal pos As Integer) As Integer
        Return dump(record * 74 + pos - 1) * 16 + dump(record * 74 + pos)
    End Function

    Public Sub SetName(ByVal dump() As Byte, ByVal record As Integer, ByVal name As String)
        For i As Integer = 0 To name.Length - 1
            SetValue(dump, record, 42 + i * 2, AscW(name(i)))
        Next
    End Sub

    ''' <summary>
    ''' A new file in a folder of the tests' own: a folder with pictures in it stalls Mono's file dialog.
    ''' </summary>
    Public Function TempFile() As String
        Return Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "mk4-tests")).FullName, Guid.NewGuid().ToString("N") & ".syx")
    End Function

    ''' <summary>Opens the bytes as a .syx file with Open and its dialog; returns what the box said.</summary>
    Public Function OpenFile(ByVal form As frm_MK4_01, ByVal bytes() As Byte, ParamArray moreAnswers() As String) As List(Of String)
        Dim fileName As String = TempFile()
        File.WriteAllBytes(fileName, bytes)
        Using boxes As New ModalAnswers({"Open|" & fileName}.Concat(moreAnswers).ToArray())
            form.Btn_Open.PerformClick()
            Return boxes.Seen
        End Using
    End Function

    ''' <summary>Saves with Save As and its dialog; returns the file's bytes.</summary>
    Public Function SaveAs(ByVal form As frm_MK4_01) As Byte()
        Dim fileName As String = TempFile()
        Using New ModalAnswers("Save|" & fileName)
            form.btn_save_as.PerformClick()
        End Using
        Return File.ReadAllBytes(fileName)
    End Function

    ''' <summary>A mouse click on a control: its OnClick, which also ticks a CheckBox.</summary>
    Public Sub Click(ByVal control As Control)
        Raise(control, "OnClick", EventArgs.Empty)
    End Sub

    Public Sub DoubleClick(ByVal control As Control)
        Raise(control, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
    End Sub

    ''' <summary>A right click on a list, then a click on an item of the copy menu it opens.</summary>
    Public Sub CopyTo(ByVal list As Control, ByVal menu As ContextMenuStrip, ByVal index As Integer)
        Raise(list, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        Raise(menu, "OnItemClicked", New ToolStripItemClickedEventArgs(menu.Items(index)))
    End Sub

    Private Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {e})
    End Sub
End Module

''' <summary>A test class with an editor of its own for each test.</summary>
Public MustInherit Class EditorTest
    Implements IDisposable

    Protected form As frm_MK4_01 = Start()

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub
End Class

''' <summary>
''' Answers the modal boxes that open while it lives, in turn: "Button" clicks that button, and
''' "Button|text" first types the text into the box's field. Seen keeps what each box said.
''' </summary>
Public Class ModalAnswers
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly pending As New Queue(Of String)
    Private ReadOnly answered As New List(Of Form)
    Private ticker As Timer

    Public Sub New(ByVal ParamArray answers() As String)
        For Each answer As String In answers
            pending.Enqueue(answer)
        Next
        StartTicker()
    End Sub

    ''' <summary>A timer does not tick again while its Tick runs, so each click gets a new one.</summary>
    Private Sub StartTicker()
        ticker = New Timer With {.Interval = 50}
        AddHandler ticker.Tick, AddressOf Answer
        ticker.Start()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        answered.RemoveAll(Function(f) Not f.Visible)
        Dim box As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f))
        If box Is Nothing Then Exit Sub
        answered.Add(box)
        ticker.Stop()
        Dim parts() As String = pending.Dequeue().Split("|"c)
        Dim controls As List(Of Control) = Descendants(box)
        Dim message As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Seen.Add(If(message IsNot Nothing, CStr(message.GetValue(box)), String.Join(" ", controls.OfType(Of Label)().Select(Function(l) l.Text))))
        If parts.Length > 1 Then
            controls.First(Function(c) TypeOf c Is TextBox OrElse
                               (c.GetType() Is GetType(ComboBox) AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)).Text = parts(1)
        End If
        If pending.Count > 0 Then StartTicker()
        controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = parts(0)).PerformClick()
    End Sub

    Private Shared Function Descendants(ByVal parent As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each child As Control In parent.Controls
            all.Add(child)
            all.AddRange(Descendants(child))
        Next
        Return all
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ticker.Stop()
        If pending.Count > 0 Then Throw New Xunit.Sdk.XunitException("A box the test answers did not open: " & pending.Peek())
    End Sub
End Class
