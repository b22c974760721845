' Checks and tidies the template dialog's inputs while it closes, so that a template can be saved
' from them. The close button calls Close, which raises FormClosing. The handler validates the
' three mask text boxes, the size range and the date range. Any failure beeps, sets an
' ErrorProvider message, cancels the close, switches to the selection tab and focuses the faulty
' control. After Close returns, the click handler saves LastSelectedItem only when the form is no
' longer visible or has a DialogResult.
Partial Public Class Form_TemplateConfig
    Inherits System.Windows.Forms.Form

#Region " Form Close/Clean-up "

    '''
    ''' Speichert das gewählte Template
    '''     
    Private Sub Button_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Close.Click
        ' Close raises FormClosing, whose checks can cancel it and keep the dialog open. Only a
        ' dialog that closes (hidden, or given a result) offers to save, with the checked values.
        Close()
        If Not Visible Or DialogResult <> Windows.Forms.DialogResult.None Then SaveChangedTemplate(LastSelectedItem)
    End Sub

    '''
    ''' Überprüft bestimmte Werte auf Gültigkeit
    '''   
    Private Sub Form_TemplateConfig_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Each character except the wildcards "*" and "?" is passed to IsValidPath. The first
        ' invalid character ends the whole handler through Exit Sub, so the later text boxes are
        ' neither validated nor trimmed on that attempt. Each valid character clears any earlier
        ' error on this box.
        For Each fileMaskChar As Char In TextBox_FileMask.Text
            If Not fileMaskChar.ToString = "*" And Not fileMaskChar.ToString = "?" Then
                If Not IsValidPath(fileMaskChar) Then
                    Beep()
                    ErrorProvider_FormTempConfig.SetError(TextBox_FileMask, "Ungültige Dateimaske !")
                    e.Cancel = True
                    TabControl_Options.SelectTab(TabPage_Selection)
                    TextBox_FileMask.Focus()
                    Exit Sub
                Else
                    ErrorProvider_FormTempConfig.SetError(TextBox_FileMask, String.Empty)
                End If
            End If
        Next

        ' A mask that is blank, "*.*" or "*" after trimming is stored as empty; for example " *.*
        ' " becomes "" while " *.txt " becomes "*.txt".
        If TextBox_FileMask.Text.Trim = String.Empty Or TextBox_FileMask.Text.Trim = "*.*" Or TextBox_FileMask.Text.Trim = "*" Then
            TextBox_FileMask.Text = String.Empty
        Else
            TextBox_FileMask.Text = TextBox_FileMask.Text.Trim
        End If


        ' Same character check as the file mask, with its own error entry on this text box; it
        ' only runs once the file mask has passed.
        For Each fileMaskChar As Char In TextBox_DoNotCopy.Text
            If Not fileMaskChar.ToString = "*" And Not fileMaskChar.ToString = "?" Then
                If Not IsValidPath(fileMaskChar) Then

                    Beep()
                    ErrorProvider_FormTempConfig.SetError(TextBox_DoNotCopy, "Ungültige Dateimaske !")
                    e.Cancel = True
                    TabControl_Options.SelectTab(TabPage_Selection)
                    TextBox_DoNotCopy.Focus()
                    Exit Sub
                Else
                    ErrorProvider_FormTempConfig.SetError(TextBox_DoNotCopy, String.Empty)
                End If
            End If
        Next

        ' Uses the same normalisation as the file mask, so "*" and "*.*" here also end up empty.
        If TextBox_DoNotCopy.Text.Trim = String.Empty Or TextBox_DoNotCopy.Text.Trim = "*.*" Or TextBox_DoNotCopy.Text.Trim = "*" Then
            TextBox_DoNotCopy.Text = String.Empty
        Else
            TextBox_DoNotCopy.Text = TextBox_DoNotCopy.Text.Trim
        End If

        '''
        ''' Überprüfung der Eingaben der nicht zu kopierenden Verzeichnisstrukturen
        ''' 

        For Each fileMaskChar As Char In TextBox_SubDirsNotCopy.Text
            ' The directory mask goes through the same per-character test, but its failure message
            ' names a directory mask.
            If Not fileMaskChar.ToString = "*" And Not fileMaskChar.ToString = "?" Then
                If Not IsValidPath(fileMaskChar) Then

                    Beep()
                    ErrorProvider_FormTempConfig.SetError(TextBox_SubDirsNotCopy, "Ungültige Verzeichnismaske !")
                    e.Cancel = True
                    TabControl_Options.SelectTab(TabPage_Selection)
                    TextBox_SubDirsNotCopy.Focus()
                    Exit Sub
                Else
                    ErrorProvider_FormTempConfig.SetError(TextBox_SubDirsNotCopy, String.Empty)
                End If
            End If
        Next

        ' Normalised exactly like the two file masks above.
        If TextBox_SubDirsNotCopy.Text.Trim = String.Empty Or TextBox_SubDirsNotCopy.Text.Trim = "*.*" Or TextBox_SubDirsNotCopy.Text.Trim = "*" Then
            TextBox_SubDirsNotCopy.Text = String.Empty
        Else
            TextBox_SubDirsNotCopy.Text = TextBox_SubDirsNotCopy.Text.Trim
        End If

        '''
        ''' Überprüfung der Eingabe der Dateigrössen auf Sinnhaftigkeit
        ''' Dabei wird überprürft, ob der Minimale Wert grösser ist, als der maximale Wert
        ''' 

        If CheckBox_MinSize.Checked = True And CheckBox_MaxSize.Checked = True Then

            ' Both sizes are converted to bytes before comparing, so different units compare
            ' correctly. A unit text outside the five cases leaves the value at 0.
            Dim MinSizeValue As Long = 0
            Dim MaxSizeValue As Long = 0

            Select Case ComboBox_MinSize.Text
                Case "Bytes" 'Bytes
                    MinSizeValue = Convert.ToInt64(NumericUpDown_MinSize.Value)

                Case "KB" 'Kilobytes
                    ' The Long is multiplied as a Double and rounded back with CLng; for example 2
                    ' KB gives 2 * 1024.0 = 2048.
                    MinSizeValue = CLng(Convert.ToInt64(NumericUpDown_MinSize.Value) * 1024.0)

                Case "MB" 'Megabytes
                    MinSizeValue = CLng(Convert.ToInt64(NumericUpDown_MinSize.Value) * 1048576.0)

                Case "GB" 'Gigabytes
                    MinSizeValue = CLng(Convert.ToInt64(NumericUpDown_MinSize.Value) * 1073741824.0)

                Case "TB" 'Terabytes
                    MinSizeValue = CLng(Convert.ToInt64(NumericUpDown_MinSize.Value) * 1099511627776.0)
            End Select

            Select Case ComboBox_MaxSize.Text
                Case "Bytes" 'Bytes
                    MaxSizeValue = Convert.ToInt64(NumericUpDown_MaxSize.Value)

                Case "KB" 'Kilobytes
                    MaxSizeValue = CLng(Convert.ToInt64(NumericUpDown_MaxSize.Value) * 1024.0)

                Case "MB" 'Megabytes
                    MaxSizeValue = CLng(Convert.ToInt64(NumericUpDown_MaxSize.Value) * 1048576.0)

                Case "GB" 'Gigabytes
                    MaxSizeValue = CLng(Convert.ToInt64(NumericUpDown_MaxSize.Value) * 1073741824.0)

                Case "TB" 'Terabytes
                    MaxSizeValue = CLng(Convert.ToInt64(NumericUpDown_MaxSize.Value) * 1099511627776.0)
            End Select

            ' Equal sizes are rejected too. For example, min 1 MB = 1048576 and max 1000 KB =
            ' 1024000 fails, while min 1000 KB against max 1 MB passes. There is no Exit Sub here,
            ' so the date check below still runs and can flag its own error.
            If MinSizeValue >= MaxSizeValue Then
                ' Fehler
                Beep()
                ErrorProvider_FormTempConfig.SetError(NumericUpDown_MinSize, "Die minimale Dateigrösse muss kleiner als die maximale Dateigrösse sein !")
                e.Cancel = True
                TabControl_Options.SelectTab(TabPage_Selection)
                NumericUpDown_MinSize.Focus()
            Else
                ErrorProvider_FormTempConfig.SetError(NumericUpDown_MinSize, String.Empty)
            End If

        End If

        '''
        ''' Überprüfung der Dateialter-Eingaben
        ''' 
        If CheckBox_YoungerThan.Checked = True And CheckBox_OlderThan.Checked = True Then

            ' The older-than date may equal the younger-than date, but it may not be earlier; only
            ' then is the close refused.
            If DateTimePicker_OlderThan.Value < DateTimePicker_YoungerThan.Value Then
                ' Fehler
                Beep()
                ErrorProvider_FormTempConfig.SetError(DateTimePicker_OlderThan, "Ungültige Datumsangaben !")
                e.Cancel = True
                TabControl_Options.SelectTab(TabPage_Selection)
                DateTimePicker_OlderThan.Focus()
            Else
                ErrorProvider_FormTempConfig.SetError(DateTimePicker_OlderThan, String.Empty)
            End If

        End If

    End Sub

#End Region

End Class
