Imports Microsoft.VisualBasic.ApplicationServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutBox1))
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.VersionLbl = New System.Windows.Forms.Label()
        Me.AddressLbl = New System.Windows.Forms.Label()
        Me.LicensedToLbl = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DLLPathTxt = New System.Windows.Forms.TextBox()
        Me.DLLVersionLbl = New System.Windows.Forms.Label()
        Me.RegPathLbl = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.WebsiteCmd = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(406, 224)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "&OK"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(-1, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(126, 254)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'VersionLbl
        '
        Me.VersionLbl.AutoSize = True
        Me.VersionLbl.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VersionLbl.Location = New System.Drawing.Point(6, 10)
        Me.VersionLbl.Name = "VersionLbl"
        Me.VersionLbl.Size = New System.Drawing.Size(129, 16)
        Me.VersionLbl.TabIndex = 2
        Me.VersionLbl.Text = "VersionLbl"
        '
        'AddressLbl
        '
        Me.AddressLbl.AutoSize = True
        Me.AddressLbl.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressLbl.Location = New System.Drawing.Point(5, 200)
        Me.AddressLbl.Name = "AddressLbl"
        Me.AddressLbl.Size = New System.Drawing.Size(123, 16)
        Me.AddressLbl.TabIndex = 3
        Me.AddressLbl.Text = "contact@example.com"
        '
        'LicensedToLbl
        '
        Me.LicensedToLbl.AutoSize = True
        Me.LicensedToLbl.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicensedToLbl.Location = New System.Drawing.Point(6, 35)
        Me.LicensedToLbl.Name = "LicensedToLbl"
        Me.LicensedToLbl.Size = New System.Drawing.Size(86, 16)
        Me.LicensedToLbl.TabIndex = 4
        Me.LicensedToLbl.Text = "Licensed to: "
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.DLLPathTxt)
        Me.GroupBox1.Controls.Add(Me.DLLVersionLbl)
        Me.GroupBox1.Controls.Add(Me.RegPathLbl)
        Me.GroupBox1.Controls.Add(Me.VersionLbl)
        Me.GroupBox1.Controls.Add(Me.LicensedToLbl)
        Me.GroupBox1.Controls.Add(Me.AddressLbl)
        Me.GroupBox1.Location = New System.Drawing.Point(131, -1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(342, 219)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'DLLPathTxt
        '
        Me.DLLPathTxt.Location = New System.Drawing.Point(161, 167)
        Me.DLLPathTxt.Name = "DLLPathTxt"
        Me.DLLPathTxt.ReadOnly = True
        Me.DLLPathTxt.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.DLLPathTxt.Size = New System.Drawing.Size(175, 20)
        Me.DLLPathTxt.TabIndex = 10
        '
        'DLLVersionLbl
        '
        Me.DLLVersionLbl.AutoSize = True
        Me.DLLVersionLbl.Location = New System.Drawing.Point(5, 149)
        Me.DLLVersionLbl.Name = "DLLVersionLbl"
        Me.DLLVersionLbl.Size = New System.Drawing.Size(158, 13)
        Me.DLLVersionLbl.TabIndex = 8
        Me.DLLVersionLbl.Text = "ProEssentials Registration Path"
        '
        'RegPathLbl
        '
        Me.RegPathLbl.AutoSize = True
        Me.RegPathLbl.Location = New System.Drawing.Point(5, 170)
        Me.RegPathLbl.Name = "RegPathLbl"
        Me.RegPathLbl.Size = New System.Drawing.Size(153, 13)
        Me.RegPathLbl.TabIndex = 9
        Me.RegPathLbl.Text = "ProEssentials DLL Path and Ver"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(131, 221)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 26)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "HITRAN-SP is available on the Web"
        '
        'WebsiteCmd
        '
        Me.WebsiteCmd.Location = New System.Drawing.Point(302, 224)
        Me.WebsiteCmd.Name = "WebsiteCmd"
        Me.WebsiteCmd.Size = New System.Drawing.Size(89, 23)
        Me.WebsiteCmd.TabIndex = 7
        Me.WebsiteCmd.Text = "Go Website"
        Me.WebsiteCmd.UseVisualStyleBackColor = True
        '
        'AboutBox1
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(479, 251)
        Me.Controls.Add(Me.WebsiteCmd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents VersionLbl As System.Windows.Forms.Label
    Friend WithEvents AddressLbl As System.Windows.Forms.Label
    Friend WithEvents LicensedToLbl As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WebsiteCmd As System.Windows.Forms.Button
    Friend WithEvents DLLPathTxt As System.Windows.Forms.TextBox
    Friend WithEvents DLLVersionLbl As System.Windows.Forms.Label
    Friend WithEvents RegPathLbl As System.Windows.Forms.Label

End Class
