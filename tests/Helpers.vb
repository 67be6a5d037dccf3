' The tests touch files and open modal windows on one message loop, so none runs in parallel.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Writes small unit_stats_land files in the layout that Form1.ScanFile reads.</summary>
Module Db
    ''' <summary>Header byte 0, the record count, then the records.</summary>
    Public Function Database(ParamArray records As Byte()()) As Byte()
        Dim m As New MemoryStream
        Dim w As New BinaryWriter(m)
        w.Write(CByte(0))
        w.Write(records.Length)
        For Each r As Byte() In records
            w.Write(r)
        Next
        Return m.ToArray()
    End Function

    ''' <summary>One record; flag is the Officer and Mount 3 flag byte, tag the Int16 tag of column 23.</summary>
    Public Function Record(name As String, tag As Short, flag As Byte) As Byte()
        Dim m As New MemoryStream
        Dim w As New BinaryWriter(m)
        Text(w, name) : w.Write(10) : w.Write(20) : w.Write(30) : Text(w, "Arm")
        Flagged(w, flag, "Off") : Flagged(w, 0, "") : Text(w, "B") : Text(w, "U3") : Text(w, "U4") : Text(w, "U5")
        w.Write(6) : Text(w, "S7") : w.Write(8) : Flagged(w, 1, "G") : Flagged(w, 0, "") : Flagged(w, flag, "A")
        w.Write(tag)
        For i As Short = 1 To If(tag = 2, 4, 3)
            w.Write(i)
        Next
        Flagged(w, 1, "x") : Flagged(w, 0, "") : Flagged(w, 0, "") : Flagged(w, 1, "y") : w.Write(CByte(7))
        Flagged(w, 0, "") : Flagged(w, 1, "z") : w.Write(41) : w.Write(42) : w.Write(CShort(43)) : w.Write(CShort(44))
        Text(w, "Am") : Flagged(w, 0, "") : w.Write(48) : Flagged(w, 1, "q") : Text(w, "S51")
        w.Write(52) : w.Write(53) : w.Write(54) : w.Write(55) : Text(w, "S56") : w.Write(CShort(57)) : w.Write(CShort(58))
        Text(w, "S59") : Text(w, "S60") : w.Write(61) : w.Write(62)
        For i As Integer = 0 To 6
            w.Write(CSng(i + 0.5))
        Next
        For i As Integer = 70 To 80
            w.Write(i)
        Next
        Return m.ToArray()
    End Function

    ' An Int16 length, then each character followed by a zero byte.
    Private Sub Text(w As BinaryWriter, value As String)
        w.Write(CShort(value.Length))
        For Each c As Char In value
            w.Write(CByte(AscW(c)))
            w.Write(CByte(0))
        Next
    End Sub

    Private Sub Flagged(w As BinaryWriter, flag As Byte, value As String)
        w.Write(flag)
        If flag = 1 Then Text(w, value)
    End Sub
End Module

''' <summary>Drives Form1 as a user would: menu clicks, and answers to its modal windows.</summary>
Module Ui
    Private answering As Timer
    ''' <summary>The captions of the windows answered since the last Answer.</summary>
    Public Answered As List(Of String)

    ''' <summary>
    ''' Answers, in order, the modal windows that the next call opens, from a timer started before
    ''' that call blocks: a rooted path fills the file dialog's empty file name and clicks Open, any
    ''' other text clicks the button with that text. Any window after those is closed.
    ''' </summary>
    Public Sub Answer(ParamArray answers As String())
        If answering IsNot Nothing Then answering.Dispose()
        Dim todo As New Queue(Of String)(answers)
        Answered = New List(Of String)
        Dim seen As New HashSet(Of Form)
        answering = New Timer With {.Interval = 50}
        AddHandler answering.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not f.Modal OrElse Not f.Visible OrElse Not seen.Add(f) Then Continue For
                    Answered.Add(f.Text)
                    ' A window that was not expected is counted and closed, so its test fails and does not hang.
                    If todo.Count = 0 Then
                        f.Close()
                        Continue For
                    End If
                    Dim a As String = todo.Dequeue()
                    If Path.IsPathRooted(a) Then
                        All(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.Text = "").Text = a
                        a = "Open"
                    End If
                    All(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = a).PerformClick()
                Next
            End Sub
        answering.Start()
    End Sub

    Private Function All(parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each c As Control In parent.Controls
            found.Add(c)
            found.AddRange(All(c))
        Next
        Return found
    End Function

    ''' <summary>Starts the program's main form, its file dialog and what follows answered.</summary>
    Public Function Start(ParamArray answers As String()) As Form
        Answer(answers)
        Dim f As New Unit_Stats_Editor.Form1
        f.Show()
        Return f
    End Function

    Public Function Grid(f As Form) As DataGridView
        Return CType(f.Controls("Tab"), DataGridView)
    End Function

    Public Sub Choose(f As Form, item As String)
        Dim menu As ToolStripItemCollection = CType(f.Controls("MenuStrip1"), MenuStrip).Items
        Call If(menu(item), CType(menu("ToolStripMenuItem1"), ToolStripMenuItem).DropDownItems(item)).PerformClick()
    End Sub
End Module

''' <summary>A folder of its own for each test, and the form it started, both gone after it.</summary>
Public MustInherit Class FormTest
    Implements IDisposable
    Protected ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Protected Main As Form

    ''' <summary>Writes the records into unit_stats_land in the test's folder and returns its path.</summary>
    Protected Function Land(ParamArray records As Byte()()) As String
        Dim file As String = Path.Combine(Folder, "unit_stats_land")
        IO.File.WriteAllBytes(file, Database(records))
        Return file
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Main IsNot Nothing Then Main.Dispose()
        Directory.Delete(Folder, True)
    End Sub
End Class
