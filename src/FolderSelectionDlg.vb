' Lets the user pick a folder path, typed or chosen in a FolderBrowserDialog, and writes it into
' GetNewCodes.ListBox1. Each accepted pick sets GetNewCodes.configChanged. SetMode sets mode and
' then shows the form. In mode 2 the path is always appended. In any other mode it replaces the
' selected row, or is appended when nothing is selected. Each append also adds an empty row to
' ListBox2, so both lists grow together. PopulateTreeView separately fills a tree of files and
' subfolders from a directory.
Imports System.IO

Public Class FolderSelectionDlg
    ''' <summary>
    ''' Set through SetMode; it stays 0 if the form is shown some other way.
    ''' </summary>
    Private mode As Integer

    Public Sub SetMode(ByVal modeParam As Integer)
        mode = modeParam
        ' mode is assigned before Show, so Load and every handler already see it.
        Me.Show()
    End Sub

    Private Sub FolderSelectionDlg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Prefills the box with the selected row's path; with no selection the box keeps its
        ' current text.
        If GetNewCodes.ListBox1.SelectedIndex > -1 Then
            FolderTBx.Text = GetNewCodes.ListBox1.Items(GetNewCodes.ListBox1.SelectedIndex)
        End If

    End Sub
    ''' <summary>
    ''' Adds one node per file, then one per subfolder, and recurses into each subfolder; every
    ''' node's Tag holds its full path.
    ''' </summary>
    Private Sub PopulateTreeView(ByVal dir As String,
        ByVal parentNode As TreeNode)

        ' Get all of the files.
        Dim subdirPath As String = String.Empty
        ' Only UnauthorizedAccessException is caught. Nodes already added at that level stay, and
        ' an "Access Denied" child is appended after them.
        Try
            Dim files As String() = Directory.GetFiles(dir)
            If files.Length <> 0 Then
                ' Add each of the files.
                Dim fileNd As TreeNode = Nothing
                For Each file As String In files

                    ' Add a node.
                    fileNd = parentNode.Nodes.Add(
                        Path.GetFileName(file))
                    fileNd.Tag = file
                Next file
            End If

            ' Get all of the subfolders.
            Dim subdirs As String() = Directory.GetDirectories _
                (dir)
            If subdirs.Length <> 0 Then
                ' Recursively add each of the subfolders.
                Dim subdirNd As TreeNode = Nothing
                Dim folderName As String = String.Empty
                For Each subdirPath In subdirs
                    ' Add a node.
                    folderName = Path.GetFileName(subdirPath)
                    subdirNd = parentNode.Nodes.Add(folderName)
                    subdirNd.Tag = subdirPath

                    ' Recursive call.
                    PopulateTreeView(subdirPath, subdirNd)
                Next subdirPath
            End If


        Catch ex As UnauthorizedAccessException

            ' Add an "Access Denied" message.
            parentNode.Nodes.Add("Access Denied")
        End Try

    End Sub 'PopulateTreeView

    Private Sub SearchBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchBtn.Click
        Dim brwsdlg As New FolderBrowserDialog
        Try
            brwsdlg.ShowNewFolderButton = True
            ' With no selection the index is -1 and reading Items throws; the empty Catch lets the
            ' browser open at its default path instead.
            brwsdlg.SelectedPath = GetNewCodes.ListBox1.Items(GetNewCodes.ListBox1.SelectedIndex)
        Catch ex As Exception
        End Try
        ' Cancelling the browser changes nothing and leaves this form open.
        If brwsdlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            FolderTBx.Text = brwsdlg.SelectedPath
            If mode = 2 Then
                GetNewCodes.ListBox1.Items.Add(FolderTBx.Text)
                GetNewCodes.ListBox2.Items.Add("")
            Else
                ' Replacing a row keeps the row count, so ListBox2 is left alone; for example,
                ' with row 1 selected only ListBox1 row 1 changes.
                If GetNewCodes.ListBox1.SelectedIndex >= 0 Then
                    GetNewCodes.ListBox1.Items(GetNewCodes.ListBox1.SelectedIndex) = FolderTBx.Text
                Else
                    GetNewCodes.ListBox1.Items.Add(FolderTBx.Text)
                    GetNewCodes.ListBox2.Items.Add("")
                End If
            End If
            GetNewCodes.configChanged = True
            Me.Close()
        End If
    End Sub

    Private Sub AcceptBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcceptBtn.Click
        AcceptBtnSub()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Shared by the Accept button and the Enter key, it writes the text exactly as typed.
    ''' </summary>
    Private Sub AcceptBtnSub()
        If mode = 2 Then
            GetNewCodes.ListBox1.Items.Add(FolderTBx.Text)
            GetNewCodes.ListBox2.Items.Add("")
        Else
            If GetNewCodes.ListBox1.SelectedIndex >= 0 Then
                GetNewCodes.ListBox1.Items(GetNewCodes.ListBox1.SelectedIndex) = FolderTBx.Text
            Else
                GetNewCodes.ListBox1.Items.Add(FolderTBx.Text)
                GetNewCodes.ListBox2.Items.Add("")
            End If
        End If
        GetNewCodes.configChanged = True
    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub

    Private Sub FolderTBx_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FolderTBx.KeyUp
        ' Enter accepts like the button; Escape closes without touching the lists.
        If e.KeyCode = Keys.Enter Then
            AcceptBtnSub()
            Me.Close()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

End Class
