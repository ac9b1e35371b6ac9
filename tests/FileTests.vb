''' <summary>
''' Saves the calibration to a CSV file and loads one back, checking both the commands sent and the
''' file's rows. Rows lists the block numbers written, one per line after three header lines.
''' </summary>
Public Class FileTests
    Private Shared ReadOnly Rows As Integer() = {0, 1, 2, 3, 9, 10, 11, 12, 13, 14, 15, 16, 17}

    <Fact>
    Public Sub SaveCalibration_WritesTheRowsReadFromTheStrecher()
        Using rig As New Rig(running:=True)
            rig.Answers.Enqueue("cal.csv")
            rig.Answers.Enqueue("my calibration")
            rig.Click("ButSave")
            ' Maps 1 to 3 are each read with an M after them, then the remaining blocks are read
            ' in order.
            Assert.Equal(rig.Cmd("vD", 0, "D", 1, "MD", 2, "MD", 3, "M") & String.Concat(Rows.Skip(4).Select(Function(n) rig.Cmd("D", n))) & "V", rig.Take())
            Dim expected = {"Focus Power Strecher Rev, 2", "my calibration", "MAP, 1, 2, 3, 4, 5"}.Concat(
                Rows.Select(Function(n) n & "," & String.Join(",", rig.Blocks(n)))).Concat({""})
            ' The file ends with a line break, which ReadAllLines gives as a final empty line.
            Assert.Equal(expected, IO.File.ReadAllLines("cal.csv"))
        End Using
    End Sub

    <Fact>
    Public Sub LoadCalibration_SendsEachRowBackAndReloads()
        Using rig As New Rig
            Dim file = IO.Path.Combine(rig.Folder, "cal.csv")
            IO.File.WriteAllLines(file, {"Focus Power Strecher Rev, 2", "my calibration", "MAP, 1, 2, 3, 4, 5"}.Concat(
                Rows.Select(Function(n) n & "," & String.Join(",", Enumerable.Range(n, 5)))))
            rig.Settings(auto:=True, saveFile:=file)
            rig.Start()
            rig.Click("ButLoad")
            ' Each row goes back as an L block, with an M after maps 1 to 3; the program then
            ' reloads blocks 0 and 1.
            Dim blocks = Rows.Select(Function(n) rig.Cmd("L", n, n, n + 1, n + 2, n + 3, n + 4) & If(n >= 1 AndAlso n <= 3, "M", ""))
            Assert.Equal("v" & String.Concat(blocks) & rig.Cmd("VvD", 0, "D", 1, "V"), rig.Take())
        End Using
    End Sub
End Class
