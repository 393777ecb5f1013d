<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GetNewCodes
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
        Me.ServidorFTPTBx = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ConfigBtn = New System.Windows.Forms.Button()
        Me.AddFolderBtn = New System.Windows.Forms.Button()
        Me.EditFolderBtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Servidor FTP"
        '
        'ServidorFTPTBx
        '
        Me.ServidorFTPTBx.Location = New System.Drawing.Point(90, 12)
        Me.ServidorFTPTBx.Name = "ServidorFTPTBx"
        Me.ServidorFTPTBx.Size = New System.Drawing.Size(370, 20)
        Me.ServidorFTPTBx.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Pastas"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.Location = New System.Drawing.Point(12, 62)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(300, 160)
        Me.ListBox1.TabIndex = 3
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(318, 62)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(142, 160)
        Me.ListBox2.TabIndex = 4
        '
        'ConfigBtn
        '
        Me.ConfigBtn.Location = New System.Drawing.Point(12, 232)
        Me.ConfigBtn.Name = "ConfigBtn"
        Me.ConfigBtn.Size = New System.Drawing.Size(100, 23)
        Me.ConfigBtn.TabIndex = 5
        Me.ConfigBtn.Text = "Configurar"
        Me.ConfigBtn.UseVisualStyleBackColor = True
        '
        'AddFolderBtn
        '
        Me.AddFolderBtn.Location = New System.Drawing.Point(250, 232)
        Me.AddFolderBtn.Name = "AddFolderBtn"
        Me.AddFolderBtn.Size = New System.Drawing.Size(100, 23)
        Me.AddFolderBtn.TabIndex = 6
        Me.AddFolderBtn.Text = "Adicionar pasta"
        Me.AddFolderBtn.UseVisualStyleBackColor = True
        '
        'EditFolderBtn
        '
        Me.EditFolderBtn.Location = New System.Drawing.Point(360, 232)
        Me.EditFolderBtn.Name = "EditFolderBtn"
        Me.EditFolderBtn.Size = New System.Drawing.Size(100, 23)
        Me.EditFolderBtn.TabIndex = 7
        Me.EditFolderBtn.Text = "Editar pasta"
        Me.EditFolderBtn.UseVisualStyleBackColor = True
        '
        'GetNewCodes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(472, 267)
        Me.Controls.Add(Me.EditFolderBtn)
        Me.Controls.Add(Me.AddFolderBtn)
        Me.Controls.Add(Me.ConfigBtn)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ServidorFTPTBx)
        Me.Controls.Add(Me.Label1)
        Me.Name = "GetNewCodes"
        Me.Text = "GetNewCodes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ServidorFTPTBx As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ConfigBtn As System.Windows.Forms.Button
    Friend WithEvents AddFolderBtn As System.Windows.Forms.Button
    Friend WithEvents EditFolderBtn As System.Windows.Forms.Button
End Class
