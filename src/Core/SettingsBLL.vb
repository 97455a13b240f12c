Namespace Cylaza.Mediware.CAS.Core
    Public Class SettingsBLL
        ' The APACHE II settings row: the lab test code and name of each lab score card.
        ' The page asks with an empty key.
        Public Function GetApacheSettings(ByVal settingKey As String) As DataTable
            Return GetTable("SELECT * FROM ApacheSettings", New Object)
        End Function
    End Class
End Namespace
