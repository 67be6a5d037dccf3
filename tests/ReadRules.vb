''' <summary>The rules of the scan that load, save and scan rest on.</summary>
Public Class ReadRules
    Inherits FormTest

    <Fact>
    Public Sub TagOtherThanTwoReadsThreeValuesAndFlagOtherThanOneReadsNoString()
        Main = Start(Land(Record("Odd", 3, 5), Record("Next", 2, 1)))

        Assert.Single(Answered)
        Dim odd As DataGridViewRow = Grid(Main).Rows(0)
        ' Officer and Mount 3 flags of 5 are shown as 0 with no string; tag 3 is shown as 1.
        Assert.Equal({"0", "", "0", "", "1", "1", "2", "3", ""}, {6, 7, 21, 22, 23, 24, 25, 26, 27}.Select(Function(i) odd.Cells(i).Value))
        Assert.Equal("80", odd.Cells(80).Value)
        ' The next record starts where the rules say this one ends.
        Assert.Equal({"Next", "Off", "4", "80"}, {1, 7, 27, 80}.Select(Function(i) Grid(Main).Rows(1).Cells(i).Value))
    End Sub

    <Fact>
    Public Sub QuotesAndCommaInAStringStayInItsCell()
        Main = Start(Land(Record("Inf", 2, 1), Record("""Bad"", ok", 2, 1), Record("Cav", 1, 0)))

        Assert.Single(Answered)
        Assert.Equal({"Inf", """Bad"", ok", "Cav"}, Grid(Main).Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value))
        Assert.Equal("80", Grid(Main).Rows(1).Cells(80).Value)
    End Sub
End Class
