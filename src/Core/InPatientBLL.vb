Namespace Cylaza.Mediware.CAS.Core
    Public Class InPatientBLL
        ' The in-patient visit: its room (RMallSlno) and bed (BedCode).
        Public Function GetInPatientInfo(ByVal ipNo As String) As DataTable
            Return GetTable("SELECT * FROM InPatient WHERE IpNo = @IpNo", New With {.IpNo = ipNo})
        End Function
    End Class
End Namespace
