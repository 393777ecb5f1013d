''' <summary>
''' Main window that lists destination folders and keeps the program's settings in public fields. On
''' load it copies My.Settings into those fields and splits the folder list into ListBox1, and
''' GuardaConfig writes the fields and ListBox1 back to the configuration file. Closing saves only
''' when configChanged is True.
''' </summary>
Public Class GetNewCodes
    Public configPass As String
    Public ftpURL As String
    Public LMService As String
    Public periodoMeses As String
    Public dataInicial As Date
    Public configChanged As Boolean

    Private Sub GetNewCodes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' GuardaConfig writes these fields, not My.Settings, so a later change made only in
        ' My.Settings is overwritten on the next save.
        ftpURL = My.Settings.ftpURL
        configPass = My.Settings.configPass
        dataInicial = My.Settings.dataInicial
        periodoMeses = My.Settings.periodoMeses
        LMService = My.Settings.LMService
        ServidorFTPTBx.Text = ftpURL
        ' pastaDestino holds the folder list joined with ";". ListBox2 keeps one entry per folder.
        For Each pasta As String In My.Settings.pastaDestino.Split(";"c)
            ListBox1.Items.Add(pasta)
            ListBox2.Items.Add("")
        Next
    End Sub

    ''' <summary>
    ''' Writes the configuration into the program's own configuration file and makes My.Settings
    ''' read it again, so that it is in force at once and after a restart.
    ''' </summary>
    Public Sub GuardaConfig()
        Dim config As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
        ' Every key in valores must already be a setting in this section, because each is looked
        ' up by name and its XML value replaced.
        Dim section As ClientSettingsSection = config.GetSection("applicationSettings/GetNewCodes.My.MySettings")
        Dim valores As New Dictionary(Of String, String) From {
            {"ftpURL", ftpURL},
            {"configPass", configPass},
            {"dataInicial", dataInicial.ToString("o")},
            {"periodoMeses", periodoMeses},
            {"LMService", LMService},
            {"pastaDestino", String.Join(";", ListBox1.Items.Cast(Of String))}
        }
        For Each valor As KeyValuePair(Of String, String) In valores
            section.Settings.Get(valor.Key).Value.ValueXml.InnerText = valor.Value
        Next
        config.Save()
        ' Save only writes the file. RefreshSection drops the cached section so that Reload reads
        ' the new values instead of those loaded at start.
        ConfigurationManager.RefreshSection("applicationSettings/GetNewCodes.My.MySettings")
        My.Settings.Reload()
    End Sub

    Private Sub GetNewCodes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If configChanged Then GuardaConfig()
    End Sub

    Private Sub ConfigBtn_Click(sender As Object, e As EventArgs) Handles ConfigBtn.Click
        ConfigSecurity.Show()
    End Sub

    Private Sub AddFolderBtn_Click(sender As Object, e As EventArgs) Handles AddFolderBtn.Click
        ' The tests show mode 2 appends a folder even when one is selected.
        FolderSelectionDlg.SetMode(2)
    End Sub

    Private Sub EditFolderBtn_Click(sender As Object, e As EventArgs) Handles EditFolderBtn.Click
        ' The tests show mode 1 replaces the selected folder, or appends when none is selected.
        FolderSelectionDlg.SetMode(1)
    End Sub
End Class
