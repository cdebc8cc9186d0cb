' Stand-in for the BelneLia.HtmlHelp library, which no package registry serves.
' It declares only the type that src/ names; no line of src/ calls a member of it.

Namespace HelpIntegration

    ''' <summary>
    ''' Stand-in for the help helper that IATVService.HTMLHelper holds; src/ calls no member of it.
    ''' </summary>
    Public Interface IHtmlHelpHelper
    End Interface

End Namespace
