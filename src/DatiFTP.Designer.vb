<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatiFTP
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
        Me.txtFTPPort = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtFTPPasswrd = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtFTPUser = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtFTPTimeout = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtFTPServer = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFTPFolder = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtFTPPort
        '
        Me.txtFTPPort.Location = New System.Drawing.Point(111, 175)
        Me.txtFTPPort.Name = "txtFTPPort"
        Me.txtFTPPort.Size = New System.Drawing.Size(60, 20)
        Me.txtFTPPort.TabIndex = 5
        Me.txtFTPPort.Text = "22"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(56, 178)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(26, 13)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "Port"
        '
        'txtFTPPasswrd
        '
        Me.txtFTPPasswrd.Location = New System.Drawing.Point(111, 123)
        Me.txtFTPPasswrd.Name = "txtFTPPasswrd"
        Me.txtFTPPasswrd.Size = New System.Drawing.Size(154, 20)
        Me.txtFTPPasswrd.TabIndex = 3
        Me.txtFTPPasswrd.Text = "user"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(56, 126)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "Password"
        '
        'txtFTPUser
        '
        Me.txtFTPUser.Location = New System.Drawing.Point(111, 96)
        Me.txtFTPUser.Name = "txtFTPUser"
        Me.txtFTPUser.Size = New System.Drawing.Size(154, 20)
        Me.txtFTPUser.TabIndex = 2
        Me.txtFTPUser.Text = "user"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(56, 99)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 43
        Me.Label11.Text = "User"
        '
        'txtFTPTimeout
        '
        Me.txtFTPTimeout.Location = New System.Drawing.Point(111, 149)
        Me.txtFTPTimeout.Name = "txtFTPTimeout"
        Me.txtFTPTimeout.Size = New System.Drawing.Size(60, 20)
        Me.txtFTPTimeout.TabIndex = 4
        Me.txtFTPTimeout.Text = "10000"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(56, 152)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(45, 13)
        Me.Label71.TabIndex = 44
        Me.Label71.Text = "Timeout"
        '
        'txtFTPServer
        '
        Me.txtFTPServer.Location = New System.Drawing.Point(111, 69)
        Me.txtFTPServer.Name = "txtFTPServer"
        Me.txtFTPServer.Size = New System.Drawing.Size(154, 20)
        Me.txtFTPServer.TabIndex = 1
        Me.txtFTPServer.Text = "ftp://192.168.1.88"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(56, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Server"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(177, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "mSec"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(56, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "FTP Connection"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(111, 259)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(148, 38)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Confirm"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(56, 204)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Folder"
        '
        'txtFTPFolder
        '
        Me.txtFTPFolder.Location = New System.Drawing.Point(111, 201)
        Me.txtFTPFolder.Name = "txtFTPFolder"
        Me.txtFTPFolder.Size = New System.Drawing.Size(154, 20)
        Me.txtFTPFolder.TabIndex = 6
        Me.txtFTPFolder.Text = "/media/card/otr/config/"
        '
        'DatiFTP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(359, 339)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txtFTPPort)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtFTPFolder)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtFTPPasswrd)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtFTPUser)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtFTPTimeout)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.txtFTPServer)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label10)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "DatiFTP"
        Me.Text = "FTP"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFTPPort As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtFTPPasswrd As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtFTPUser As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtFTPTimeout As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents txtFTPServer As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFTPFolder As System.Windows.Forms.TextBox
End Class
