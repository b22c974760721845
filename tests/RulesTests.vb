''' <summary>
''' The rules the jobs rest on: sizes, path characters and the parsing of a typed command.
''' </summary>
Public Class RulesTests

    <Fact>
    Public Sub SizesAreShownInTheLargestWholeUnit()
        ' 5242880 is exactly 5 MB; 1500 is not a whole number of KB, and 1025 * 1024 = 1049600 is
        ' a whole number of KB but not of MB.
        Assert.Equal("5 MB", Calc_ComputerValue(5242880))
        Assert.Equal("1500 Bytes", Calc_ComputerValue(1500))
        Assert.Equal("1025 KB", Calc_ComputerValue(1025 * 1024L))
        ' 1536 / 1024 = 1.5; Format builds the expected text under the current culture's decimal
        ' sign.
        Assert.Equal(Format(1.5, "0.##") & " KB", Calc_ComputerUnit(1536))
        Assert.Equal("0 Bytes", Calc_ComputerUnit(0))
    End Sub

    <Fact>
    Public Sub PathCharactersThatWindowsForbidsAreRefused()
        Assert.True(IsValidPath("Datei-1.txt"))
        For Each C As String In {"""", "<", ">", "|", ChrW(9)}
            Assert.False(IsValidPath(C))
        Next
    End Sub

    <Fact>
    Public Sub TypedCommandIsReadIntoTheOptions()
        Dim O As New ROBOCOPY_Options
        O.Set_StandardValues()
        Assert.True(O.Set_ValuesFromString("ROBOCOPY C:\Quelle ""D:\Ziel Ordner"" *.txt /MIR /R:3 /W:5 /XF a.tmp b.tmp"))
        Assert.Equal("C:\Quelle", O.SourceDirectory)
        Assert.Equal("D:\Ziel Ordner", O.DestinationDirectory)
        Assert.Equal("*.txt", O.FileMask)
        Assert.True(O.RO_MIR)
        Assert.Equal(3, O.RO_R)
        ' The excluded file names come back upper-cased.
        Assert.Equal("A.TMP B.TMP", O.RO_XF)
        ' The output keeps its own switch order, and /ETA comes from the standard values set
        ' before parsing.
        Assert.Equal(" *.txt /MIR /XF A.TMP B.TMP /R:3 /W:5 /ETA", O.Get_ROBOCOPYOptionsString(False))
        Assert.True(O.Set_ValuesFromString("ROBOCOPY C:\Quelle D:\Ziel /NOCOPY /LOG:""C:\Mein Ordner\job.log"""))
        ' /NOCOPY empties RO_COPY, and the quoted log path is upper-cased with its quotes removed.
        Assert.Equal(String.Empty, O.RO_COPY)
        Assert.Equal("C:\MEIN ORDNER\JOB.LOG", O.RO_LOG)
    End Sub

End Class
