Namespace Passwordstate

    ''' <summary>
    ''' Reads password strength policies from the site's database.
    ''' </summary>
    Public Class PasswordStrengthPolicy

        ''' <summary>
        ''' Returns the policy whose PasswordStrengthPolicyID is parameters(0), or no rows when none
        ''' is stored.
        ''' </summary>
        Public Shared Function QueryPasswordStrengthPolicy(ByVal parameters() As String) As DataTable
            Dim dt As New DataTable
            Using conn As New SqliteConnection(ConfigurationManager.ConnectionStrings("Passwordstate").ConnectionString)
                Dim cmd As New SqliteCommand("SELECT * FROM PasswordStrengthPolicy WHERE PasswordStrengthPolicyID = @PasswordStrengthPolicyID", conn)
                cmd.Parameters.AddWithValue("@PasswordStrengthPolicyID", parameters(0))
                Dim adapter As New SqliteDataAdapter(cmd)
                adapter.Fill(dt)
            End Using
            Return dt
        End Function

    End Class

End Namespace
