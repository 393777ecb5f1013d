''' <summary>
''' Gates the opening of the FTPServerURL form behind a password. When the stored configPass setting
''' is empty, both loading and clicking open it straight away; otherwise the typed password's SHA-1
''' hex digest must match.
''' </summary>
Public Class ConfigSecurity
    Private Sub EntrarButton_Click(sender As Object, e As EventArgs) Handles EntrarButton.Click

        If (My.Settings.configPass.Equals("")) Then
            FTPServerURL.Show()
            Me.Close()
        Else
            ' On a mismatch nothing happens, so the form stays open for another try.
            If GetNewCodes.configPass.Equals(passwordEncryptSHA(SenhaTextBox.Text)) Then

                FTPServerURL.Show()
                Me.Close()

            End If
        End If


    End Sub

    ''' <summary>
    ''' Each digest byte becomes two lowercase hex digits (10 gives "0a"), so the result is always
    ''' 40 characters.
    ''' </summary>
    Function passwordEncryptSHA(password As String) As String

        Dim SHA As New System.Security.Cryptography.SHA1CryptoServiceProvider()
        Dim bytes = System.Text.ASCIIEncoding.ASCII.GetBytes(password)

        bytes = SHA.ComputeHash(bytes)
        Dim passwordEncriptada = ""

        For Each b As Byte In bytes
            passwordEncriptada += b.ToString("x2")
        Next
        Return passwordEncriptada
    End Function

    ''' <summary>
    ''' Skips the prompt at load when no password is set.
    ''' </summary>
    Private Sub ConfigSecurity_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If (My.Settings.configPass.Equals("")) Then
            FTPServerURL.Show()
            Me.Close()
        End If

    End Sub
End Class
