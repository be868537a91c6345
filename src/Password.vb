Namespace Passwordstate
    ''' <summary>
    ''' Reads password rows through the DBConnection connection string, opening and closing a
    ''' connection for each call.
    ''' </summary>
    Public Class Password

        ''' <summary>
        ''' Title, UserName and Description of the password Params(1) in the password list Params(0).
        ''' </summary>
        Public Shared Function QueryPassword(ByVal Params() As String) As DataTable
            Dim dt As New DataTable

            Using Connection As New SqlConnection(WebConfigurationManager.ConnectionStrings("DBConnection").ConnectionString)
                Using Command As New SqlCommand("SELECT Title, UserName, Description FROM Passwords WHERE PasswordListID = @PasswordListID AND PasswordID = @PasswordID", Connection)
                    ' Params needs at least two elements, list first and password second; a
                    ' shorter array throws IndexOutOfRangeException before any query runs.
                    Command.Parameters.AddWithValue("@PasswordListID", Params(0))
                    Command.Parameters.AddWithValue("@PasswordID", Params(1))
                    Using Adapter As New SqlDataAdapter(Command)
                        ' Fill opens the closed connection itself and closes it again, and a list
                        ' and password pair with no match leaves dt without rows.
                        Adapter.Fill(dt)
                    End Using
                End Using
            End Using

            Return dt
        End Function

    End Class
End Namespace
