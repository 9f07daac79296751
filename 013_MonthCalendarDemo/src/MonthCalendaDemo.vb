' Each calendar date change reloads the grid with Orders dated on or after the first selected day.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data

Public Class MonthCalendaDemo

    Private Sub MonthCalendar1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        Dim conn As New SqlConnection
        Dim strCommand As String

        conn.ConnectionString = My.Settings.ConnectionString

        strCommand = "SELECT *  FROM Orders WHERE OrderDate>=@OrderDate"
        Dim da As New SqlDataAdapter(strCommand, conn)
        ' Date drops the time part, so the whole start day is included.
        da.SelectCommand.Parameters.Add("@OrderDate", SqlDbType.DateTime).Value = MonthCalendar1.SelectionStart.Date
        Dim dt As New DataTable

        ' Fill opens and closes the closed connection itself.
        da.Fill(dt)
        DataGridView1.DataSource = dt
    End Sub
End Class
