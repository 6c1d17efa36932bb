Imports MySql.Data.MySqlClient

''' <summary>
''' The session values that the menu program sets before it opens a form, and the data calls
''' that the forms make against the company database (MySQL or MariaDB).
''' </summary>
Public Module modSession

    Public sComponentPath As String
    Public sMenudesc As String
    Public sCompName As String
    Public sUserId As String
    Public sFormpara As String
    Public sAccess As String
    Public sBranCode As String
    Public dsnCompType As String
    Public dsnCompStr As String

    ' Returns the rows of a query.
    Public Function getdata(ByVal dsnType As String, ByVal dsnStr As String, ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Using da As New MySqlDataAdapter(sql, dsnStr)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ' Runs a statement. Returns "" when it ran, else the error text.
    Public Function exec_sql(ByVal dsnType As String, ByVal dsnStr As String, ByVal sql As String) As String
        Try
            Using cn As New MySqlConnection(dsnStr)
                cn.Open()
                Using cmd As New MySqlCommand(sql, cn)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ' Whether a row of the table meets the condition.
    Public Function check_tranexist(ByVal dsnType As String, ByVal dsnStr As String, ByVal table As String, ByVal condition As String) As Boolean
        Return getdata(dsnType, dsnStr, "select 1 from " & table & " where " & condition & " limit 1").Rows.Count > 0
    End Function

    ' The account lookup: returns the account picked, or the value passed in when none is.
    Public Function HelpShow(ByVal helpId As String, ByVal formName As String, ByVal value As String, _
        ByVal field As String, ByVal branch As String, ByVal condition As String) As String
        Using dlg As New AcctHelp(value)
            dlg.ShowDialog()
            Return dlg.Picked
        End Using
    End Function

End Module
