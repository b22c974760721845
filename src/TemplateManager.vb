Imports System.IO

''' <summary>
''' Keeps the list of job templates. Templates are identified only by their name; each one adds
''' itself to the template combo box of the main form.
''' </summary>
Friend Class TemplateManager

    Private Templates As New List(Of JobTemplate)

#Region "Template-Ops"

    ''' <summary>
    ''' Template names must be unique. A duplicate throws, and nothing is added.
    ''' </summary>
    Friend Function CreateTemplate(ByVal Name As String) As JobTemplate
        If GetTemplate(Name) Is Nothing Then
            Dim T As New JobTemplate(Name)
            Templates.Add(T)
            Return T
        Else
            Throw New Exception("Es existiert bereits eine Jobvorlage mit dem Namen """ & Name & """ !")
        End If
    End Function

    ''' <summary>
    ''' The template name is the file name without its extension. A clash only shows a message and
    ''' gives Nothing, as JobManager.OpenJob does for jobs.
    ''' </summary>
    Friend Function OpenTemplate(ByVal FileName As String) As JobTemplate
        Dim TemplateName As String = Path.GetFileNameWithoutExtension(FileName)
        If GetTemplate(TemplateName) Is Nothing Then
            Dim T As JobTemplate = CreateTemplate(TemplateName)
            T.OpenTemplate(FileName)
            Return T
        Else
            MsgBox("Es existiert bereits eine Jobvorlage mit dem Namen """ & TemplateName & """ !", MsgBoxStyle.Exclamation, "Fehler beim Öffnen einer Jobvorlage")
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The template renames its file itself; the main form's template list follows the new name.
    ''' </summary>
    Friend Sub RenameTemplate(ByVal OldName As String, ByVal NewName As String)
        If GetTemplate(NewName) IsNot Nothing Then
            Throw New Exception("Es existiert bereits eine Jobvorlage mit dem Namen """ & NewName & """ !")
        End If
        GetTemplate(OldName).Name = NewName
        Form_Main.ComboBox_JobTemplate.Items(Form_Main.ComboBox_JobTemplate.FindStringExact(OldName)) = NewName
    End Sub

    Friend Sub DeleteTemplate(ByVal Name As String)
        Dim T As JobTemplate = GetTemplate(Name)
        Templates.Remove(T)
        T.Delete()
    End Sub

#End Region

#Region "Template-Properties"

    ''' <summary>
    ''' Returns Nothing for an unknown name instead of throwing.
    ''' </summary>
    Friend ReadOnly Property GetTemplate(ByVal Name As String) As JobTemplate
        Get
            For Each T As JobTemplate In Templates
                If T.Name = Name Then
                    Return T
                End If
            Next
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Returns the lowest free number, as JobManager.NewJobName does for jobs.
    ''' </summary>
    Friend ReadOnly Property NewTemplateName As String
        Get
            Dim I As Integer = 1
            Do While GetTemplate("Jobvorlage " & I.ToString) IsNot Nothing
                I += 1
            Loop
            Return "Jobvorlage " & I.ToString
        End Get
    End Property

    Friend ReadOnly Property AllTemplates As List(Of JobTemplate)
        Get
            Return Templates
        End Get
    End Property

#End Region

End Class
