Option Strict Off
Option Explicit On


Imports System.Math
Imports System.Data.SqlClient

Module basSQLProcedures


    'DESCRIPTION:
    '-----------------------------------------------------------------------------------------------------------
    'This Module is allocated for Handling SQL Procedures across the application.

    '2014-03-09
    'Create connection within EACH function, and destroy the connection before quitting the SQL Select or SQl Execute function; we do not allow a global connection to persist

    '2016-07-17
    'Return a dttable in memory, rather than return a SqlDataReader
    'SqlDataReaders were causing issues when trying to populate ListView
    Public Function SQLSelectDT(ByVal SQL As String, ByVal ObjectName As String, ByVal ProcedureName As String) As DataTable

        ' Returns Nothing when no connection string is set or the query fails. A query with no
        ' rows gives an empty table instead, so callers must check for Nothing before reading
        ' Rows.
        Dim dt As New DataTable

        If basConstants.gszConnectionstring Is Nothing Then

            SQLSelectDT = Nothing

        Else

            Using cn As SqlConnection = New SqlConnection(basConstants.gszConnectionstring)
                Try
                    cn.Open()
                    'Instantiate SqlDataAdapter object passing the select statement and connection object to the constructor.
                    Dim cmdSQL = New SqlCommand(SQL, cn)
                    Dim da As New SqlDataAdapter
                    da.SelectCommand = cmdSQL

                    ' Fill reads every row into memory before the connection closes, so the table
                    ' stays usable after the Using block ends.
                    da.Fill(dt)
                    cmdSQL.Dispose()
                    da.Dispose()

                    SQLSelectDT = dt

                Catch ex As Exception
                    ' The dialog is modal, so the function returns only after the user dismisses
                    ' it. ex.ToString includes the stack trace, and the SQL text is shown
                    ' alongside it.
                    DisplayError(gszConnectionstring, ObjectName, ProcedureName, ex.ToString, SQL)
                    SQLSelectDT = Nothing
                Finally
                    cn.Close()
                    cn.Dispose()
                End Try
            End Using

        End If

        Return SQLSelectDT

    End Function


    '2016-02-16
    'This function needs to be discontinued, and SqlExecute should be used instead.
    Public Function SQLSelectDR(ByVal SQL As String, ByVal ObjectName As String, ByVal ProcedureName As String) As SqlDataReader

        If basConstants.gszConnectionstring Is Nothing Then

            SQLSelectDR = Nothing

        Else

            ' The connection stays open for the returned reader, and closing the reader closes it.
            Dim cn As SqlConnection = New SqlConnection(basConstants.gszConnectionstring)
            ' Open sits outside the Try, so a failure to connect reaches the caller as an
            ' exception instead of showing the dialog.
            cn.Open()
            Try
                Dim cmdSQL = New SqlCommand(SQL, cn)
                SQLSelectDR = cmdSQL.ExecuteReader(CommandBehavior.CloseConnection)
            Catch ex As Exception
                DisplayError(ex, "Loc1", SQL)
                SQLSelectDR = Nothing
                cn.Close()
                cn.Dispose()
            End Try

        End If

    End Function
    Public Function SQLExecute(ByVal sql As String) As Integer

        ' There is no check for an unset connection string here. Open then throws, and the Catch
        ' returns -1.
        Using cn As New SqlConnection(basConstants.gszConnectionstring)
            Try
                cn.Open()

                Dim cmd = New SqlCommand(sql, cn)
                ' ExecuteNonQuery also returns -1 for statements other than INSERT, UPDATE and
                ' DELETE, so -1 alone does not mean the command failed.
                SQLExecute = cmd.ExecuteNonQuery()

                cmd.Dispose()

            Catch ex As Exception
                SQLExecute = -1
                DisplayError(ex, "SQLExecute", sql)
            Finally
                cn.Close()
                cn.Dispose()
            End Try
        End Using

    End Function
End Module
