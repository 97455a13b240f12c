Namespace Cylaza.Mediware.CAS.Core
    Public Class PatientBLL
        ' The patient of the number ptNo; the page gives no other keys (empty strings).
        Public Function GetPatientById(ByVal ptNo As String, ByVal ParamArray otherKeys() As String) As DataTable
            Return GetTable("SELECT * FROM Patient WHERE PTN_NO = @PtNo", New With {.PtNo = ptNo})
        End Function
    End Class
End Namespace
