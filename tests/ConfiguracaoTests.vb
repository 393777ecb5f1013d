''' <summary>
''' Drives the main window and its settings dialogs through button clicks to check the password
''' gate, saving and persistence. A password is planted by setting configPass to its hash and
''' calling GuardaConfig, just as the program stores it. Each test starts from the configuration
''' file that FormTestBase copies in.
''' </summary>
Public Class ConfiguracaoTests
    Inherits FormTestBase

    Private Shared Function Hash(senha As String) As String
        ' The stored password is this hash, so assertions compare hashes and never the typed text.
        Return Forms.ConfigSecurity.passwordEncryptSHA(senha)
    End Function

    Private Shared Sub GuardaSenha(main As Global.GetNewCodes.GetNewCodes, senha As String)
        main.configPass = Hash(senha)
        main.GuardaConfig()
    End Sub

    ''' <summary>The settings dialog is open and the password gate is not.</summary>
    Private Shared Function SoDefinicoesAbertas() As Boolean
        Return Aberto(Of FTPServerURL)() AndAlso Not Aberto(Of ConfigSecurity)()
    End Function

    <Fact>
    Public Sub ConfigurarWithoutPasswordOpensSettingsStraightAway()
        Dim main = Arranque()
        main.ConfigBtn.PerformClick()
        ' The copied configuration holds no password, so the gate is skipped.
        Assert.True(SoDefinicoesAbertas())
    End Sub

    <Fact>
    Public Sub PasswordGateOpensSettingsOnlyForTheRightPassword()
        Dim main = Arranque()
        GuardaSenha(main, "segredo")
        main.ConfigBtn.PerformClick()
        Dim gate = Forms.ConfigSecurity
        ' Both an empty and a wrong password must leave the gate open and the settings closed.
        For Each errada In {"", "errada"}
            gate.SenhaTextBox.Text = errada
            gate.EntrarButton.PerformClick()
            Assert.True(Aberto(Of ConfigSecurity)())
            Assert.False(Aberto(Of FTPServerURL)())
        Next
        gate.SenhaTextBox.Text = "segredo"
        gate.EntrarButton.PerformClick()
        Assert.True(SoDefinicoesAbertas())
    End Sub

    <Fact>
    Public Sub GuardarPutsSettingsInForceAndKeepsPasswordWhenFieldIsEmpty()
        Dim main = Arranque()
        GuardaSenha(main, "velha")
        Dim dlg = Forms.FTPServerURL
        dlg.Show()
        dlg.UrlTBx.Text = "ftp://novo.example"
        dlg.LMServiceTBx.Text = "OutroLMService"
        dlg.PeriodoNumUpDown.Value = 6
        dlg.DataIniDateTimePicker.Value = New Date(2021, 5, 3, 10, 20, 30)
        dlg.SaveURLBtn.PerformClick()

        Assert.Equal("ftp://novo.example", Settings.ftpURL)
        Assert.Equal("ftp://novo.example", main.ServidorFTPTBx.Text)
        ' The password field was left empty, so the earlier hash stays.
        Assert.Equal(Hash("velha"), Settings.configPass)
        ' Reopening through Forms shows the dialog filled from the saved settings, which proves
        ' the save took effect without a restart.
        dlg = Forms.FTPServerURL
        dlg.Show()
        Assert.Equal("ftp://novo.example", dlg.UrlTBx.Text)
        Assert.Equal("OutroLMService", dlg.LMServiceTBx.Text)
        ' NumericUpDown.Value is a Decimal, hence 6D.
        Assert.Equal(6D, dlg.PeriodoNumUpDown.Value)
        Assert.Equal(New Date(2021, 5, 3, 10, 20, 30), dlg.DataIniDateTimePicker.Value)

        ' A typed password replaces the stored hash.
        dlg.senhaTextBox.Text = "nova"
        dlg.SaveURLBtn.PerformClick()
        Assert.Equal(Hash("nova"), Settings.configPass)
    End Sub

    <Fact>
    Public Sub ApagarClearsPasswordWhenMainWindowCloses()
        Dim main = Arranque()
        GuardaSenha(main, "segredo")
        Forms.FTPServerURL.Show()
        Forms.FTPServerURL.ApagarButton.PerformClick()
        ' The cleared password reaches the file only through the save made when the main window
        ' closes.
        main.Close()

        Arranque().ConfigBtn.PerformClick()
        Assert.True(SoDefinicoesAbertas())
    End Sub

    <Fact>
    Public Sub SavedValuesAreWhatTheNextStartReads()
        Dim main = Arranque()
        Dim dlg = Forms.FTPServerURL
        dlg.Show()
        dlg.UrlTBx.Text = "ftp://persistido.example"
        dlg.SaveURLBtn.PerformClick()
        main.Close()

        ' Reads the file itself, so the check does not depend on the cached My.Settings.
        Dim ficheiro = XDocument.Load(ConfigFile)
        Assert.Contains(ficheiro.Descendants("setting"),
                        Function(s) s.@name = "ftpURL" AndAlso s.<value>.Value = "ftp://persistido.example")
        ' After Close, Forms hands out a new main window, which loads from disk.
        Assert.Equal("ftp://persistido.example", Arranque().ServidorFTPTBx.Text)
    End Sub
End Class
