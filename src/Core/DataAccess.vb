Imports System.Configuration
Imports MySqlConnector

Namespace Cylaza.Mediware.CAS.Core
    ' Runs the EMR's queries on the database of the "EMR" connection string. Each property of
    ' values goes in as the parameter of its name; an empty string goes in as NULL.
    Friend Module DataAccess
        Friend Function GetTable(ByVal sql As String, ByVal values As Object) As DataTable
            Dim dt As New DataTable
            Using cn As MySqlConnection = Connect(), da As New MySqlDataAdapter(MakeCommand(cn, sql, values))
                da.Fill(dt)
            End Using
            Return dt
        End Function

        Friend Function Execute(ByVal sql As String, ByVal values As Object) As Integer
            Using cn As MySqlConnection = Connect()
                cn.Open()
                Return MakeCommand(cn, sql, values).ExecuteNonQuery()
            End Using
        End Function

        Private Function Connect() As MySqlConnection
            Return New MySqlConnection(ConfigurationManager.ConnectionStrings("EMR").ConnectionString)
        End Function

        Private Function MakeCommand(ByVal cn As MySqlConnection, ByVal sql As String, ByVal values As Object) As MySqlCommand
            Dim cmd As New MySqlCommand(sql, cn)
            For Each prop In values.GetType().GetProperties()
                Dim value As Object = prop.GetValue(values, Nothing)
                cmd.Parameters.AddWithValue("@" & prop.Name, If(value Is Nothing OrElse value.Equals(""), DBNull.Value, value))
            Next
            Return cmd
        End Function
    End Module
End Namespace
