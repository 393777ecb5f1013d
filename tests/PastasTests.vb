''' <summary>
''' Checks the folder list through FolderSelectionDlg, opened by the main window's Add and Edit
''' buttons. Keys are delivered by calling the text box's protected OnKeyUp through reflection, so
''' the dialog reacts as to a released key. Each test checks that ListBox1 and ListBox2 stay the
''' same length, that configChanged is set only when a folder is accepted, and that the dialog
''' closes.
''' </summary>
Public Class PastasTests
    Inherits FormTestBase

    Private Shared Sub Tecla(dlg As FolderSelectionDlg, tecla As Keys)
        ' OnKeyUp is protected on Control, so it can only be reached by reflection.
        Dim onKeyUp = GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        onKeyUp.Invoke(dlg.FolderTBx, {New KeyEventArgs(tecla)})
    End Sub

    ''' <summary>Opens the folder dialog with one of the main window's buttons and types a folder.</summary>
    Private Shared Function Escreve(botao As Button, pasta As String) As FolderSelectionDlg
        botao.PerformClick()
        Forms.FolderSelectionDlg.FolderTBx.Text = pasta
        Return Forms.FolderSelectionDlg
    End Function

    <Fact>
    Public Sub AddAppendsToBothListsAlsoWithASelection()
        Dim main = Arranque()
        ' A selection must not turn Add into a replacement.
        main.ListBox1.SelectedIndex = 0
        Escreve(main.AddFolderBtn, "/dados/a").AcceptBtn.PerformClick()
        Tecla(Escreve(main.AddFolderBtn, "/dados/b"), Keys.Enter)

        ' The copied configuration holds a single folder, so the list begins with the whole
        ' pastaDestino value.
        Assert.Equal({Settings.pastaDestino, "/dados/a", "/dados/b"}, main.ListBox1.Items.Cast(Of String)())
        Assert.Equal({"", "", ""}, main.ListBox2.Items.Cast(Of String)())
        Assert.True(main.configChanged)
        Assert.False(Aberto(Of FolderSelectionDlg)())
    End Sub

    <Fact>
    Public Sub CancelAndEscapeChangeNothing()
        Dim main = Arranque()
        ' Cancel closes the dialog without touching either list or configChanged.
        Escreve(main.AddFolderBtn, "/dados/a").CancelBtn.PerformClick()
        Tecla(Escreve(main.AddFolderBtn, "/dados/b"), Keys.Escape)

        Assert.Equal({Settings.pastaDestino}, main.ListBox1.Items.Cast(Of String)())
        Assert.Equal(1, main.ListBox2.Items.Count)
        Assert.False(main.configChanged)
        Assert.False(Aberto(Of FolderSelectionDlg)())
    End Sub

    <Fact>
    Public Sub EditReplacesTheSelectedFolderOrAppendsWithoutSelection()
        Dim main = Arranque()
        main.ListBox1.SelectedIndex = 0
        main.EditFolderBtn.PerformClick()
        ' Edit fills the text box with the selected folder.
        Assert.Equal(Settings.pastaDestino, Forms.FolderSelectionDlg.FolderTBx.Text)
        Forms.FolderSelectionDlg.FolderTBx.Text = "/dados/editada"
        Forms.FolderSelectionDlg.AcceptBtn.PerformClick()
        Assert.Equal({"/dados/editada"}, main.ListBox1.Items.Cast(Of String)())
        Assert.Equal(1, main.ListBox2.Items.Count)

        main.ListBox1.SelectedIndex = -1
        main.EditFolderBtn.PerformClick()
        ' With no selection the box starts empty, and accepting appends.
        Assert.Equal("", Forms.FolderSelectionDlg.FolderTBx.Text)
        Forms.FolderSelectionDlg.FolderTBx.Text = "/dados/nova"
        Forms.FolderSelectionDlg.AcceptBtn.PerformClick()
        Assert.Equal({"/dados/editada", "/dados/nova"}, main.ListBox1.Items.Cast(Of String)())
        Assert.Equal({"", ""}, main.ListBox2.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub AddedFoldersAreListedAtTheNextStart()
        Dim main = Arranque()
        Escreve(main.AddFolderBtn, "/dados/a").AcceptBtn.PerformClick()
        main.Close()

        main = Arranque()
        ' The first entry must equal pastaDestino in the copied configuration, and "/dados/a"
        ' comes back only because closing saved the list.
        Assert.Equal({"C:\ProgramData\3D Systems\LicFiles\CimatronE\2025", "/dados/a"}, main.ListBox1.Items.Cast(Of String)())
        Assert.Equal({"", ""}, main.ListBox2.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub BrowseAddsTheChosenFolderAndMarksTheChange()
        Dim main = Arranque()
        ' The trailing "/" is dropped so that the entry matches the path the browser returns.
        Dim pasta = Path.GetTempPath().TrimEnd("/"c)
        ' The first entry is replaced with a folder that exists, so the browser opens on it.
        main.ListBox1.Items(0) = pasta
        main.ListBox1.SelectedIndex = 0
        main.AddFolderBtn.PerformClick()
        ' The folder browser is modal: a timer presses its OK once it is open, on the folder selected above.
        Dim relogio As New Timer With {.Interval = 200}
        AddHandler relogio.Tick, Sub()
                                     relogio.Stop()
                                     ' The browser is the last open form, and pressing its accept
                                     ' button closes it with the folder already selected.
                                     Application.OpenForms.Cast(Of Form)().Last().AcceptButton.PerformClick()
                                 End Sub
        relogio.Start()
        ' This call blocks until the modal browser closes.
        Forms.FolderSelectionDlg.SearchBtn.PerformClick()

        ' The chosen folder is appended after the original entry, so it appears twice.
        Assert.Equal({pasta, pasta}, main.ListBox1.Items.Cast(Of String)())
        Assert.Equal({"", ""}, main.ListBox2.Items.Cast(Of String)())
        Assert.True(main.configChanged)
        Assert.False(Aberto(Of FolderSelectionDlg)())
    End Sub
End Class
