<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigSecurity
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SenhaTextBox = New System.Windows.Forms.TextBox()
        Me.EntrarButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Senha"
        '
        'SenhaTextBox
        '
        Me.SenhaTextBox.Location = New System.Drawing.Point(69, 15)
        Me.SenhaTextBox.Name = "SenhaTextBox"
        Me.SenhaTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.SenhaTextBox.Size = New System.Drawing.Size(100, 20)
        Me.SenhaTextBox.TabIndex = 1
        '
        'EntrarButton
        '
        Me.EntrarButton.Location = New System.Drawing.Point(197, 11)
        Me.EntrarButton.Name = "EntrarButton"
        Me.EntrarButton.Size = New System.Drawing.Size(55, 26)
        Me.EntrarButton.TabIndex = 2
        Me.EntrarButton.Text = "Entrar"
        Me.EntrarButton.UseVisualStyleBackColor = True
        '
        'ConfigSecurity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(278, 50)
        Me.Controls.Add(Me.EntrarButton)
        Me.Controls.Add(Me.SenhaTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ConfigSecurity"
        Me.Text = "ConfigSecurity"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents SenhaTextBox As TextBox
    Friend WithEvents EntrarButton As Button
End Class
