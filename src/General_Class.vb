''' <summary>
''' Data helpers of the program: every window reads and writes the company database through these,
''' on the connection of My.Settings.ConnectionString. They report failure by their result (0, "",
''' Nothing or False) rather than by throwing.
''' </summary>
Public Module General_Class
    Private Con As SqlConnection
    Private ConString As String

    ''' <summary>The open connection of My.Settings.ConnectionString; a changed string opens a new one.</summary>
    Public Function Con_Open() As SqlConnection
        If Con Is Nothing OrElse ConString <> My.Settings.ConnectionString Then
            ConClosed()
            ConString = My.Settings.ConnectionString
            Con = New SqlConnection(ConString)
        End If
        If Con.State <> ConnectionState.Open Then Con.Open()
        Return Con
    End Function

    Public Sub ConClosed()
        If Con Is Nothing Then Exit Sub
        Con.Dispose()
        Con = Nothing
    End Sub

    ''' <summary>True when the connection of My.Settings.ConnectionString opens.</summary>
    Public Function ConStatus() As Boolean
        Try
            Con_Open()
            Return True
        Catch ex As Exception
            ConClosed()
            Return False
        End Try
    End Function

    ''' <summary>The first column of the first row, or Nothing when there is no row, it is NULL or the query fails.</summary>
    Private Function Scalar(ByVal SSQL As String) As Object
        Try
            Using Cmd As New SqlCommand(SSQL, Con_Open)
                Dim Value As Object = Cmd.ExecuteScalar()
                If IsDBNull(Value) Then Return Nothing
                Return Value
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function SingleInteger(ByVal SSQL As String, Optional ByVal Flag As Boolean = False) As Integer
        Return CInt(Val(Scalar(SSQL)))
    End Function

    Public Function SingleString(ByVal SSQL As String) As String
        Dim Value As Object = Scalar(SSQL)
        Return If(Value Is Nothing, "", Value.ToString)
    End Function

    Public Function SingleDecimal(ByVal SSQL As String) As Decimal
        Return CDec(Val(Scalar(SSQL)))
    End Function

    Public Function SingleDouble(ByVal SSQL As String) As Double
        Return Val(Scalar(SSQL))
    End Function

    ''' <summary>The rows of the query, or Nothing when it fails.</summary>
    Public Function Get_Datatable(ByVal SSQL As String) As DataTable
        Try
            Dim DT As New DataTable
            Using DA As New SqlDataAdapter(SSQL, Con_Open)
                DA.Fill(DT)
            End Using
            Return DT
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>"True" when the query runs, otherwise its error text.</summary>
    Public Function Get_DTError(ByVal SSQL As String) As String
        Try
            Using DA As New SqlDataAdapter(SSQL, Con_Open), DT As New DataTable
                DA.Fill(DT)
            End Using
            Return "True"
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>Runs a command; False when it fails.</summary>
    Public Function Cmd_Execute(ByVal SSQL As String) As Boolean
        Try
            Using Cmd As New SqlCommand(SSQL, Con_Open)
                Cmd.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
