Imports System.IO
''' <summary>
''' Loads a unit_stats_land file into the grid through the CSV file template.txt, and saves the grid
''' back into the same binary layout. A backup is made before the database file is replaced.
''' </summary>
Public Class Form1
    ' template.txt, the CSV working file
    Dim templateWriter As StreamWriter
    ' original Database
    Dim source As FileStream
    Dim r As BinaryReader
    Dim w As BinaryWriter

    ' Setting up a working directory for extract and recreate databases and store it also in the memory after the first scan
    Dim WorkingDirectory As String

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ScanFile()
    End Sub

    ' readout of the original database and extract everything into text
    Public Sub ScanFile()
        ' Setting up the Variables
        Dim filePath As String = ""
        Dim dlg As New OpenFileDialog
        dlg.Filter = "unit_stats_land|unit_stats_land"
        Dim dlgResult As DialogResult
        Dim i As Integer

        ' fetching results from file dialog and if something is found
        dlgResult = dlg.ShowDialog
        If dlgResult = Windows.Forms.DialogResult.OK Then
            filePath = dlg.FileName
        Else
            ' Cancelling leaves WorkingDirectory, the streams and the grid as they were.
            Return
        End If
        ' setting up a working directory for later file creation and deletion
        WorkingDirectory = Path.GetDirectoryName(filePath)

        ' empty the template file because it has to be clean
        My.Computer.FileSystem.WriteAllText(WorkingDirectory & "\template.txt", String.Empty, False)

        ' template file
        templateWriter = New System.IO.StreamWriter(WorkingDirectory & "\template.txt")

        ' take the original file as Stream
        source = New FileStream(filePath, FileMode.Open, FileAccess.Read)
        r = New BinaryReader(source)

        ' write original file into template file

        Dim count As Integer = 0

        ' The first header byte is skipped and not kept. The save always writes 1 in its place.
        ' The Int32 that follows is the record count, and a count of 0 gives an empty template.
        r.ReadByte()
        count = r.ReadInt32()
        ' Each record becomes one CSV line. Field 0 is the 1-based row number. A missing optional
        ' string still writes "0,," so every line has the same field count. The save handler
        ' depends on this because it reads cells by fixed column index.
        For i = 0 To count - 1
            templateWriter.Write((i + 1) & ",")
            WriteString(source.Position)
            ' xUnit
            templateWriter.Write(r.ReadInt32() & ",")
            ' InventoryCount + Inventory (Must)
            templateWriter.Write(r.ReadInt32() & ",")
            templateWriter.Write(r.ReadInt32() & ",")
            ' Armor (Must)
            WriteString(source.Position)
            ' Officer
            If r.ReadByte() = 1 Then
                ' Only a flag byte of exactly 1 is followed by a string. Any other value is shown
                ' as 0, and no string bytes are consumed.
                templateWriter.Write("1,")
                WriteString(source.Position)
            Else
                templateWriter.Write("0,,")
            End If
            ' Drummer (may)
            If r.ReadByte() = 1 Then
                templateWriter.Write("1,")
                WriteString(source.Position)
            Else
                templateWriter.Write("0,,")
            End If
            ' Bearer + Unknown 3 (Must)
            WriteString(source.Position)
            WriteString(source.Position)
            WriteString(source.Position)
            WriteString(source.Position)

            ' Unknown 4 + Unknown 5
            templateWriter.Write(r.ReadInt32() & ",")
            WriteString(source.Position)
            ' unknown 6 + gunTrain (may)
            templateWriter.Write(r.ReadInt32() & ",")
            If r.ReadByte() = 1 Then
                templateWriter.Write("1,")
                WriteString(source.Position)
            Else
                templateWriter.Write("0,,")
            End If
            ' Limber (may)
            If r.ReadByte() = 1 Then
                templateWriter.Write("1,")
                WriteString(source.Position)
            Else
                templateWriter.Write("0,,")
            End If
            ' artillery (may)
            If r.ReadByte() = 1 Then
                templateWriter.Write("1,")
                WriteString(source.Position)
            Else
                templateWriter.Write("0,,")
            End If

            ' unknown 14 (may) + unknown 15 (Must) + unknown 16 (may) + unknown 17+18 (Must)
            If r.ReadInt16() = 2 Then
                ' The tag is 2 when four Int16 values follow, and any other value when three
                ' follow. Example: tag 2 takes 10 bytes, any other tag takes 8. Every tag other
                ' than 2 is shown, and later saved, as 1.
                templateWriter.Write("2,")
                templateWriter.Write(r.ReadInt16 & ",")
                templateWriter.Write(r.ReadInt16 & ",")
                templateWriter.Write(r.ReadInt16 & ",")
                templateWriter.Write(r.ReadInt16 & ",")
            Else
                templateWriter.Write("1,")
                templateWriter.Write(r.ReadInt16 & ",")
                templateWriter.Write(r.ReadInt16 & ",")
                templateWriter.Write(r.ReadInt16 & ",,")
            End If
            ' unknown 19 (Must) + unknown 20 (Must) + unknown 21
            If r.ReadByte() = 1 Then
                templateWriter.Write("1,")
                WriteString(source.Position)
            Else
                templateWriter.Write("0,,")
            End If
            ' unknown 22 (Must)
            If r.ReadByte() = 1 Then
                templateWriter.Write("1,")
                WriteString(source.Position)
            Else
                templateWriter.Write("0,,")
            End If
            ' unknown 23 (Must)
            If r.ReadByte() = 1 Then
                templateWriter.Write("1,")
                WriteString(source.Position)
            Else
                templateWriter.Write("0,,")
            End If
            ' unknown 24 (Must)
            If r.ReadByte() = 1 Then
                templateWriter.Write("1,")
                WriteString(source.Position)
            Else
                templateWriter.Write("0,,")
            End If
            ' unknown 25 (Must) + unknown 26 (may)
            templateWriter.Write(r.ReadByte() & ",")
            If r.ReadByte() = 1 Then
                templateWriter.Write("1,")
                WriteString(source.Position)
            Else
                templateWriter.Write("0,,")
            End If
            ' unknown 27 (may)
            If r.ReadByte() = 1 Then
                templateWriter.Write("1,")
                WriteString(source.Position)
            Else
                templateWriter.Write("0,,")
            End If
            ' unknown 28 + Ammo
            templateWriter.Write(r.ReadInt32() & ",")
            templateWriter.Write(r.ReadInt32() & ",")
            ' unknown 29 + unknown 30
            templateWriter.Write(r.ReadInt16 & ",")
            templateWriter.Write(r.ReadInt16 & ",")
            ' unknown 31 (Must)
            WriteString(source.Position)
            ' unknown 32(may)
            If r.ReadByte() = 1 Then
                templateWriter.Write("1,")
                WriteString(source.Position)
            Else
                templateWriter.Write("0,,")
            End If
            ' unknown 33
            templateWriter.Write(r.ReadInt32() & ",")
            ' unknown 34 (may)
            If r.ReadByte() = 1 Then
                templateWriter.Write("1,")
                WriteString(source.Position)
            Else
                templateWriter.Write("0,,")
            End If
            ' unknown 35 (may) UNSICHER!
            WriteString(source.Position)
            ' unknown 36 + unknown 37
            templateWriter.Write(r.ReadInt32() & ",")
            templateWriter.Write(r.ReadInt32() & ",")
            ' unknown 38 + unknown 39
            templateWriter.Write(r.ReadInt32() & ",")
            templateWriter.Write(r.ReadInt32() & ",")
            ' unknown 40 (may)
            WriteString(source.Position)
            ' unknown 41 + unknown 42
            templateWriter.Write(r.ReadInt16 & ",")
            templateWriter.Write(r.ReadInt16 & ",")
            ' unknown 43 + unknown 44 (may)
            WriteString(source.Position)
            WriteString(source.Position)
            ' unknown 45 + unknown 46
            templateWriter.Write(r.ReadInt32() & ",")
            templateWriter.Write(r.ReadInt32() & ",")
            ' unknown 47-53 (everything Float), quoted so that a decimal comma stays in its field
            templateWriter.Write("""" & r.ReadSingle() & """,")
            templateWriter.Write("""" & r.ReadSingle() & """,")
            templateWriter.Write("""" & r.ReadSingle() & """,")
            templateWriter.Write("""" & r.ReadSingle() & """,")
            templateWriter.Write("""" & r.ReadSingle() & """,")
            templateWriter.Write("""" & r.ReadSingle() & """,")
            templateWriter.Write("""" & r.ReadSingle() & """,")
            ' unknown 54-63
            templateWriter.Write(r.ReadInt32() & ",")
            templateWriter.Write(r.ReadInt32() & ",")
            templateWriter.Write(r.ReadInt32() & ",")
            templateWriter.Write(r.ReadInt32() & ",")
            templateWriter.Write(r.ReadInt32() & ",")
            templateWriter.Write(r.ReadInt32() & ",")
            templateWriter.Write(r.ReadInt32() & ",")
            templateWriter.Write(r.ReadInt32() & ",")
            templateWriter.Write(r.ReadInt32() & ",")
            templateWriter.Write(r.ReadInt32() & ",")
            ' unknown 64
            templateWriter.Write(r.ReadInt32() & vbCrLf)
        Next
        r.Close()
        source.Close()
        ' PopulateGrid reads template.txt back from disk, so the writer must be closed, and its
        ' buffer flushed, before that call.
        templateWriter.Close()
        PopulateGrid()
    End Sub

    ''' <summary>
    ''' Reads one length-prefixed string and appends it to the template in double quotes, each quote
    ''' in it doubled, plus a comma, so that commas and quotes stay in the field. Each character
    ''' is followed by one more byte, which the second ReadChar consumes and drops. A length of zero
    ''' or less reads nothing and yields an empty field.
    ''' </summary>
    Public Sub WriteString(ByVal Position As Integer)
        Dim output As String = ""
        Dim chars As Short = r.ReadInt16
        For i As Integer = 1 To chars
            Try
                output = output & r.ReadChar()
                r.ReadChar()
            Catch ex2 As ArgumentException
                ' ReadChar throws ArgumentException when the bytes do not decode. The streams are
                ' closed and the program ends, leaving a partial template.txt.
                MsgBox(ex2.ToString)
                source.Close()
                templateWriter.Close()
                End
            End Try
        Next
        templateWriter.Write("""" & output.Replace("""", """""") & """,")
    End Sub
    Public Sub PopulateGrid()
        ' Without a template.txt the grid is left unchanged.
        If My.Computer.FileSystem.FileExists(WorkingDirectory & "\template.txt") Then
            ' Template CSV format file to read
            Dim reader As New Microsoft.VisualBasic.FileIO.TextFieldParser(WorkingDirectory & "\template.txt")
            reader.TextFieldType = FileIO.FieldType.Delimited
            reader.SetDelimiters(",")
            Dim currentRow As String()
            Tab.Rows.Clear()

            ' Loop through file to write into the datagridview
            While Not reader.EndOfData
                Try
                    currentRow = reader.ReadFields()
                    Tab.Rows.Add(currentRow)
                    ' The grid starts disabled in the designer and is enabled by the first row
                    ' added.
                    Tab.Enabled = True
                Catch ex1 As Microsoft.VisualBasic.FileIO.MalformedLineException
                    MsgBox("Line " & ex1.Message & "is not valid process aborted.")
                    reader.Close()
                    Return
                End Try
            End While
            reader.Close()
        Else
            Return
        End If
    End Sub

    'MENU STRIP
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub
    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        If MsgBox("Do you really want to quit? All unsaved changes will be lost!", MsgBoxStyle.YesNo, "Quit") = MsgBoxResult.Yes Then
            ' The streams are Nothing if no file was scanned, and already closed after a scan.
            ' Errors from these calls, and from the delete, are ignored so quitting still ends the
            ' program.
            On Error Resume Next
            templateWriter.Close()
            source.Close()
            r.Close()
            My.Computer.FileSystem.DeleteFile(WorkingDirectory & "\template.txt")
            End
        End If
    End Sub

    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click
        ' Setting Environment and Files
        Dim WorkingFile As String = WorkingDirectory & "\template"
        ' OpenOrCreate does not truncate, so the old output is deleted first. Otherwise a shorter
        ' save would keep the stale tail bytes of an earlier, longer file.
        If My.Computer.FileSystem.FileExists(WorkingFile) Then
            My.Computer.FileSystem.DeleteFile(WorkingFile)
        End If

        ' Opening and Creating a BinaryWriter
        source = New FileStream(WorkingFile, FileMode.OpenOrCreate, FileAccess.Write)
        w = New BinaryWriter(source)

        'Start of the File
        Dim FirstByte As Byte = 1
        ' A fixed 1 replaces whatever header byte the scanned file had.
        w.Write(FirstByte)
        ' The record count is taken from the grid. AllowUserToAddRows is off, so no empty new-row
        ' placeholder is counted.
        w.Write(Tab.RowCount)

        'Start of the Loop - it goes over the grid rows one by one
        Dim longnumber As Integer
        Dim shortnumber As Short
        Dim BinaryNumberByte As Byte
        ' Column indices follow the CSV field order written by ScanFile. Column 0, the row number,
        ' is never written back.
        For j As Integer = 0 To Tab.RowCount - 1
            Try
                ' Writing the immutable LengthIndicator String into the file // Name Indicator looks like it is immutable as well RWR UI doesnt knows the new names
                BinaryString(1, j)

                ' Reading the number and writing it again
                longnumber = CInt(Tab.Item(2, j).Value)
                w.Write(longnumber)

                ' Writing x-unit appears to be immutable // x-unit has other purpose than i thought
                longnumber = CInt(Tab.Item(3, j).Value)
                w.Write(longnumber)
                longnumber = CInt(Tab.Item(4, j).Value)
                w.Write(longnumber)
                ' Name
                BinaryString(5, j)


                ' Officer is boolean 1 or 0 to determine if officer is existing
                BinaryNumberByte = CByte(Tab.Item(6, j).Value)
                w.Write(BinaryNumberByte)
                ' Any nonzero flag writes the string after it, but ScanFile reads that string only
                ' when the flag is exactly 1. Flags must therefore stay 0 or 1 to reload the same
                ' way.
                If Not BinaryNumberByte = 0 Then
                    ' Officer
                    BinaryString(7, j)
                End If
                ' Drummer is boolean 1 or 0 to determine if drummer is existing
                BinaryNumberByte = CByte(Tab.Item(8, j).Value)
                w.Write(BinaryNumberByte)
                If Not BinaryNumberByte = 0 Then
                    ' Drummer
                    BinaryString(9, j)
                End If
                ' Bearer
                BinaryString(10, j)
                ' Unknown 3
                BinaryString(11, j)
                ' Unknown 4 + Unknown 5
                BinaryString(12, j)
                BinaryString(13, j)
                ' Unknown 6
                longnumber = CInt(Tab.Item(14, j).Value)
                w.Write(longnumber)
                ' Unknown 7
                BinaryString(15, j)
                ' Unknown 8
                longnumber = CInt(Tab.Item(16, j).Value)
                w.Write(longnumber)

                ' Mounts
                ' Mount 1
                BinaryNumberByte = CByte(Tab.Item(17, j).Value)
                w.Write(BinaryNumberByte)
                If Not BinaryNumberByte = 0 Then
                    BinaryString(18, j)
                End If
                ' Mount 2
                BinaryNumberByte = CByte(Tab.Item(19, j).Value)
                w.Write(BinaryNumberByte)
                If Not BinaryNumberByte = 0 Then
                    BinaryString(20, j)
                End If
                ' Mount 3
                BinaryNumberByte = CByte(Tab.Item(21, j).Value)
                w.Write(BinaryNumberByte)
                If Not BinaryNumberByte = 0 Then
                    BinaryString(22, j)
                End If
                ' Unknown 9
                shortnumber = CShort(Tab.Item(23, j).Value)
                w.Write(shortnumber)
                ' This mirrors the tag in ScanFile. Tag 2 writes columns 24 to 27. Any other tag
                ' writes 24 to 26 and ignores column 27.
                If shortnumber = 2 Then
                    shortnumber = CShort(Tab.Item(24, j).Value)
                    w.Write(shortnumber)
                    shortnumber = CShort(Tab.Item(25, j).Value)
                    w.Write(shortnumber)
                    shortnumber = CShort(Tab.Item(26, j).Value)
                    w.Write(shortnumber)
                    shortnumber = CShort(Tab.Item(27, j).Value)
                    w.Write(shortnumber)
                Else
                    shortnumber = CShort(Tab.Item(24, j).Value)
                    w.Write(shortnumber)
                    shortnumber = CShort(Tab.Item(25, j).Value)
                    w.Write(shortnumber)
                    shortnumber = CShort(Tab.Item(26, j).Value)
                    w.Write(shortnumber)
                End If
                ' Unknown 10
                BinaryNumberByte = CByte(Tab.Item(28, j).Value)
                w.Write(BinaryNumberByte)
                If Not BinaryNumberByte = 0 Then
                    BinaryString(29, j)
                End If
                ' Unknown 11
                BinaryNumberByte = CByte(Tab.Item(30, j).Value)
                w.Write(BinaryNumberByte)
                If Not BinaryNumberByte = 0 Then
                    BinaryString(31, j)
                End If
                ' Artillery1
                BinaryNumberByte = CByte(Tab.Item(32, j).Value)
                w.Write(BinaryNumberByte)
                If Not BinaryNumberByte = 0 Then
                    BinaryString(33, j)
                End If
                ' Artillery2
                BinaryNumberByte = CByte(Tab.Item(34, j).Value)
                w.Write(BinaryNumberByte)
                If Not BinaryNumberByte = 0 Then
                    BinaryString(35, j)
                End If
                ' Unknown 12
                BinaryNumberByte = CByte(Tab.Item(36, j).Value)
                w.Write(BinaryNumberByte)
                ' Artillery3
                BinaryNumberByte = CByte(Tab.Item(37, j).Value)
                w.Write(BinaryNumberByte)
                If Not BinaryNumberByte = 0 Then
                    BinaryString(38, j)
                End If
                BinaryNumberByte = CByte(Tab.Item(39, j).Value)
                w.Write(BinaryNumberByte)
                If Not BinaryNumberByte = 0 Then
                    BinaryString(40, j)
                End If
                ' RangedWeapon // Testing needed
                longnumber = CInt(Tab.Item(41, j).Value)
                w.Write(longnumber)
                longnumber = CInt(Tab.Item(42, j).Value)
                w.Write(longnumber)
                ' Unknown 13 + Unknown 14
                shortnumber = CShort(Tab.Item(43, j).Value)
                w.Write(shortnumber)
                shortnumber = CShort(Tab.Item(44, j).Value)
                w.Write(shortnumber)
                ' Ammo
                BinaryString(45, j)
                ' Unknown 16
                BinaryNumberByte = CByte(Tab.Item(46, j).Value)
                w.Write(BinaryNumberByte)
                If Not BinaryNumberByte = 0 Then
                    BinaryString(47, j)
                End If
                ' Unknown 17
                longnumber = CInt(Tab.Item(48, j).Value)
                w.Write(longnumber)
                ' Unknown 18
                BinaryNumberByte = CByte(Tab.Item(49, j).Value)
                w.Write(BinaryNumberByte)
                If Not BinaryNumberByte = 0 Then
                    BinaryString(50, j)
                End If
                ' Unknown 19
                BinaryString(51, j)
                ' Unknown 20
                longnumber = CInt(Tab.Item(52, j).Value)
                w.Write(longnumber)
                longnumber = CInt(Tab.Item(53, j).Value)
                w.Write(longnumber)
                ' Unknown 21
                longnumber = CInt(Tab.Item(54, j).Value)
                w.Write(longnumber)
                ' Drillset
                longnumber = CInt(Tab.Item(55, j).Value)
                w.Write(longnumber)
                ' Unknown 22
                BinaryString(56, j)
                ' Drillstatus
                shortnumber = CShort(Tab.Item(57, j).Value)
                w.Write(shortnumber)
                shortnumber = CShort(Tab.Item(58, j).Value)
                w.Write(shortnumber)
                ' Unknown 23
                BinaryString(59, j)
                ' Unknown 24
                BinaryString(60, j)
                'Unknown 25
                longnumber = CInt(Tab.Item(61, j).Value)
                w.Write(longnumber)
                'Unknown 26
                longnumber = CInt(Tab.Item(62, j).Value)
                w.Write(longnumber)
                ' Unknown 27-33
                w.Write(CSng(Tab.Item(63, j).Value))
                w.Write(CSng(Tab.Item(64, j).Value))
                w.Write(CSng(Tab.Item(65, j).Value))
                w.Write(CSng(Tab.Item(66, j).Value))
                w.Write(CSng(Tab.Item(67, j).Value))
                w.Write(CSng(Tab.Item(68, j).Value))
                w.Write(CSng(Tab.Item(69, j).Value))
                ' Unknown 34 - 44
                Dim myint As Integer
                myint = CInt(Tab.Item(70, j).Value)
                w.Write(myint)
                myint = CInt(Tab.Item(71, j).Value)
                w.Write(myint)
                myint = CInt(Tab.Item(72, j).Value)
                w.Write(myint)
                myint = CInt(Tab.Item(73, j).Value)
                w.Write(myint)
                myint = CInt(Tab.Item(74, j).Value)
                w.Write(myint)
                myint = CInt(Tab.Item(75, j).Value)
                w.Write(myint)
                myint = CInt(Tab.Item(76, j).Value)
                w.Write(myint)
                myint = CInt(Tab.Item(77, j).Value)
                w.Write(myint)
                myint = CInt(Tab.Item(78, j).Value)
                w.Write(myint)
                myint = CInt(Tab.Item(79, j).Value)
                w.Write(myint)
                myint = CInt(Tab.Item(80, j).Value)
                w.Write(myint)
            Catch ex2 As Exception
                ' A cell that fails conversion lands here and ends the program, for example text
                ' in a number column or 300 in a Byte flag column. The database file is untouched
                ' at this point, because replacement runs only after every row is written.
                MsgBox(ex2.ToString)
                w.Close()
                source.Close()
                End
            End Try
        Next
        w.Close()
        source.Close()

        ' Deleting the working files and only keeping the original
        Try
            ' Backup of the original
            My.Computer.FileSystem.CopyFile(WorkingDirectory & "\unit_stats_land", WorkingDirectory & "\unit_stats_land.bak")
            ' Output of the backup
            MsgBox("Made a backup of the old unit_stats_land", , "Backup")
        Catch ex3 As Exception
            ' CopyFile without overwrite throws when the .bak file already exists. The fallback
            ' appends the hour and minute without padding, so 9:05 gives "unit_stats_land.bak95",
            ' and replaces a backup of that name from an earlier save in the same minute.
            My.Computer.FileSystem.CopyFile(WorkingDirectory & "\unit_stats_land", WorkingDirectory & "\unit_stats_land.bak" & My.Computer.Clock.LocalTime.Hour & My.Computer.Clock.LocalTime.Minute, True)
            MsgBox("Made a backup of the old unit_stats_land with the name """ & WorkingDirectory & "\unit_stats_land.bak" & My.Computer.Clock.LocalTime.Hour & My.Computer.Clock.LocalTime.Minute & ".", , "Backup")
        End Try
        Try

            ' Backup and replacement act on unit_stats_land in WorkingDirectory, the folder of the
            ' file picked in the dialog. The original is deleted first. If that delete fails, the
            ' copy and the template delete are skipped.
            My.Computer.FileSystem.DeleteFile(WorkingDirectory & "\unit_stats_land")
            My.Computer.FileSystem.CopyFile(WorkingDirectory & "\template", WorkingDirectory & "\unit_stats_land")
            My.Computer.FileSystem.DeleteFile(WorkingDirectory & "\template")
        Catch ex4 As Exception
            MsgBox("Error during the erase of one of the both databases. Maybe is it used by another program? No changes are made", MsgBoxStyle.Critical, "Error")
        End Try


    End Sub

    ''' <summary>
    ''' Writes a string cell as an Int16 length, then for each character the character through the
    ''' writer's default UTF-8 encoding followed by a zero byte. This matches WriteString, which
    ''' makes two reads per character for single-byte characters. Example: "Abc" gives 03 00 41 00
    ''' 62 00 63 00, which is 8 bytes.
    ''' </summary>
    Public Sub BinaryString(ByVal x As Integer, ByVal y As Integer)
        ' Setting up
        Dim empty As Byte = 0
        Dim ValueofCellSTR As String = CStr(Tab.Item(x, y).Value)
        ' A text longer than 32767 characters overflows CShort. The exception is caught by the
        ' save handler's Catch, which ends the program.
        Dim valuelength As Short = CShort(ValueofCellSTR.Count())
        ' Writing the immutable LengthIndicator String into the file
        w.Write(valuelength)
        For g As Integer = 0 To valuelength - 1
            ' Write the Character from the Array into the Binary file and the immutable
            w.Write(ValueofCellSTR.Chars(g))
            w.Write(empty)
        Next
    End Sub


    Private Sub EinlesenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinlesenToolStripMenuItem.Click
        If MsgBox("Do you really want to reload the Database? All unsaved changes will be lost", MsgBoxStyle.YesNo, "Reload") = MsgBoxResult.Yes Then
            ScanFile()
        End If
    End Sub

End Class
