' Stand-in for the commercial Telerik.Web.UI controls, which can't be had here: only the three
' controls the help page builds, each on the framework class that does its work.

''' <summary>
''' Holds markup and render code in the page head or body; renders like a plain control.
''' </summary>
Public Class RadCodeBlock
    Inherits Control
End Class

''' <summary>
''' The page's script manager; ScriptManager renders the AJAX scripts.
''' </summary>
Public Class RadScriptManager
    Inherits ScriptManager
End Class

''' <summary>
''' The page's main panel, rendered as a div.
''' </summary>
Public Class RadAjaxPanel
    Inherits Panel
End Class
