<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTPServerURL
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.UrlTBx = New System.Windows.Forms.TextBox()
        Me.SaveURLBtn = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PeriodoNumUpDown = New System.Windows.Forms.NumericUpDown()
        Me.DataIniDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.senhaTextBox = New System.Windows.Forms.TextBox()
        Me.ApagarButton = New System.Windows.Forms.Button()
        Me.LMServiceTBx = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PeriodoNumUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UrlTBx
        '
        Me.UrlTBx.Location = New System.Drawing.Point(66, 11)
        Me.UrlTBx.Margin = New System.Windows.Forms.Padding(2)
        Me.UrlTBx.Name = "UrlTBx"
        Me.UrlTBx.Size = New System.Drawing.Size(193, 20)
        Me.UrlTBx.TabIndex = 0
        Me.UrlTBx.Text = "ftp://ftp.example"
        '
        'SaveURLBtn
        '
        Me.SaveURLBtn.Location = New System.Drawing.Point(181, 234)
        Me.SaveURLBtn.Margin = New System.Windows.Forms.Padding(2)
        Me.SaveURLBtn.Name = "SaveURLBtn"
        Me.SaveURLBtn.Size = New System.Drawing.Size(79, 24)
        Me.SaveURLBtn.TabIndex = 1
        Me.SaveURLBtn.Text = "Guardar"
        Me.SaveURLBtn.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Hostname"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PeriodoNumUpDown)
        Me.GroupBox1.Controls.Add(Me.DataIniDateTimePicker)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 74)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(247, 103)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Data de verificação"
        '
        'PeriodoNumUpDown
        '
        Me.PeriodoNumUpDown.Location = New System.Drawing.Point(142, 50)
        Me.PeriodoNumUpDown.Name = "PeriodoNumUpDown"
        Me.PeriodoNumUpDown.Size = New System.Drawing.Size(64, 20)
        Me.PeriodoNumUpDown.TabIndex = 3
        '
        'DataIniDateTimePicker
        '
        Me.DataIniDateTimePicker.Location = New System.Drawing.Point(9, 19)
        Me.DataIniDateTimePicker.Name = "DataIniDateTimePicker"
        Me.DataIniDateTimePicker.Size = New System.Drawing.Size(200, 20)
        Me.DataIniDateTimePicker.TabIndex = 2
        Me.DataIniDateTimePicker.Value = New Date(2020, 1, 1, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Periodicidade (meses)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 192)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Segurança"
        '
        'senhaTextBox
        '
        Me.senhaTextBox.Location = New System.Drawing.Point(72, 189)
        Me.senhaTextBox.Name = "senhaTextBox"
        Me.senhaTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.senhaTextBox.Size = New System.Drawing.Size(75, 20)
        Me.senhaTextBox.TabIndex = 5
        '
        'ApagarButton
        '
        Me.ApagarButton.Location = New System.Drawing.Point(154, 187)
        Me.ApagarButton.Name = "ApagarButton"
        Me.ApagarButton.Size = New System.Drawing.Size(105, 23)
        Me.ApagarButton.TabIndex = 6
        Me.ApagarButton.Text = "Apagar"
        Me.ApagarButton.UseVisualStyleBackColor = True
        '
        'LMServiceTBx
        '
        Me.LMServiceTBx.Location = New System.Drawing.Point(66, 37)
        Me.LMServiceTBx.Name = "LMServiceTBx"
        Me.LMServiceTBx.Size = New System.Drawing.Size(194, 20)
        Me.LMServiceTBx.TabIndex = 7
        Me.LMServiceTBx.Text = "CimLMService"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "LMService"
        '
        'FTPServerURL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(271, 269)
        Me.Controls.Add(Me.LMServiceTBx)
        Me.Controls.Add(Me.ApagarButton)
        Me.Controls.Add(Me.senhaTextBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SaveURLBtn)
        Me.Controls.Add(Me.UrlTBx)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FTPServerURL"
        Me.Text = "Config"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PeriodoNumUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents UrlTBx As System.Windows.Forms.TextBox
    Friend WithEvents SaveURLBtn As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PeriodoNumUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents DataIniDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents senhaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ApagarButton As System.Windows.Forms.Button
    Friend WithEvents LMServiceTBx As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
