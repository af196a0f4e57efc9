' Stand-in for the commercial Telerik UI for ASP.NET AJAX library: only the controls that the page uses,
' without their scripts and styles. The managers render nothing; the AJAX panel renders as a plain Panel,
' so a postback inside it is a full postback.

Public Class RadStyleSheetManager
    Inherits Control
End Class

Public Class RadScriptManager
    Inherits Control

    Public Property AsyncPostBackTimeout As Integer
End Class

Public Class RadAjaxManager
    Inherits Control

    Public Property AsyncPostBackTimeout As Integer
End Class

Public Class RadAjaxPanel
    Inherits Panel
End Class
