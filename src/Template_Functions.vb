''' <summary>
''' Holds the template list that the forms share, as Module_ROBOCOPY holds the job list.
''' </summary>
Friend Module Template_Functions

    Friend JobTemplates As New TemplateManager

End Module
