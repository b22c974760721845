''' <summary>
''' Holds what every part of the program shares about ROBOCOPY: the job list, the version of the
''' ROBOCOPY.EXE in use and the helpers for texts and sizes.
''' </summary>
Friend Module Module_ROBOCOPY

    Friend CopyJobs As New JobManager

    ''' <summary>
    ''' Set at startup and whenever another ROBOCOPY.EXE is chosen; stays Nothing while none is known.
    ''' </summary>
    Friend ROBOCOPYVersion As FileVersionInfo

    Private ReadOnly Units() As String = {"Bytes", "KB", "MB", "GB", "TB"}

    Friend Function NewLine(ByVal Count As Integer) As String
        Return String.Concat(Enumerable.Repeat(vbNewLine, Count))
    End Function

    ''' <summary>
    ''' Gives "number unit" with the largest unit that still holds a whole number, so that number
    ''' times unit gives the bytes back: 5242880 gives "5 MB", 1500 gives "1500 Bytes".
    ''' </summary>
    Friend Function Calc_ComputerValue(ByVal Bytes As Long) As String
        Dim I As Integer = 0
        Do While I < Units.Length - 1 AndAlso Bytes <> 0 AndAlso Bytes Mod 1024 = 0
            Bytes \= 1024
            I += 1
        Loop
        Return Bytes.ToString & " " & Units(I)
    End Function

    ''' <summary>
    ''' Gives a readable size with up to two decimals: 1536 gives "1,5 KB" under German settings.
    ''' </summary>
    Friend Function Calc_ComputerUnit(ByVal Bytes As Long) As String
        Dim Value As Double = Bytes
        Dim I As Integer = 0
        Do While I < Units.Length - 1 AndAlso Value >= 1024
            Value /= 1024
            I += 1
        Loop
        Return Format(Value, "0.##") & " " & Units(I)
    End Function

End Module
