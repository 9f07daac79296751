' Browses a local SQL Server through three handlers that each query via GetDataTable. The button
' adds one tree node per database. Selecting a node lists that database's user tables with their
' creation dates. Double-clicking a listed table opens a new window with a grid of its rows. The
' double-click reads the tree's selected node and the first selected list item, so a database must
' be chosen first.
Imports System.Data.SqlClient
Public Class DataBrowseDemo
#Region "获取连接"
    Private Function GetDataTable(ByVal DataBaseName As String, ByVal SqlStr As String) As DataTable
        Dim conn As New SqlConnection()
        Dim builder As New SqlConnectionStringBuilder()
        builder.UserID = My.Settings.UserName
        builder.Password = My.Settings.Password
        ' "." targets the default instance on this machine, and the database comes from the
        ' caller.
        builder.DataSource = "."
        builder.InitialCatalog = DataBaseName
        conn.ConnectionString = builder.ConnectionString
        Dim sqlda As New SqlDataAdapter(SqlStr, conn)
        Dim dt As New DataTable
        ' Fill opens the closed connection itself and closes it again afterwards, so no explicit
        ' Open is needed.
        sqlda.Fill(dt)
        Return dt
    End Function

#End Region
    ''' <summary>
    ''' 初始化，设置树，并且设置列表视图
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DataBrowseDemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TreeView1.ImageList = ImageList1
        ListView1.SmallImageList = ImageList1

        ListView1.Columns.Add("Table Name", 120, HorizontalAlignment.Right)
        ListView1.Columns.Add("Date", 200, HorizontalAlignment.Right)
        ListView1.FullRowSelect = True '设置整行选择
        ListView1.View = View.Details
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim DBDataTable As DataTable = GetDataTable("master", "SELECT Name FROM sysdatabases")
        For i As Integer = 0 To DBDataTable.Rows.Count - 1
            Dim Node As TreeNode = TreeView1.Nodes.Add(DBDataTable.Rows(i)("Name")) '添加数据库的节点
            ' Setting both indexes to 4 keeps the database icon the same whether or not the node
            ' is selected.
            Node.SelectedImageIndex = 4
            Node.ImageIndex = 4
        Next
    End Sub
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim DatabaseName As String = e.Node.Text
        ' TYPE='U' keeps only user tables, so views and system objects are not listed.
        Dim str As String = "SELECT NAME,CRDATE FROM SYSOBJECTS WHERE TYPE='U'" '获取表信息的SQL语句
        Dim dt As DataTable = GetDataTable(DatabaseName, str)
        ' Clearing first makes the list show only the newly selected database's tables.
        ListView1.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim TableName As String = CStr(dt.Rows(i)("NAME"))
            Dim TableCreateDate As String = CStr(dt.Rows(i)("CRDATE"))
            Dim item As New ListViewItem(TableName)
            item.SubItems.Add(TableCreateDate)
            item.ImageIndex = 1
            ListView1.Items.Add(item)
        Next
    End Sub
    Private Sub ListView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Dim DataBaseName As String = TreeView1.SelectedNode.Text '获得当前选中数据库
        Dim TableName As String = ListView1.SelectedItems(0).Text ' 获得当前选择数据库表
        ' Doubling embedded quotes keeps the name one delimited identifier, for example a"b
        ' becomes "a""b".
        Dim SqlStr As String = String.Format("SELECT * FROM ""{0}""", TableName.Replace("""", """"""))
        Dim dt As DataTable = GetDataTable(DataBaseName, SqlStr)
        Dim frmBrowseData As New Form()
        frmBrowseData.Text = String.Format("Database {0} : {1}", DataBaseName, TableName)
        Dim dgv As New DataGridView()
        dgv.Dock = DockStyle.Fill
        dgv.DataSource = dt
        frmBrowseData.Controls.Add(dgv)
        ' Show is modeless, so several table windows can stay open at once.
        frmBrowseData.Show()
    End Sub
End Class
