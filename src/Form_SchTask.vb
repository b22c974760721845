''' <summary>
''' Dialog that collects a job name, frequency, start time, user, password and command, then hands
''' them to Create_ScheduledTask. The OK button only sets DialogResult; all checks and the
''' scheduling call run in FormClosing. Any missing field, unparsable time or failed scheduling
''' cancels the close, so the dialog stays open for correction. Frequency texts from the German list
''' are mapped to the keywords passed on, and the time box is enabled only for frequencies that need
''' a time.
''' </summary>
Public Class Form_SchTask

   Private Sub FormSchTask_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

      Dim UserName As String = My.User.Name

      ComboBox_SchedFreq.Text = "einmal"
      ' Prefills the current time in short format; FormClosing later parses this text with CDate.
      TextBox_Time.Text = FormatDateTime(Now, DateFormat.ShortTime)

      If UserName <> String.Empty Then TextBox_SchedUser.Text = UserName

      ' The language choice defaults to English only when the installed UI culture's English name
      ' contains "English", otherwise to German.
      If My.Computer.Info.InstalledUICulture.EnglishName.Contains("English") Then
         RadioButton_English.Checked = True
      Else
         RadioButton_German.Checked = True
      End If

   End Sub

   Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

      ' On a modal dialog, setting DialogResult closes the form, which raises FormClosing, where
      ' the validation runs.
      Me.DialogResult = Windows.Forms.DialogResult.OK

   End Sub

   Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

      ' A Cancel result makes FormClosing skip all validation and scheduling.
      Me.DialogResult = Windows.Forms.DialogResult.Cancel
      Me.Close()

   End Sub

   Private Sub FormSchTask_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

      If Me.DialogResult = Windows.Forms.DialogResult.OK Then

         ErrorProvider_FormSchTask.Clear()
         ' All four checks run independently, so every empty field gets an error icon, and focus
         ' ends on the last failing one.
         If TextBox_SchedJobName.Text.Trim = String.Empty Then
            ErrorProvider_FormSchTask.SetIconAlignment(TextBox_SchedJobName, ErrorIconAlignment.MiddleLeft)
            ErrorProvider_FormSchTask.SetError(TextBox_SchedJobName, "Geben Sie einen Jobnamen ein !")
            TextBox_SchedJobName.Focus()
            e.Cancel = True
         End If

         If ComboBox_SchedFreq.SelectedItem Is Nothing Then
            ErrorProvider_FormSchTask.SetIconAlignment(Label_ausfuehren, ErrorIconAlignment.MiddleRight)
            ErrorProvider_FormSchTask.SetError(Label_ausfuehren, "Wählen Sie einen Wert aus der Liste aus !")
            ComboBox_SchedFreq.Focus()
            e.Cancel = True
         End If

         If TextBox_SchedUser.Text.Trim = String.Empty Then
            ErrorProvider_FormSchTask.SetIconAlignment(TextBox_SchedUser, ErrorIconAlignment.MiddleLeft)
            ErrorProvider_FormSchTask.SetError(TextBox_SchedUser, "Geben Sie einen Usernamen ein !")
            TextBox_SchedUser.Focus()
            e.Cancel = True
         End If

         If TextBox_SchedPassword.Text.Trim = String.Empty Then
            ErrorProvider_FormSchTask.SetIconAlignment(TextBox_SchedPassword, ErrorIconAlignment.MiddleRight)
            ErrorProvider_FormSchTask.SetError(TextBox_SchedPassword, "Geben Sie das Passwort ein !")
            TextBox_SchedPassword.Focus()
            e.Cancel = True
         End If

         If Not e.Cancel Then
            Dim LanguageIsEnglish As Boolean = RadioButton_English.Checked

            Dim Frequency As String = ComboBox_SchedFreq.Text.ToUpper
            Dim JobName As String = TextBox_SchedJobName.Text
            ' Each double quote becomes three, e.g. a"b becomes a"""b.
            Dim Task As String = TextBox_CommandString.Text.Replace("""", """""""")
            Dim Time As String = String.Empty
            Dim User As String = String.Empty
            Dim Pass As String = String.Empty

            Try
               ' Empty text defaults to EINMAL with a time. Startup and logon frequencies are
               ' renamed and leave Time empty. Any other text is passed unchanged with an empty
               ' Time.
               Select Case Frequency
                  Case ""
                     Frequency = "EINMAL"
                     Time = FormatDateTime(CDate(TextBox_Time.Text), DateFormat.LongTime)
                  Case "EINMAL"
                     Time = FormatDateTime(CDate(TextBox_Time.Text), DateFormat.LongTime)
                  Case "TÄGLICH"
                     Time = FormatDateTime(CDate(TextBox_Time.Text), DateFormat.LongTime)
                  Case "NACH SYSTEMSTART"
                     Frequency = "BEIMSTART"
                  Case "NACH DEM ANMELDEN"
                     Frequency = "BEIANMELDUNG"
               End Select
            Catch ex As Exception
               MsgBox("Fehler beim Parsen der Ausführungszeit: " & ex.Message, MsgBoxStyle.Exclamation)
               TextBox_Time.Focus()
               e.Cancel = True

               Exit Sub
            End Try

            User = TextBox_SchedUser.Text
            Pass = TextBox_SchedPassword.Text

            Try
               ' " /TEE" is stripped from the command first. If the call throws, the close is
               ' cancelled so the inputs are kept.
               Create_ScheduledTask(LanguageIsEnglish, Frequency, JobName, Task.Replace(" /TEE", ""), Time, User, Pass)
               MsgBox("Job wurde erfolgreich geplant.", MsgBoxStyle.Information, "Job geplant")
            Catch ex As Exception
               MsgBox("Job konnte nicht erfolgreich geplant werden !", MsgBoxStyle.Exclamation, "Job nicht geplant")
               e.Cancel = True
            End Try

         End If

      End If

   End Sub

   Private Sub FormSchTask_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
      ' Opacity drops to the configured value while resizing and is restored to 1 in ResizeEnd.
      Me.Opacity = My.Settings.MovOpa
   End Sub

   Private Sub FormSchTask_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
      Me.Opacity = 1
   End Sub
   Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_SchedJobName.GotFocus, TextBox_SchedPassword.GotFocus, TextBox_SchedUser.GotFocus
      ' Late-bound call that relies on every handled sender being a TextBox.
      sender.SelectAll()
   End Sub

   Private Sub ComboBox_SchedFreq_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_SchedFreq.SelectedIndexChanged
      ' Texts other than these four leave the time box's Enabled state unchanged.
      Select Case ComboBox_SchedFreq.Text.ToUpper
         Case "EINMAL", "TÄGLICH"
            TextBox_Time.Enabled = True
         Case "NACH SYSTEMSTART", "NACH DEM ANMELDEN"
            TextBox_Time.Enabled = False
      End Select
   End Sub
End Class
