Imports System.Configuration
Imports MySqlConnector

Namespace Cylaza.Sysatro.CAS.Domain

    Public Class CssdBLL

        Public Function GetEoREcord(ByVal hoCode As String) As DataTable
            Dim table As New DataTable
            Using connection As New MySqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
                ' Rows come back in ascending EODATE order, earliest first; the HoCode value is
                ' sent as a bound parameter rather than spliced into the SQL text.
                Dim command As New MySqlCommand("SELECT USNAME, CEN_CODE, EODATE FROM EO_RECORD WHERE HO_CODE = @HoCode ORDER BY EODATE", connection)
                command.Parameters.AddWithValue("@HoCode", hoCode)
                Dim adapter As New MySqlDataAdapter(command)
                ' Fill opens and closes the connection itself, and a code with no matching rows
                ' yields a table with columns but no rows.
                adapter.Fill(table)
            End Using
            Return table
        End Function

    End Class

End Namespace
