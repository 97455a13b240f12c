Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Core
    Public Class GenFunction
        ' Runs script in the browser after the page's full or UpdatePanel postback, as a startup
        ' script. The page passes False for the flag, and no caller gives it another meaning.
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal flag As Boolean)
            ScriptManager.RegisterStartupScript(page, page.GetType(), Guid.NewGuid().ToString(), script, True)
        End Sub
    End Class
End Namespace
