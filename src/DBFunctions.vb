Imports MySql.Data.MySqlClient

'Database access of the company database that the host hands in: dsnCompType names its kind,
'dsnCompStr is its connection string. The only kind served is a MySQL-family server.
Public Module DBFunctions
    Public dsnCompType As String = "MySQL"
    Public dsnCompStr As String = ""

    'Runs a select and returns its rows.
    Public Function getdata(ByVal DsnType As String, ByVal DsnStr As String, ByVal mQuery As String) As DataTable
        Dim dt As New DataTable
        Using conn As New MySqlConnection(DsnStr)
            Using da As New MySqlDataAdapter(mQuery, conn)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    'Runs an insert, update or delete with the values of its parameters;
    'returns "" when it went through, else the error message.
    Public Function exec_sql(ByVal DsnType As String, ByVal DsnStr As String, ByVal mQuery As String, ParamArray mParams() As MySqlParameter) As String
        Try
            Using conn As New MySqlConnection(DsnStr)
                conn.Open()
                Using cmd As New MySqlCommand(mQuery, conn)
                    cmd.Parameters.AddRange(mParams)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    'Whether table mTable has a row that meets the condition mCond.
    Public Function check_tranexist(ByVal DsnType As String, ByVal DsnStr As String, ByVal mTable As String, ByVal mCond As String) As Boolean
        Return getdata(DsnType, DsnStr, "select 1 from " + mTable + " where " + mCond + " limit 1").Rows.Count > 0
    End Function
End Module
