Public Class TreeForm
    Public FormParent As MainForm
    Dim rootNode As TreeNode
    Public RootFolder As String


    Private Sub tsRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsRefresh.Click
        SearchNow()
    End Sub

    Private Sub TreeForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SearchNow()
    End Sub

    Private Sub SearchNow()
        tv.Nodes.Clear()
        doSearch = New SearchFolderDelegate(AddressOf SearchFolder)
        ' The root joins the tree once the worker has scanned below it.
        rootNode = New TreeNode(RootFolder)

        If Not SearchFolderWorker.IsBusy Then
            SearchFolderWorker.RunWorkerAsync()
        End If
    End Sub

    Dim doSearch As SearchFolderDelegate
    Private Sub SearchFolderWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SearchFolderWorker.DoWork
        ' The scan runs on the worker's thread, below a root that is not in the TreeView yet.
        Dim node As TreeNode = rootNode
        doSearch(node, RootFolder)
        e.Result = node
    End Sub

    Private Sub SearchFolderWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles SearchFolderWorker.RunWorkerCompleted
        tv.Nodes.Add(e.Result)
    End Sub

    Delegate Sub SearchFolderDelegate(ByVal node As TreeNode, ByVal path As String)

    Public Sub SearchFolder(ByVal node As TreeNode, ByVal path As String)
        Dim folders As String()
        ' A folder that may not be read, or is gone by now, is left without subfolders.
        Try
            folders = System.IO.Directory.GetDirectories(path)
        Catch ex As UnauthorizedAccessException
            Return
        Catch ex As System.IO.IOException
            Return
        End Try

        For Each subfolder As String In folders
            Dim name As String
            ' Only the last path part is shown, and any dot suffix is dropped: "a.b" appears as
            ' "a".
            name = System.IO.Path.GetFileNameWithoutExtension(subfolder)

            Dim newnode As TreeNode
            newnode = node.Nodes.Add(name)
            newnode.Tag = subfolder
            newnode.ImageIndex = 0
            newnode.SelectedImageIndex = 1

            ' The title shows each subfolder as it is scanned, so it ends on the last folder
            ' found.
            BeginInvoke(New MethodInvoker(Sub() Me.Text = subfolder))


            ' A folder link is listed but not followed, since it may lead back up the tree.
            If (New System.IO.DirectoryInfo(subfolder).Attributes And System.IO.FileAttributes.ReparsePoint) = 0 Then SearchFolder(newnode, subfolder)
        Next
    End Sub

    Private Sub tv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterSelect
        Me.Text = e.Node.Tag
    End Sub

    Private Sub tsGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsGo.Click

        ' The root node has no Tag, so Go does nothing while it is selected.
        If tv.SelectedNode IsNot Nothing AndAlso tv.SelectedNode.Tag IsNot Nothing Then
            With FormParent
                .LoadFolderAndFiles(tv.SelectedNode.Tag, .ActiveView, MainForm.SortColumn.isName, "*.*")
            End With
        End If

    End Sub
End Class
