''' <summary>
''' Wrappers for the HTML Help API in hhctrl.ocx. All three declarations bind to the ANSI entry
''' point HtmlHelpA.
''' </summary>
Module HTMLHelp
    '
    ' Commands to pass to HtmlHelp()
    '
    Public Const HH_DISPLAY_TOPIC As Short = &H0
    Public Const HH_SET_WIN_TYPE As Short = &H4
    Public Const HH_GET_WIN_TYPE As Short = &H5
    Public Const HH_GET_WIN_HANDLE As Short = &H6
    Public Const HH_DISPLAY_TEXT_POPUP As Short = &HE                   '  display string resource id or text in a popup window
    ''' <summary>
    ''' dwData carries a numeric context ID that is mapped inside the CHM file.
    ''' </summary>
    Public Const HH_HELP_CONTEXT As Short = &HF                   '  display mapped numeric value in dwData
    Public Const HH_TP_HELP_CONTEXTMENU As Short = &H10                  '  text popup help, same as WinHelp HELP_CONTEXTMENU
    Public Const HH_TP_HELP_WM_HELP As Short = &H11                  '  text popup help, same as WinHelp HELP_WM_HELP
    '
    ' These variables are used as the commandline for HtmlHelp() when
    ' we are working with context sensitive help.
    '
    Public HelpStr As String
    Public HelpName As String
    ' The following declares HtmlHelp as it applies to Win98, WinNT, Win2000, Win XP
    Public Declare Function HtmlHelpLongArg Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer
    ''' <summary>
    ''' The Integer dwData suits numeric commands such as HH_HELP_CONTEXT. The Short constants widen
    ''' to Integer on the call.
    ''' </summary>
    Public Declare Function HtmlHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, ByVal pszFile As String, _
                                           ByVal uCommand As Integer, ByVal dwData As Integer) _
                                           As Integer
    ''' <summary>
    ''' Same entry point with dwData declared as String, so a topic path can be passed as text.
    ''' </summary>
    Private Declare Function HtmlHelpTopic Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwnd As Integer, ByVal lpHelpFile As String, _
                                           ByVal wCommand As Integer, ByVal dwData As String) _
                                           As Integer

    ' Displays HTML topic/file within CHM file.. Uses HH_DISPLAY_TOPIC.
    Public Sub ShowHtmlHelp(ByVal tHelpFile As String, ByVal tHelpPage As String)
        ' Command 0 is HH_DISPLAY_TOPIC. Handle 0 leaves the help window without an owner.
        HtmlHelpTopic(0, tHelpFile, 0, tHelpPage)
    End Sub

End Module
