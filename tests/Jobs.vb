''' <summary>One test a job of the program, each through Form1 as the program starts it.</summary>
Public Class Jobs
    Inherits FormTest

    ''' <summary>
    ''' The template.txt line for Record("Inf", 2, 1): index, quoted strings, each flag then its
    ''' string or an empty field, tag 2 then four Int16 values, quoted floats.
    ''' </summary>
    Private Const Inf As String = "1,""Inf"",10,20,30,""Arm"",1,""Off"",0,,""B"",""U3"",""U4"",""U5"",6,""S7"",8,1,""G"",0,,1,""A"",2,1,2,3,4,1,""x"",0,,0,,1,""y"",7,0,,1,""z"",41,42,43,44,""Am"",0,,48,1,""q"",""S51"",52,53,54,55,""S56"",57,58,""S59"",""S60"",61,62,""0.5"",""1.5"",""2.5"",""3.5"",""4.5"",""5.5"",""6.5"",70,71,72,73,74,75,76,77,78,79,80"
    ''' <summary>
    ''' With flag 0 each flagged string is an empty field, and tag 1 gives three values and an empty
    ''' fourth.
    ''' </summary>
    Private Const Cav As String = "2,""Cav"",10,20,30,""Arm"",0,,0,,""B"",""U3"",""U4"",""U5"",6,""S7"",8,1,""G"",0,,0,,1,1,2,3,,1,""x"",0,,0,,1,""y"",7,0,,1,""z"",41,42,43,44,""Am"",0,,48,1,""q"",""S51"",52,53,54,55,""S56"",57,58,""S59"",""S60"",61,62,""0.5"",""1.5"",""2.5"",""3.5"",""4.5"",""5.5"",""6.5"",70,71,72,73,74,75,76,77,78,79,80"

    <Fact>
    Public Sub StartLoadsEachRecordIntoTheGridThroughTemplate()
        Main = Start(Land(Record("Inf", 2, 1), Record("Cav", 1, 0)))

        ' Only the file dialog opened, so no error or question window appeared during loading.
        Assert.Single(Answered)
        Assert.Equal({Inf, Cav}, File.ReadAllLines(Path.Combine(Folder, "template.txt")))
        ' Grid cells hold the template values without their quotes.
        Assert.Equal({Inf, Cav}.Select(Function(line) line.Replace("""", "")), Grid(Main).Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(",", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))))
        Assert.True(Grid(Main).Enabled)
    End Sub

    <Fact>
    Public Sub SaveWritesTheEditedCellAfterBackingUpTheOldFile()
        Dim file As String = Land(Record("Inf", 2, 1), Record("Cav", 1, 0))
        Dim original As Byte() = IO.File.ReadAllBytes(file)
        ' The floats go through the grid as "0,5" in a culture with a decimal comma.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The de-DE culture uses a decimal comma, so the floats must survive the round trip to the
        ' same bytes.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            SaveTwiceAndOnceMore(file, original)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    Private Sub SaveTwiceAndOnceMore(file As String, original As Byte())
        Main = Start(file)
        ' Column 2 is the first Int32 after the name.
        Grid(Main).Item(2, 0).Value = "99"

        Answer("OK")
        Choose(Main, "SpeichernToolStripMenuItem")

        ' The header byte is written as 1; the edited Int32 follows the header, count and "Inf".
        Dim saved As Byte() = CType(original.Clone(), Byte())
        saved(0) = 1
        ' Offset 13 is 1 header byte, plus the 4-byte count, plus "Inf" as a 2-byte length and 3
        ' characters of 2 bytes each.
        BitConverter.GetBytes(99).CopyTo(saved, 13)
        Assert.Equal({"Backup"}, Answered)
        Assert.Equal(saved, IO.File.ReadAllBytes(file))
        Assert.Equal(original, IO.File.ReadAllBytes(file & ".bak"))
        ' Saving leaves no file named "template" behind in the folder.
        Assert.False(IO.File.Exists(Path.Combine(Folder, "template")))

        ' With unit_stats_land.bak there, the next backup takes the time into its name.
        Answer("OK")
        Choose(Main, "SpeichernToolStripMenuItem")
        ' Only one backup name differs from the plain .bak, and it holds the bytes the first save
        ' wrote.
        Assert.Equal(saved, IO.File.ReadAllBytes(Directory.GetFiles(Folder, "unit_stats_land.bak*").Single(Function(name) Not name.EndsWith(".bak"))))
        Assert.Equal(original, IO.File.ReadAllBytes(file & ".bak"))

        ' A third save in the same minute replaces the timed backup of that minute.
        Answer("OK")
        Choose(Main, "SpeichernToolStripMenuItem")
        ' Again only the Backup window appears, with no question about the existing timed file.
        Assert.Equal({"Backup"}, Answered)
        Assert.Equal(saved, IO.File.ReadAllBytes(file))
    End Sub

    <Fact>
    Public Sub ScanLoadsAnotherFileOnYesAndKeepsTheGridOnNo()
        Main = Start(Land(Record("Inf", 2, 1), Record("Cav", 1, 0)))
        Dim other As String = Path.Combine(Folder, "other")
        Directory.CreateDirectory(other)
        IO.File.WriteAllBytes(Path.Combine(other, "unit_stats_land"), Database(Record("New", 1, 0)))

        ' Answering No to Reload opens no file dialog.
        Answer("No")
        Choose(Main, "EinlesenToolStripMenuItem")
        Assert.Equal({"Reload"}, Answered)
        Assert.Equal(2, Grid(Main).RowCount)

        ' Yes leads to the file dialog, which the rooted path fills and opens.
        Answer("Yes", Path.Combine(other, "unit_stats_land"))
        Choose(Main, "EinlesenToolStripMenuItem")
        Assert.Equal(2, Answered.Count)
        Assert.Equal("New", Assert.Single(Grid(Main).Rows.Cast(Of DataGridViewRow)).Cells(1).Value)
    End Sub

    <Fact>
    Public Sub CancellingTheDialogLeavesTheGrid()
        Main = Start(Land(Record("Inf", 2, 1), Record("Cav", 1, 0)))

        ' "Cancel" is not a rooted path, so it clicks the dialog's Cancel button.
        Answer("Yes", "Cancel")
        Choose(Main, "EinlesenToolStripMenuItem")
        Assert.Equal(2, Answered.Count)
        Assert.Equal(2, Grid(Main).RowCount)
    End Sub

    <Fact>
    Public Sub EndAnsweredNoKeepsTheProgramAndTemplate()
        Main = Start(Land(Record("Inf", 2, 1)))

        Answer("No")
        Choose(Main, "BeendenToolStripMenuItem")
        ' Quit is asked first; No leaves the form shown and template.txt in place.
        Assert.Equal({"Quit"}, Answered)
        Assert.True(Main.Visible)
        Assert.True(IO.File.Exists(Path.Combine(Folder, "template.txt")))
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersionAndOpensAgainAfterOk()
        ' The first file dialog is cancelled, so About is tested with no file loaded.
        Main = Start("Cancel")

        Choose(Main, "AboutToolStripMenuItem")
        ' The box is not modal, so the answering timer ignores it; it is found by name.
        Dim box As Form = Application.OpenForms("AboutBox1")
        Assert.Equal("Unit Stats Editor", box.Controls("LabelProductName").Text)
        Assert.Equal("Version 1.0.0.0", box.Controls("LabelVersion").Text)
        CType(box.Controls("OKButton"), Button).PerformClick()
        ' OK closes and disposes the box, so the next About click must create a new one.
        Assert.True(box.IsDisposed)

        Choose(Main, "AboutToolStripMenuItem")
        Dim again As Form = Application.OpenForms("AboutBox1")
        Assert.True(again.Visible)
        again.Close()
    End Sub
End Class
