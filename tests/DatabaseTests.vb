''' <summary>Starts the SQL Server stand-in once for the database tests, unless one runs already.</summary>
Public Class SqlServerFixture
    ''' <summary>
    ''' As an IClassFixture, this is created once and shared by every test in DatabaseTests.
    ''' </summary>
    Public Sub New()
        Try
            SqlServer.SqlServer.Start(Path.Combine(Root, "stubs", "SqlServer", "data"))
        Catch ex As Net.Sockets.SocketException
            ' A stand-in started by a program's start listens already.
        End Try
    End Sub
End Class

''' <summary>013 and 018 against the SQL Server stand-in and its data files.</summary>
Public Class DatabaseTests
    Implements IClassFixture(Of SqlServerFixture)

    ''' <summary>
    ''' Returns the column's values as boxed objects, so the checks compare types as well as values:
    ''' Integer 4 differs from Decimal 4.
    ''' </summary>
    Private Shared Function Column(ByVal table As DataTable, ByVal name As String) As Object()
        Return table.Rows.Cast(Of DataRow)().Select(Function(r) r(name)).ToArray()
    End Function

    <Fact> Sub MonthCalendarDemo_ShowsTheOrdersFromThePickedDateOn()
        Using form As New MonthCalendarDemo.MonthCalendaDemo
            form.Show()
            ' The calendar's date-changed event makes the form refill the grid. Picking 8 December
            ' gives orders 4 to 6, with the first one not yet shipped.
            form.MonthCalendar1.SetDate(New Date(2026, 12, 8))
            Dim orders = CType(form.DataGridView1.DataSource, DataTable)
            Assert.Equal(New Object() {4, 5, 6}, Column(orders, "OrderID"))
            Assert.Equal(New Object() {5.2D, 31.05D, 14.9D}, Column(orders, "Freight"))
            Assert.Equal(New Date(2026, 12, 15, 9, 0, 0), orders.Rows(1)("OrderDate"))
            Assert.Equal(DBNull.Value, orders.Rows(0)("ShippedDate"))

            ' An earlier date widens the result to orders 2 to 6, which shows that orders from the
            ' picked date onward are included.
            form.MonthCalendar1.SetDate(New Date(2026, 12, 1))
            Assert.Equal(New Object() {2, 3, 4, 5, 6}, Column(CType(form.DataGridView1.DataSource, DataTable), "OrderID"))
        End Using
    End Sub

    <Fact> Sub DataBrowseDemo_ListsDatabasesTablesAndRows()
        Using form As New DataBrowseDemo.DataBrowseDemo
            form.Show()
            form.Button1.PerformClick()
            ' Button1 adds one tree node per database, in the order shown.
            Assert.Equal({"Library", "master", "Northwind"}, form.TreeView1.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))

            form.TreeView1.SelectedNode = form.TreeView1.Nodes(2)
            Assert.Equal({"Orders", "Customers", "Employees"}, form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
            Assert.Equal(CStr(New Date(2006, 5, 3)), form.ListView1.Items(2).SubItems(1).Text)

            form.ListView1.Items(1).Selected = True
            ' The protected OnDoubleClick is reached through Raise. The double-click must open a
            ' separate form titled after the database and the selected table.
            Raise(form.ListView1, "OnDoubleClick", EventArgs.Empty)
            Dim browse = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Text = "Database Northwind : Customers")
            Dim customers = CType(browse.Controls.OfType(Of DataGridView)().Single().DataSource, DataTable)
            Assert.Equal(New Object() {"HOASE", "MEKON", "PHUOC", "TANDA"}, Column(customers, "CustomerID"))
            browse.Close()

            ' Selecting a different database must replace the table list rather than add to it.
            form.TreeView1.SelectedNode = form.TreeView1.Nodes(0)
            Assert.Equal({"Books", "Loans"}, form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        End Using
    End Sub
End Class
