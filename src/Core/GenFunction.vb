Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Core
    Public Class GenFunction
        ' Runs script in the browser after the page's full or UpdatePanel postback: as a client
        ' script block (before the page's startup scripts) or as a startup script.
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal bClientBlock As Boolean)
            Dim key As String = Guid.NewGuid().ToString()
            If bClientBlock Then
                ScriptManager.RegisterClientScriptBlock(page, page.GetType(), key, script, True)
            Else
                ScriptManager.RegisterStartupScript(page, page.GetType(), key, script, True)
            End If
        End Sub
    End Class
End Namespace
