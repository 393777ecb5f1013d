' Loads the saved FTP URL, service name, start date and period into the form when it opens. On
' save, it copies them into GetNewCodes' fields and its server box, calls GuardaConfig, and
' closes. A separate button blanks the stored password and only marks the configuration as
' changed.
Imports System.Windows.Forms

Public Class FTPServerURL
    Private Sub FTPServerURL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UrlTBx.Text = My.Settings.ftpURL
        LMServiceTBx.Text = My.Settings.LMService
        DataIniDateTimePicker.Value = My.Settings.dataInicial
        ' periodoMeses is stored as text, so it is converted to an integer for the numeric
        ' control.
        PeriodoNumUpDown.Value = Convert.ToInt32(My.Settings.periodoMeses)
    End Sub

    Private Sub SaveURLBtn_Click(sender As Object, e As EventArgs) Handles SaveURLBtn.Click
        GetNewCodes.ftpURL = UrlTBx.Text
        ' An empty box keeps the previously stored password hash; blanking it is ApagarButton's
        ' job.
        If Not senhaTextBox.Text.Equals("") Then GetNewCodes.configPass = ConfigSecurity.passwordEncryptSHA(senhaTextBox.Text)
        GetNewCodes.dataInicial = DataIniDateTimePicker.Value
        GetNewCodes.periodoMeses = PeriodoNumUpDown.Value.ToString
        GetNewCodes.LMService = LMServiceTBx.Text
        GetNewCodes.ServidorFTPTBx.Text = UrlTBx.Text
        GetNewCodes.ftpURL = UrlTBx.Text
        ' GuardaConfig runs only after every field above is assigned, so it sees the new values.
        GetNewCodes.GuardaConfig()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Leaves the form open and only flags the change, so the blank password is written whenever
    ''' the configuration is next saved.
    ''' </summary>
    Private Sub ApagarButton_Click(sender As Object, e As EventArgs) Handles ApagarButton.Click
        GetNewCodes.configPass = ""
        GetNewCodes.configChanged = True
    End Sub
End Class
