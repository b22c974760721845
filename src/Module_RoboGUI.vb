''' <summary>
''' General helpers of the program: starting other programs, checking path characters and handing
''' a job to the Windows task scheduler.
''' </summary>
Friend Module Module_RoboGUI

    Friend Sub Run(ByVal Program As String, ByVal Arguments As String, ByVal WaitForExit As Boolean, ByVal Hidden As Boolean)
        Dim PSI As New ProcessStartInfo(Program, Arguments)
        PSI.UseShellExecute = False
        If Hidden Then PSI.WindowStyle = ProcessWindowStyle.Hidden
        Dim P As Process = Process.Start(PSI)
        If WaitForExit Then P.WaitForExit()
    End Sub

    ''' <summary>
    ''' False when the text holds a character that Windows forbids in a path: " &lt; &gt; | or a
    ''' control character. The set is spelled out, since under Mono Path.GetInvalidPathChars only
    ''' knows NUL.
    ''' </summary>
    Friend Function IsValidPath(ByVal Text As String) As Boolean
        For Each C As Char In Text
            If C = """"c Or C = "<"c Or C = ">"c Or C = "|"c Or AscW(C) < 32 Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Runs SCHTASKS.EXE /Create and throws when it fails. An English task scheduler needs the
    ''' English keywords for the frequency.
    ''' </summary>
    Friend Sub Create_ScheduledTask(ByVal LanguageIsEnglish As Boolean, ByVal Frequency As String, ByVal JobName As String, ByVal Task As String, ByVal Time As String, ByVal User As String, ByVal Pass As String)
        If LanguageIsEnglish Then
            Select Case Frequency
                Case "EINMAL"
                    Frequency = "ONCE"
                Case "TÄGLICH"
                    Frequency = "DAILY"
                Case "BEIMSTART"
                    Frequency = "ONSTART"
                Case "BEIANMELDUNG"
                    Frequency = "ONLOGON"
            End Select
        End If
        Dim Arguments As String = "/Create /SC " & Frequency & " /TN """ & JobName & """ /TR """ & Task & """"
        If Time <> String.Empty Then Arguments &= " /ST " & Time
        Arguments &= " /RU """ & User & """ /RP """ & Pass & """"

        Dim PSI As New ProcessStartInfo("SCHTASKS.EXE", Arguments)
        PSI.UseShellExecute = False
        PSI.CreateNoWindow = True
        PSI.RedirectStandardError = True
        Dim P As Process = Process.Start(PSI)
        Dim ErrorText As String = P.StandardError.ReadToEnd
        P.WaitForExit()
        If P.ExitCode <> 0 Then
            Throw New Exception("SCHTASKS.EXE meldet Fehler " & P.ExitCode.ToString & ": " & ErrorText)
        End If
    End Sub

End Module
